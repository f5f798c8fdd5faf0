' Lets the user pick one observation from a combo box and reports its key through the
' OpcoesEscolhidas event. On load, PreencheComboObs fills the combo; clicking BtImprimir closes
' and disposes the form, then raises the event.
Imports Gizmox.WebGUI.Forms
Imports Agenda

Public Class JEscolheObs
    Sub New()
        InitializeComponent()
    End Sub

    Public Event OpcoesEscolhidas(idObservacoes As String)

    Private Sub BtGravar_Click(sender As System.Object, e As System.EventArgs) Handles BtImprimir.Click

        ' Read before Close and Dispose so the value is taken while the combo still holds it.
        Dim obsSelecionada = cmbObs.SelectedValue
        Me.Close()

        Me.Dispose()
        RaiseEvent OpcoesEscolhidas(obsSelecionada)
    End Sub

    Private Sub PreencheComboObs()
        Dim dt As New DataTable
        dt.Columns.Add("Key", GetType(String))
        dt.Columns.Add("Value", GetType(String))
        dt.AcceptChanges()

        dt.Rows.Add("", "<Vazio>")

        Dim gestor As New RecorrenteService.GestorDeObservacoes
        For Each obs As RecorrenteService.GestorDeObservacoes.Observacoes In gestor.GetObservacoesDisponiveis()
            dt.Rows.Add(obs.GuidID, obs.Designacao)
        Next

        cmbObs.SetDataSource(dt, "Key", "Value")
    End Sub


    Private Sub JConfigTermos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        PreencheComboObs()

    End Sub
End Class
