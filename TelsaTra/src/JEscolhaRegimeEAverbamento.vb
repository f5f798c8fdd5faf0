' A dialog lets the user choose an attendance regime, an output format and an optional
' observation, then reports them to the caller through the RegimeEscolhido event. On load it fills
' the observations combo; the save button maps the radio buttons to a regime code and passes it to
' EndThisStuff, which derives the download type and extension, closes the form and raises the
' event.
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService
Imports RecorrenteService.GestorDeObservacoes
Imports RecorrenteService.GestorDocumentos
Imports GalmelioMais.Core.Shared
Imports Agenda

Public Class JEscolhaRegimeEAverbamento
    Inherits GalmelioMais.Core.Web.FormBase
#Region "CONSTRUTOR"
    Public Sub New ()
        ' This call is required by the Windows Form Designer.
        InitializeComponent ()
        ' Add any initialization after the InitializeComponent() call.  
    End Sub
#End Region

#Region "DECLARAÇÔES"
    Public Event RegimeEscolhido (ByVal regime As String, ByVal tipo As DownloadContentType, ByVal extensao As String, ByVal idObservacoes As String, ByVal sitFaltou As Boolean)
#End Region

#Region "Preenche Combo Observações"
    Private Sub PreencheComboObs ()
        Dim table As DataTable = New DataTable ()

        table.Columns.Add ("Key", GetType (String))
        table.Columns.Add ("Value", GetType (String))
        table.AcceptChanges ()

        ' The first row has an empty key, so choosing "<Vazio>" sends an empty observation id with
        ' the event.
        table.Rows.Add (String.Empty, "<Vazio>")
        For Each obs As Observacoes In New GestorDeObservacoes ().GetObservacoesDisponiveis ()
            table.Rows.Add (obs.GuidID, obs.Designacao)
        Next
        SetDataSource (Me.cmbObs, table, "Key", "Value")
    End Sub
#End Region

#Region "FUNÇOES INTERNAS"
    Private Sub EndThisStuff (ByVal regime As String)
        Dim tipo As DownloadContentType = Nothing
        Dim extensao As String = String.Empty
        ' Word and ".doc" are used whenever the PDF button is unchecked.
        Select Case Me.rbtPDF.Checked
            Case True
                tipo = DownloadContentType.Pdf
                extensao = ".pdf"
            Case False
                tipo = DownloadContentType.Word
                extensao = ".doc"
        End Select
        Me.Close ()
        Me.Dispose ()
        ' The event is raised after Close and Dispose, and the combo and rbtFaltou are still read
        ' at that point.
        RaiseEvent RegimeEscolhido (regime, tipo, extensao, CStr(cmbObs.SelectedValue), rbtFaltou.Checked)
    End Sub
#End Region

#Region "EVENTOS"
    Private Sub JEscolhaRegime_Load (ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        PreencheComboObs ()
    End Sub
    Private Sub btnSave_Click (ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        ' If neither regime button is checked, the regime stays an empty string.
        Dim regime As String = ""
        If rbtPresencial.Checked Then
            regime = "P"
        End If
        If rbtNaoPresencial.Checked Then
            regime = "NP"
        End If
        EndThisStuff (regime)
    End Sub
#End Region

End Class
