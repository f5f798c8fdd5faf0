' Prints the students listed in Reporting_Filtros as a PDF report under a title chosen in a
' dialog. Print and a click on btPrint both open an Escolher_Titulo dialog, whose EscolheuTitulo
' event runs Imprime. Imprime copies the rows into a table, drops repeated process numbers and
' sorts by number or name. It then fills the Crystal report and its subreports and sends the
' export as RelatorioFiltros.pdf.
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Web.Extensions
Imports RecorrenteService.Services


Public Class R29
    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IAmReportButton


    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click
        Dim t = New Escolher_Titulo()
        AddHandler t.EscolheuTitulo, AddressOf Imprime
        t.ShowDialog()
    End Sub

    Private Sub Imprime(titulo As String)
        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.WaitCursor
        Dim dt As New DataTable()

        dt.Columns.Add("Processo", GetType(String))
        dt.Columns.Add("Nome", GetType(String))
        ' This computed column holds Processo as an integer so that sorting is numeric: 9 comes
        ' before 10, where text order would put 10 first. A Processo that is not a whole number
        ' makes the conversion fail.
        dt.Columns.Add("ProcessoOrdem", GetType(Integer), "Convert(Processo, 'System.Int32')")

        dt.AcceptChanges()

        For Each row As DataRow In Reporting_Filtros.Rows
            ' Keeps the first row for each process number and skips later duplicates; the Count
            ' check avoids running Select while the table is still empty.
            If dt.Rows.Count <= 0 OrElse Not dt.Select("Processo = '" & CInt(row("Processo")) & "'").Length > 0 Then
                dt.ImportRow(row)
            End If
        Next

        ' Processo, as a number, is the sort column when UserHelper.NumPautaTurmaProcesso is set, and Nome
        ' otherwise.
        Dim order = If(UserHelper.NumPautaTurmaProcesso, "ProcessoOrdem", "Nome")

        Dim dv = dt.AsDataView
        dv.Sort = order

        ' ToTable copies the rows in the view's sort order, so the report receives them already
        ' sorted.
        dt = dv.ToTable()
        dt.AcceptChanges()


        Using report = New Reports.R29_Relatorio_Filtros()
            report.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            ' The formula text is wrapped in single quotes so that Crystal reads it as a string
            ' literal.
            report.Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text = "'" + Utils.FazTexto(UserHelper.EscolaNomeEscolaImpressao) + "'"
            report.Database.Tables(0).SetDataSource(dt)
            report.DataDefinition.FormulaFields("Titulo").Text = "'" + Utils.FazTexto(titulo) + "'"
            report.DataDefinition.FormulaFields("AnoLectivo").Text = "'" + UserHelper.AnoLectivoTexto + "'"
            report.Subreports(1).SetFormula("NomeMod", btPrint.Text)
            report.Subreports(1).SetFormula("MoradaEscola", Utils.FazTexto(UserHelper.EscolaMoradaEscola) + " - " + Utils.FazTexto(UserHelper.EscolaCodigoPostalEscola))
            report.Subreports(1).SetFormula("TelEscola", UserHelper.EscolaTelefoneEscola)
            report.Subreports(1).SetFormula("FaxEscola", UserHelper.EscolaFaxEscola)
            report.Subreports(1).SetFormula("EmailEscola", UserHelper.EscolaEmailEscola)

            SendFile(report.ExportToStream(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat), "RelatorioFiltros.pdf", GalmelioMais.Core.Shared.DownloadContentType.Pdf)
        End Using


        dt.Dispose()
        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.Default
    End Sub

    Public ReadOnly Property NomeExtensoRelatorio() As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            Return ToolTip1.GetToolTip(btPrint)
        End Get
    End Property

    Public ReadOnly Property NomeReduzidoRelatorio() As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return btPrint.Text
        End Get
    End Property

    Private _pdf As Byte()
    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    ''' <summary>
    ''' Runs the same dialog path as a user click.
    ''' </summary>
    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        btPrint.PerformClick()
    End Sub
End Class
