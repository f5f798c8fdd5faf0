' Shows a dialog where the user picks PDF or Word export and, optionally, an observation, then
' reports that choice through an event. On load it defaults to PDF and fills the observation combo
' with an empty entry followed by the available observations. On save it reads the choices, closes
' and disposes itself, raises the event, then detaches every subscriber.
Imports Agenda
Imports System.Data.SqlClient
Imports System.Data
Imports RecorrenteService
Imports RecorrenteService.GestorDeObservacoes
Imports GalmelioMais.Core.Shared

Public Class JEscolhe_PDFouDOCComObsSo

    Public Event SelecionouOpcoes(tipo As DownloadContentType, extensao As String, idObs As String)

    Private Sub JEscolhe_Periodo_Estatistica_PDFouDOC_Load(sender As Object, e As EventArgs) Handles Me.Load
        rbtPDF.Checked = True

        PreencheComboObs()
    End Sub

    Private Sub PreencheComboObs()
        Dim table As New DataTable()
        table.Columns.Add("Key", GetType(String))
        table.Columns.Add("Value", GetType(String))
        table.AcceptChanges()

        ' This empty-key row lets the user pick no observation, so idObs arrives as an empty
        ' string.
        table.Rows.Add("", "<Vazio>")
        Dim obs As New GestorDeObservacoes()
        For Each o As Observacoes In obs.GetObservacoesDisponiveis()
            table.Rows.Add(o.GuidID, o.Designacao)
        Next

        cmbObs.SetDataSource(table, "Key", "Value")
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim exportFormat As DownloadContentType = Nothing
        Dim extensao = ""

        ' If neither option is checked, exportFormat keeps its default and extensao stays empty.
        Select Case True
            Case rbtPDF.Checked
                exportFormat = DownloadContentType.Pdf
                extensao = ".pdf"
            Case rbtDoc.Checked
                exportFormat = DownloadContentType.Word
                extensao = ".doc"
        End Select

        ' The selection is read before Close and Dispose run on the form.
        Dim obsSelecionada = cmbObs.SelectedValue
        Me.Close()
        Me.Dispose()

        RaiseEvent SelecionouOpcoes(exportFormat, extensao, CStr(obsSelecionada))
        DisposeHandlers()
    End Sub


    Private Sub DisposeHandlers()
        If SelecionouOpcoesEvent Is Nothing = False Then
            Dim invocationList = SelecionouOpcoesEvent.GetInvocationList()

            ' Removing each handler leaves the event with no subscribers after it has fired.
            For Each invocation As SelecionouOpcoesEventHandler In invocationList
                RemoveHandler Me.SelecionouOpcoes, invocation
            Next
        End If
    End Sub
End Class
