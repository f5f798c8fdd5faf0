' Shows a choice of attendance regime, output format and an optional observation, then hands these
' choices to whoever listens to RegimeEscolhido. The observation combo is filled on Load; the Save
' button turns the selected regime radio into a code and passes it to EndThisStuff, which reads
' the format and observation, closes the form and raises the event.
Imports GalmelioDAL
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Enums
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Ext
Imports Faturacao
Imports System.Data.SqlClient
Imports GalmelioMais.Core.Shared
Imports Gizmox.WebGUI.Forms
Imports Gizmox.WebGUI.Common
Imports Agenda
Imports RecorrenteService

Public Class JEscolhaRegime
    Inherits FormBase

#Region "Variaveis de controle"
    Public Event RegimeEscolhido(ByVal regime As String, ByVal tipo As DownloadContentType, ByVal extensao As String, ByVal idObservacoes As String)

#End Region

#Region "FUNCÕES"
    Private Sub PreencheComboObs()
        'Carregar Combo Condições
        Dim dt As New DataTable
        dt.Columns.Add("Key", GetType(String))
        dt.Columns.Add("Value", GetType(String))
        dt.AcceptChanges()
        ' The first row lets the user pick no observation, shown as "<Vazio>".
        dt.Rows.Add("", "<Vazio>")
        For Each ObsEnconstrada As GestorDeObservacoes.Observacoes In (New GestorDeObservacoes).GetObservacoesDisponiveis
            ' Each observation is keyed by its GuidID, so the event receives that GuidID.
            dt.Rows.Add(ObsEnconstrada.GuidID, ObsEnconstrada.Designacao)
        Next
        cmbObs.SetDataSource(dt, "Key", "Value")
    End Sub


    Private Sub EndThisStuff(regime As String)
        'Terminador

        Dim tipo As DownloadContentType = 0
        Dim extensao As String = ""
        Select Case True
            Case rbtPDF.Checked
                tipo = DownloadContentType.Pdf
                extensao = ".pdf"
            Case rbtDoc.Checked
                tipo = DownloadContentType.Word
                extensao = ".doc"
        End Select

        ' The selection is read before Close and Dispose, so the event gets it from a live combo.
        Dim obsSelecionada = cmbObs.SelectedValue
        Me.Close()
        Me.Dispose()
        ' The event fires after the form is closed.
        RaiseEvent RegimeEscolhido(regime, tipo, extensao, CStr(obsSelecionada))
    End Sub

#End Region


#Region "Controles"

    Private Sub JEscolhaRegime_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Carregar Combo Condições
        PreencheComboObs()
    End Sub

#End Region


#Region "Botões"


    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim regime As String = ""
        If rbtPresencial.Checked Then regime = "P"
        ' With no regime radio checked, regime is passed on empty.
        If rbtNaoPresencial.Checked Then regime = "NP"

        EndThisStuff(regime)
    End Sub


#End Region

End Class
