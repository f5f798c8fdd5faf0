' Shows an error text and can print it. PopulateForm puts the text into txtErros. The print button
' copies that text into a one-row table, uses it as the data source of the R97_RelatorioErrosTexto
' report, and sends the report as a PDF.
Imports Reports
Imports GalmelioMais.Core.Shared
Imports CrystalDecisions.[Shared]
Imports CrystalDecisions.CrystalReports.Engine
Imports Gizmox.WebGUI.Forms

Public Class JErrosProgressBar

#Region "Metodos publicos"

    Public Sub PopulateForm(ByVal erro As String)

        Me.Cursor = Cursors.WaitCursor

        txtErros.Text = erro

        Me.Cursor = Cursors.Default

    End Sub

#End Region

#Region "Metodos Privados"

#End Region

#Region "Eventos dos controlos"

    Private Sub btImprimir_Click(sender As Object, e As EventArgs) Handles btImprimir.Click

        Dim TabelaImpressao As New DataTable

        Me.Cursor = Cursors.WaitCursor

        TabelaImpressao.Columns.Add("Tipo", GetType(String))
        TabelaImpressao.Columns.Add("Processo", GetType(Integer))
        TabelaImpressao.Columns.Add("Nome", GetType(String))
        TabelaImpressao.Columns.Add("Observacoes", GetType(String))

        ' The columns must match the report's first table; only Observacoes carries data, and the
        ' other columns hold placeholders.
        TabelaImpressao.Rows.Add("", 0, "", txtErros.Text)

        TabelaImpressao.AcceptChanges()


        ' A fresh GUID gives each download a distinct name, and the report is disposed once
        ' SendFile returns.
        Using rel As New R97_RelatorioErrosTexto()
            rel.Database.Tables(0).SetDataSource(TabelaImpressao)
            SendFile(rel, Guid.NewGuid().ToString() & ".pdf", DownloadContentType.PDF)
        End Using

        Me.Cursor = Cursors.Default

    End Sub
    
#End Region

End Class
