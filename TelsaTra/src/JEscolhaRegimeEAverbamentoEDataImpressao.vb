' Lets the user pick a regime, an output format, an observation, an absence flag and a date, then
' closes and reports them through RegimeEscolhido. Loading fills the observation combo, and saving
' maps the regime and calls EndThisStuff.
Imports GalmelioMais.Core.Shared
Imports RecorrenteService
Imports RecorrenteService.GestorDeObservacoes
Imports Agenda

Partial Public Class JEscolhaRegimeEAverbamentoEDataImpressao
    Inherits GalmelioMais.Core.Web.FormBase

    Public Event RegimeEscolhido(ByVal regime As String, ByVal tipo As GalmelioMais.Core.Shared.DownloadContentType, ByVal extensao As String, ByVal idObservacoes As String, ByVal sitFaltou As Boolean, ByVal data As Date)

    Private Sub PreencheComboObs()
        Dim dtObs As DataTable = New DataTable
        dtObs.Columns.Add("Key", GetType(String))
        dtObs.Columns.Add("Value", GetType(String))
        dtObs.AcceptChanges()

        ' The empty-key row comes first so the combo offers a no-observation choice ahead of the
        ' GuidID-keyed observations.
        dtObs.Rows.Add("", "<Vazio>")

        For Each obs As Observacoes In New GestorDeObservacoes().GetObservacoesDisponiveis

            dtObs.Rows.Add(obs.GuidID, obs.Designacao)
        Next

        Me.cmbObs.SetDataSource(dtObs, "Key", "Value")

    End Sub


    Private Sub EndThisStuff(ByVal regime As String)
        Dim tipo As DownloadContentType = Nothing
        Dim extensao As String = ""
        Dim select_pdf As Boolean = True
        ' Matches True against each radio in turn, so the first checked one sets the format; with
        ' neither checked, tipo keeps its default and extensao stays empty.
        Select Case select_pdf
            Case Me.rbtPDF.Checked
                tipo = DownloadContentType.Pdf
                extensao = ".pdf"
            Case Me.rbtDoc.Checked
                tipo = DownloadContentType.Word
                extensao = ".doc"
        End Select

        ' Read before Close and Dispose so the chosen observation key is captured first.
        Dim obsSelecionada = cmbObs.SelectedValue
        Me.Close()
        Me.Dispose()

        RaiseEvent RegimeEscolhido(regime, tipo, extensao, obsSelecionada, Me.rbtFaltou.Checked, Me.dtp.Value)

    End Sub

    Private Sub JEscolhaRegime_Load(sender As Object, e As EventArgs) Handles Me.Load
        PreencheComboObs()

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Stays empty when neither option is checked.
        Dim regime As String = ""

        If rbtPresencial.Checked Then
            regime = "P"
        End If

        If Me.rbtNaoPresencial.Checked Then
            regime = "NP"
        End If

        EndThisStuff(regime)
    End Sub
End Class
