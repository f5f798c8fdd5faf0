' Builds a PDF class list for the class whose id is held in ReportingHelper and sends it as a
' download. The click handler fetches the rows using list-ordering options from UserHelper. It
' fills a Crystal report and two subreports with school, course, year and licensing texts, exports
' the report to a byte array kept in _pdf, and then sends those bytes. PDF exposes the last
' export, and Print reuses the click handler.
Imports GalmelioMais.Core.Extensions
Imports RecorrenteService.Services
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Gizmox.WebGUI.Forms

Public Class R08

    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IAmReportButton

    ''' <summary>
    ''' Runs at once with no dialog, and the three services are created fresh on each click.
    ''' </summary>
    Private Sub btP039_Click(sender As Object, e As EventArgs) Handles btRpt.Click

        Dim ServicoCurso As New CursoServiceNew
        Dim TurmaSvc As New TurmaService
        Dim ImprRelacaoTurma As New ImpressoesServicesNew

        Cursor = Cursors.WaitCursor

        Dim IdTurma As Integer = ReportingHelper.Reporting_FK_Turma
        Dim nometurma As String = TurmaSvc.DaNomeDaTurma(IdTurma)

        Dim dt As DataTable = ImprRelacaoTurma.ImprimirMapa039(IdTurma, UserHelper.NumPautaTurmaProcesso, UserHelper.OrdemPautaAlfabetica)

        ' An empty result restores the cursor and warns. _pdf keeps whatever an earlier run
        ' stored.
        If dt.Rows.Count = 0 Then
            Cursor = Cursors.Default
            MyMsg.W("Não existem dados para Imprimir")
            Exit Sub
        End If


        Using relacaoTurmaRPT = New Reports.R08_RelacaoTurma

            relacaoTurmaRPT.Database.Tables(0).SetDataSource(dt)
            relacaoTurmaRPT.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            relacaoTurmaRPT.Subreports(1).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            relacaoTurmaRPT.Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text = "'" & Utils.FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"
            relacaoTurmaRPT.Subreports(0).DataDefinition.FormulaFields("NomeCurso").Text = "'" & ServicoCurso.DaCursoDaTurma(IdTurma).Nome & "'"
            relacaoTurmaRPT.DataDefinition.FormulaFields("AnoLectivo").Text = "'" & UserHelper.AnoLectivoTexto & "'"
            relacaoTurmaRPT.DataDefinition.FormulaFields("Turma").Text = "'" & Utils.FazTexto(nometurma) & "'"
            ' Ano is set to an empty Crystal string literal (two single quotes), so the formula
            ' still has a value.
            relacaoTurmaRPT.DataDefinition.FormulaFields("Ano").Text = "''"
            relacaoTurmaRPT.Subreports(1).DataDefinition.FormulaFields("NomeMod").Text = "'Mod. " & Me.btRpt.Text & "'"
            relacaoTurmaRPT.Subreports(1).DataDefinition.FormulaFields("EscolaLicenciada").Text = "'" & UserHelper.LicenciadoNosRelatorios & "'"
            relacaoTurmaRPT.Subreports(1).DataDefinition.FormulaFields("Empresa").Text = "'" & UserHelper.NomeEmpresaNosRelatorios & "'"
            relacaoTurmaRPT.Subreports(1).DataDefinition.FormulaFields("MostraLicenciamento").Text = UserHelper.MostraLicencaNosRelatorios & ""
            ' The bytes are copied out while the report is still open. That way the PDF outlives
            ' the Using block's disposal and stays readable through the PDF property after the
            ' download.
            _pdf = relacaoTurmaRPT.ExportToStream(ExportFormatType.PortableDocFormat).ToByteArray(8192)

        End Using

        ' Sending happens after the Using block, from the copied bytes rather than from the report
        ' stream.
        SendFile(_pdf, "Relacao_Turma.pdf", GalmelioMais.Core.[Shared].DownloadContentType.Pdf)

        Cursor = Cursors.Default

    End Sub

    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            ' The long name comes from the button's tooltip and the short name from its caption.
            Return ToolTip1.GetToolTip(btRpt)
        End Get
    End Property

    Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return btRpt.Text
        End Get
    End Property

    Private _pdf As Byte()
    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        ' Calls the click handler, which refills _pdf as well as sending the file.
        btRpt.PerformClick()
    End Sub

End Class
