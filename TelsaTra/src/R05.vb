' Builds a per-student behaviour-record PDF from a Crystal Reports template when the report button
' is clicked, and sends it to the browser as a download. The click handler reads the enrolment,
' class id and class name from ReportingHelper, fetches rows through the print service, fills the
' main report and its two subreports, then exports. The IAmReportButton members expose the button
' caption and tooltip as report names, and Print reuses the click path.
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Ext
Imports GalmelioMais.Core.Shared
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports RecorrenteService.Services
Imports RecorrenteService.DALDTOs
Imports Gizmox.WebGUI.Forms
Public Class R05
    Inherits UserControlBase
    Implements IAmReportButton

    Private ServicoImpressoes As New ImpressoesServicesNew
    Private ServicoCurso As New CursoServiceNew
    Private ServicoTurma As New TurmaService


#Region "Action"

    ''' <summary>
    ''' The selection comes from ReportingHelper, so that state must already be set when the click
    ''' runs.
    ''' </summary>
    Private Sub btP030_Click(sender As System.Object, e As System.EventArgs) Handles btRpt.Click
        Me.Cursor = Cursors.WaitCursor
        '
        Dim IdAluno = ReportingHelper.Reporting_FK_Matricula
        Dim IdTurma = ReportingHelper.Reporting_FK_Turma
        Dim TurmaNome = ReportingHelper.Reporting_Nome_Turma
        Dim dt As DataTable = ServicoImpressoes.ImprimirComportamentoAluno(IdAluno, IdTurma)
        If dt.Rows.Count = 0 Then
            ' The cursor is reset here because Exit Sub skips the reset at the end of the method.
            Me.Cursor = Cursors.Default
            MyMsg.W("Não existem comportamentos para imprimir")
            Exit Sub
        End If
        ' The course is looked up only after rows exist, so an empty result never reaches this
        ' lookup.
        Dim NomeCurso As String = ServicoCurso.DaCursoDaTurma(IdTurma).Nome

        Using rpt = New Reports.R05_RegistoComportamentosPorAluno
            rpt.Database.Tables(0).SetDataSource(dt)
            ' Both subreports bind the same logo table. Subreport 0 also receives the school and
            ' course names, and subreport 1 receives the model and licensing fields.
            rpt.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            rpt.Subreports(1).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            ' Each text value is wrapped in single quotes so Crystal treats the formula as a
            ' string literal.
            rpt.Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text = "'" + FazTexto(UserHelper.EscolaNomeEscolaImpressao) + "'"
            rpt.Subreports(0).DataDefinition.FormulaFields("NomeCurso").Text = "'" + FazTexto(NomeCurso) + "'"
            rpt.DataDefinition.FormulaFields("NomeTurma").Text = "'" + FazTexto(TurmaNome) + "'"
            rpt.DataDefinition.FormulaFields("AnoLectivo").Text = "'" + UserHelper.AnoLectivoTexto + "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("NomeMod").Text = "'Mod. " & btRpt.Text & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("EscolaLicenciada").Text = "'" & UserHelper.LicenciadoNosRelatorios & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("Empresa").Text = "'" & UserHelper.NomeEmpresaNosRelatorios & "'"
            ' This value has no quotes, so it is inserted as a formula expression rather than as a
            ' string.
            rpt.Subreports(1).DataDefinition.FormulaFields("MostraLicenciamento").Text = "" & UserHelper.MostraLicencaNosRelatorios & ""
            SendFile(rpt.ExportToStream(ExportFormatType.PortableDocFormat), "Registo_Comportamentos_Por_Aluno.pdf", DownloadContentType.Pdf)

        End Using
        '
        Me.Cursor = Cursors.Default
    End Sub


#End Region

#Region "IAmReportButton implementation"


    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            Return Me.ToolTip1.GetToolTip(Me.btRpt)
        End Get
    End Property

    Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return Me.btRpt.Text
        End Get
    End Property

    Private _pdf As Byte()
    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property


    ''' <summary>
    ''' Runs the same path as a user click. The send argument is not read.
    ''' </summary>
    Public Sub Print(send As Boolean) Implements IAmReportButton.Print

        Me.btRpt.PerformClick()

    End Sub


#End Region


End Class
