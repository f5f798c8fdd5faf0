' Produces a PDF of lesson summaries for one class and subject over a date range the user picks. A
' click opens an EscolherIntervaloDatas dialog pre-filled with the school-year span. Its
' PodeImprimir event calls ImprimeMapa with the chosen dates. ImprimeMapa reads the class and
' subject ids from ReportingHelper, fetches the rows, fills the Crystal report and its two
' subreports, and sends the PDF as a download. The interface members expose the button's texts and
' let a caller trigger the same click.
Imports GalmelioMais.Core.Extensions
Imports RecorrenteService.Services
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Gizmox.WebGUI.Forms

Public Class R04

    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IAmReportButton

    ''' <summary>
    ''' Created once with the control and reused by every print for the class-name lookup.
    ''' </summary>
    Dim ServicoTurma As New TurmaService

    Private Sub btP028_Click(sender As Object, e As EventArgs) Handles btRpt.Click

        Dim frm As New EscolherIntervaloDatas

        ' The range runs from 1 September of AnoLectivoInteiro to 31 August of the next year.
        ' Because + binds tighter than &, the end year is added before concatenation, so for year
        ' Y the strings are "01-09-Y" and "31-08-(Y+1)".
        frm.PopulateForm(CDateMinha("01-09-" & UserHelper.AnoLectivoInteiro), CDateMinha("31-08-" & UserHelper.AnoLectivoInteiro + 1), False, False)
        ' The handler is attached before ShowDialog so the dialog can raise PodeImprimir with the
        ' picked dates.
        AddHandler frm.PodeImprimir, AddressOf ImprimeMapa

        frm.ShowDialog()


    End Sub

    Private Sub ImprimeMapa(ByVal DataDe As Date, ByVal DataAte As Date)

        Cursor = Cursors.WaitCursor

        Dim idTurma As Integer = ReportingHelper.Reporting_FK_Turma
        Dim disc As Integer = ReportingHelper.Reporting_FK_Disciplina


        Dim nomeTurma As String = ServicoTurma.DaNomeDaTurma(idTurma)
        Dim svc As New ImpressoesServicesNew
        Dim dt As DataTable = svc.ImprimirSumariosDisciplina(idTurma, DataDe, DataAte, disc, UserHelper.ConfigOrdemNAturalModulos)


        ' With no rows the cursor is restored before the warning and exit, because the normal
        ' reset at the end of the method is skipped.
        If dt.Rows.Count = 0 Then
            Cursor = Cursors.Default
            MyMsg.W("Não existem sumários para imprimir.")
            Exit Sub
        End If

        Dim serv As New CursoServiceNew
        Dim curso As String = serv.DaCursoDaTurma(idTurma).Nome

        ' Formula texts are wrapped in single quotes so Crystal reads them as string literals.
        ' MostraLicenciamento is left unquoted and only concatenated with an empty string to turn
        ' the value into formula text. Both subreports receive the same logo table.
        Using rpt = New Reports.R04_RegistoSumariosPorDisciplina

            rpt.Database.Tables(0).SetDataSource(dt)
            rpt.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            rpt.Subreports(1).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            rpt.Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text = "'" & FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"
            rpt.Subreports(0).DataDefinition.FormulaFields("NomeCurso").Text = "'" & curso & "'"
            rpt.DataDefinition.FormulaFields("AnoLectivo").Text = "'" & UserHelper.AnoLectivoTexto & "'"
            rpt.DataDefinition.FormulaFields("NomeTurma").Text = "'" & FazTexto(nomeTurma) & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("NomeMod").Text = "'Mod. " & Me.btRpt.Text & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("EscolaLicenciada").Text = "'" & UserHelper.LicenciadoNosRelatorios & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("Empresa").Text = "'" & UserHelper.NomeEmpresaNosRelatorios & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("MostraLicenciamento").Text = UserHelper.MostraLicencaNosRelatorios & ""

            ' The export stream goes straight to SendFile inside the Using block, before the
            ' report is disposed.
            SendFile(rpt.ExportToStream(ExportFormatType.PortableDocFormat), "Sumarios_Por_Disciplina.pdf", GalmelioMais.Core.[Shared].DownloadContentType.Pdf)

        End Using

        Cursor = Cursors.Default

    End Sub

    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            ' The button's tooltip serves as the long report name. Its caption is the short name,
            ' which the second subreport also prints after "Mod. ".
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
        ' Printing runs the same path as a user click, including the date dialog.
        btRpt.PerformClick()
    End Sub

End Class
