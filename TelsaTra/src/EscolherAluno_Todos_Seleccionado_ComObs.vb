' Dialog that collects the state of the all-students checkbox and an optional observation chosen
' from a combo, and hands both to the caller through PodeImprimir before closing.
Imports Agenda
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Web
Public Class EscolherAluno_Todos_Seleccionado_ComObs
    Inherits FormBase

    Public Event PodeImprimir(ByVal TodosOsAlunos As Boolean, ByVal obs As String)

    Private Sub BtFechar_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Dispose()
        Me.Close()
    End Sub


    Private Sub BtGravar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtImprimir.Click
        ' Handlers run synchronously here, so they finish before the form is disposed; obs is the
        ' selected Key, not the display text.
        RaiseEvent PodeImprimir(Me.CkbTodosAlunos.Checked, Me.cmbObs.SelectedValue)

        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub EscolherAluno_Todos_Seleccionado_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PreencheComboObs()
    End Sub

    Private Sub PreencheComboObs()

        Dim Dt As New DataTable
        Dt.Columns.Add("Key", GetType(System.String))
        Dt.Columns.Add("Value", GetType(System.String))

        Dt.AcceptChanges()
        ' Leading blank-key row offers "no observation", which yields an empty string in
        ' PodeImprimir.
        Dt.Rows.Add("", "<Vazio>")

        For Each obs As RecorrenteService.GestorDeObservacoes.Observacoes In New RecorrenteService.GestorDeObservacoes().GetObservacoesDisponiveis
            Dt.Rows.Add(obs.GuidID, obs.Designacao)
        Next

        ' Key is the bound value and Value the displayed text.
        Me.cmbObs.SetDataSource(Dt, "Key", "Value")
    End Sub

End Class
