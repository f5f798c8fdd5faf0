' Moves selected students from one class to another in the current school year, and lists that
' class's subjects so the user can pick which ones have their summaries deleted. PopulateForm
' loads the classes once into dtTurmas. Choosing an origin class fills the destination list, the
' student grid and the subject grid. The button asks for confirmation, then GO collects the ticked
' rows and passes them to the service.
Imports RecorrenteService.Services
Imports GalmelioMais.Core.Web
Imports Gizmox.WebGUI.Forms

Public Class JMudarTurmaAuxilio
    Inherits GalmelioMais.Core.Web.FormBase

    Dim sAux As New AuxilioService()

#Region "Public Sub PopulateForm()"

    ''' <summary>
    ''' Stays False while the origin combo is being rebound, so selection events raised during
    ''' binding don't load the dependent lists.
    ''' </summary>
    Dim _jaPreencheu As Boolean
    Private dtTurmas As DataTable
    Public Sub PopulateForm()
        dtTurmas = sAux.DaTurmaParaAuxilioMT(UserHelper.AnoLectivoInteiro)
        PreencheTurmas()

    End Sub

    Private Sub PreencheTurmas()
        _jaPreencheu = False
        ' Binds a copy, leaving dtTurmas untouched so PreencheTurmasDestino can copy it again
        ' later.
        cmbTurma.DataSource = dtTurmas.Copy()
        cmbTurma.DisplayMember = "Value"
        cmbTurma.ValueMember = "Key"
        cmbTurma.SelectedIndex = -1
        _jaPreencheu = True
    End Sub

    Private Sub PreencheDisciplinas()
        Dim dt As DataTable = sAux.DaListaDisciplinasDaTurma(cmbTurma.SelectedValue)
        DGDisciplinas.Clear()

        For Each dr As DataRow In dt.Rows
            DGDisciplinas.Rows.Add(New Object() {dr.Item("Disciplina"), True})
            ' The row Tag carries the subject ID that GO collects from ticked rows.
            DGDisciplinas.LastRow.Tag = CInt(dr.Item("ID"))
        Next
    End Sub

    Private Sub PreencheTurmasDestino()
        Dim dtDestino As DataTable = dtTurmas.Copy
        ' Drops the origin class so it can't be its own destination. For example, with origin key
        ' 7 the filter is "Key = 7". The origin key is always present, because cmbTurma is bound
        ' to a copy of dtTurmas.
        dtDestino.Rows.Remove(dtDestino.Select("Key = " & CStr(cmbTurma.SelectedValue))(0))
        dtDestino.AcceptChanges()

        cmbTurmaDestino.DataSource = dtDestino
        cmbTurmaDestino.DisplayMember = "Value"
        cmbTurmaDestino.ValueMember = "Key"
        cmbTurmaDestino.SelectedIndex = -1

    End Sub


#End Region


    Private Sub btMudar_Click(sender As Object, e As EventArgs) Handles btMudar.Click


        ' GO is passed as the callback for the yes/no prompt.
        MyMsg.YN("Os sumários das disciplinas selecionadas irão ser apagados, deseja continuar?", AddressOf GO)


    End Sub

    Private Sub GO()
        Dim idsAlunos As List(Of Integer) = New List(Of Integer)()

        For Each row As DataGridViewRow In DGAlunos.Rows

            ' Rows are added already ticked, so every student is transferred unless the user
            ' unticks them.
            If CBool(row.Cells(dgtTransferir.Name).Value) Then
                idsAlunos.Add(row.Tag)
            End If
        Next

        Dim disImpSum As List(Of Integer) = New List(Of Integer)()

        For Each row As DataGridViewRow In DGDisciplinas.Rows

            If CBool(row.Cells(dgtImpSumarios.Name).Value) Then
                disImpSum.Add(row.Tag)
            End If
        Next

        ' This check runs after both lists are built, so nothing is sent to the service without a
        ' destination.
        If cmbTurmaDestino.SelectedValue Is Nothing Then
            MyMsg.W("Selecione a turma de destino!")
            Exit Sub
        End If

        sAux.FazMudanca(idsAlunos, cmbTurma.SelectedValue, cmbTurmaDestino.SelectedValue, disImpSum, UserHelper.NomeTipoUtilizadorPrograma)

        MyMsg.W("Transferencia concluida com sucesso!")
    End Sub

    Private Sub cmbTurma_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbTurma.SelectedValueChanged
        ' This skips events raised during PreencheTurmas, including the reset to index -1.
        If _jaPreencheu AndAlso cmbTurma.SelectedValue IsNot Nothing Then
            PreencheTurmasDestino()
            PreencheAlunosDaTurma()
            PreencheDisciplinas()
        End If

    End Sub

    Private Sub PreencheAlunosDaTurma()
        Dim dt As DataTable = sAux.DaListaAlunos(cmbTurma.SelectedValue)

        DGAlunos.Clear()

        For Each dr As DataRow In dt.Rows
            DGAlunos.Rows.Add(New Object() {dr.Item("Nome"), True})
            DGAlunos.LastRow.Tag = CInt(dr.Item("IDMatricula"))
        Next
    End Sub

    Private Sub DGAlunos_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGAlunos.CellBeginEdit

    End Sub

    Private Sub DGDisciplinas_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGDisciplinas.CellBeginEdit

    End Sub
End Class
