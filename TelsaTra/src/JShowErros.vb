' Shows the registrations reported by DetetarInscricoesErradas for the current school year and a
' chosen period, and deletes the ones the user ticks. Each grid row keeps its Inscricao in Tag,
' and Apaga reads these back to collect the records to delete. Button1 hands Apaga to MyMsg.YN
' together with a deletion question. CheckBox1 sets the tick on every row at once.
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports RecorrenteService
Imports RecorrenteService.DALDTOs

Public Class JShowErros

    Public Sub PopulateForm(ByVal epoca As DTOEpocaRecuperacao)

        Dim erros As List(Of DetetarInscricoesErradas.Inscricao)
        ' The year comes from UserHelper, not from the period object passed in.
        erros = (New DetetarInscricoesErradas(UserHelper.AnoLectivoInteiro, epoca.NomeEpoca)).GetErrors

        DG.Clear
        For Each e As DetetarInscricoesErradas.Inscricao In erros.OrderBy(Function(x) x.nome)
            ' The fourth cell starts as False, so no row is ticked when loaded.
            DG.Rows.Add(e.nomeEProcesso, e.disciplinaEModulo, e.i.Nota, False)
            ' Tag keeps the whole object so Apaga can recover e.i without matching display text.
            DG.LastRow.Tag = e
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call MyMsg.YN("Deseja apagar as inscrições selecionadas?", AddressOf Apaga)
    End Sub


    Private Sub Apaga()

        Dim lista As New List(Of InscricaoExame)
        For Each linha As Gizmox.WebGUI.Forms.DataGridViewRow In DG.Rows
            If CBool(linha.Cells(ckbApaga.Name).Value) Then
                Dim e As DetetarInscricoesErradas.Inscricao = DirectCast(linha.Tag, DetetarInscricoesErradas.Inscricao)
                lista.Add(e.i)
            End If
        Next

        ' With nothing ticked, nothing is deleted and the form stays open.
        If Not lista.Count = 0 Then
            ' Galmelio users are recorded as "GALMELIO". Other users are recorded by their type
            ' name.
            Dim u As String = CStr(IIf(UserHelper.TipoUtilizadorProgramaGalmelio, "GALMELIO", UserHelper.NomeTipoUtilizadorPrograma))
            Call DetetarInscricoesErradas.Apaga(lista, u)
            ' The form closes and is disposed only after a deletion has been made.
            Me.Close()
            Me.Dispose()
        End If

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        For Each l As Gizmox.WebGUI.Forms.DataGridViewRow In DG.Rows
            ' Overwrites any individual ticks with the state of CheckBox1.
            l.Cells(ckbApaga.Name).Value = CheckBox1.Checked
        Next
    End Sub

End Class
