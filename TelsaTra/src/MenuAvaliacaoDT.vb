' Shows a class's students in one grid and, for the selected student, that student's
' per-discipline marks in a second grid. Populate sizes the header labels, loads the students,
' tags each row with its Aluno, selects the first row and fills the marks. A row click refills the
' marks from that row's tag, so the marks grid depends on Populate having run first.
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService.Services
Imports RecorrenteService.Services.AvaliacaoDTService

Public Class MenuAvaliacaoDT

    ''' <summary>
    ''' Each header label spans its three mark columns, and the labels are placed one after another,
    ''' starting past the discipline and situation columns.
    ''' </summary>
    Private Sub BuildDesign()
        lbl10.Width = dgt10M1.Width + dgt10M2.Width + dgt10M3.Width
        lbl11.Width = dgt11M1.Width + dgt11M2.Width + dgt11M3.Width
        lbl12.Width = dgt12M1.Width + dgt12M2.Width + dgt12M3.Width

        lbl10.Left = DGDisc.Left + dgtDisciplina.Width + dgtSituacao.Width
        lbl11.Left = lbl10.Right
        lbl12.Left = lbl11.Right

    End Sub

    Public Sub Populate(idTurma As Integer)

        BuildDesign()

        Dim service As New AvaliacaoDTService
        Dim alunos As List(Of Aluno) = service.LoadTurmaData(idTurma)

        DGDisc.Clear()
        DG.Clear()

        For Each al In alunos
            DG.Rows.Add(al.Ordem, al.Processo, al.Aluno)
            DG.LastRow.Tag = al
        Next

        ' With no students there is no current row, so filling the marks is skipped.
        If DG.Rows.Count > 0 Then
            DG.CurrentCell = DG.Rows(0).Cells(0)
            PreencheAvaliacoes()
        End If

    End Sub

    Private Sub PreencheAvaliacoes()

        Dim selRow As Gizmox.WebGUI.Forms.DataGridViewRow = DG.CurrentRow

        Dim alAvaliacao As Aluno = CType(selRow.Tag, Aluno)

        Bus.Publish(New BusMessages.AlteraNomeFotoAluno(SessionId, alAvaliacao.IdAluno, ""))

        DGDisc.Clear()

        For Each av In alAvaliacao.Avaliacoes
            DGDisc.Rows.Add(av.Disciplina, av.Situacao, av.M1, av.M2, av.M3, av.M4, av.M5, av.M6, av.M7, av.M8, av.M9, av.Final)
            DGDisc.LastRow.Tag = av

            ' The nine mark dates go under the labels in groups of three: M1–M3 under lbl10, M4–M6
            ' under lbl11, M7–M9 under lbl12.
            DGDisc.LastRow.Cells(dgt10M1.Name).ToolTipText = av.M1Data
            DGDisc.LastRow.Cells(dgt10M2.Name).ToolTipText = av.M2Data
            DGDisc.LastRow.Cells(dgt10M3.Name).ToolTipText = av.M3Data
            DGDisc.LastRow.Cells(dgt11M1.Name).ToolTipText = av.M4Data
            DGDisc.LastRow.Cells(dgt11M2.Name).ToolTipText = av.M5Data
            DGDisc.LastRow.Cells(dgt11M3.Name).ToolTipText = av.M6Data
            DGDisc.LastRow.Cells(dgt12M1.Name).ToolTipText = av.M7Data
            DGDisc.LastRow.Cells(dgt12M2.Name).ToolTipText = av.M8Data
            DGDisc.LastRow.Cells(dgt12M3.Name).ToolTipText = av.M9Data

        Next

    End Sub

    Private Sub DG_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellClick

        If DG.CurrentRow IsNot Nothing Then PreencheAvaliacoes()

    End Sub
End Class
