' Produces the behaviour-record PDF grouped by teacher, using the same steps as the per-student
' report. It reads the selection from ReportingHelper and queries the print service. It then binds
' the result and the shared logo table to a Crystal Reports template with two subreports, and
' sends the export as a download. The services are created inside the click handler, so each click
' gets new instances. The IAmReportButton members expose the button caption and tooltip, and Print
' triggers the click.
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Ext
Imports GalmelioMais.Core.Shared
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports RecorrenteService.Services
Imports RecorrenteService.DALDTOs
Imports Gizmox.WebGUI.Forms
Public Class R06
    Inherits UserControlBase
    Implements IAmReportButton

#Region "Action"

    Private Sub btR31_Click(sender As System.Object, e As System.EventArgs) Handles btRpt.Click
        Me.Cursor = Cursors.WaitCursor


        Dim IdAluno = ReportingHelper.Reporting_FK_Matricula
        Dim IdTurma = ReportingHelper.Reporting_FK_Turma
        Dim TurmaNome = ReportingHelper.Reporting_Nome_Turma
        Dim ImpressoesService As New ImpressoesServicesNew
        Dim CursoService As New CursoServiceNew
        ' The query receives the school year as an integer and the enrolment id, with 0 in the
        ' first and last arguments.
        Dim dt As DataTable = ImpressoesService.ImprimirComportamentoDocente(0, UserHelper.AnoLectivoInteiro, IdAluno, 0)
        If dt.Rows.Count = 0 Then
            ' The cursor is restored before the early exit, since Exit Sub bypasses the reset at
            ' the end.
            Me.Cursor = Cursors.Default
            MyMsg.W("Não existem comportamentos para imprimir")
            Exit Sub
        End If
        Dim NomeCurso As String = CursoService.DaCursoDaTurma(IdTurma).Nome

        ' Using disposes the report object once the stream has been sent, including when an
        ' exception is thrown.
        Using rpt = New Reports.R06_RegistoComportamentosPorDocente
            rpt.Database.Tables(0).SetDataSource(dt)
            rpt.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            rpt.Subreports(1).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            rpt.Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text = "'" + FazTexto(UserHelper.EscolaNomeEscolaImpressao) + "'"
            rpt.DataDefinition.FormulaFields("NomeTurma").Text = "'" + TurmaNome + "'"
            rpt.DataDefinition.FormulaFields("AnoLectivo").Text = "'" + UserHelper.AnoLectivoTexto + "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("NomeMod").Text = "'Mod. " & btRpt.Text & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("EscolaLicenciada").Text = "'" & UserHelper.LicenciadoNosRelatorios & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("Empresa").Text = "'" & UserHelper.NomeEmpresaNosRelatorios & "'"
            ' This value has no quotes, so Crystal reads it as a formula expression instead of a
            ' string literal.
            rpt.Subreports(1).DataDefinition.FormulaFields("MostraLicenciamento").Text = "" & UserHelper.MostraLicencaNosRelatorios & ""
            SendFile(rpt.ExportToStream(ExportFormatType.PortableDocFormat), "Registo_Comportamentos_Por_Docente.pdf", DownloadContentType.Pdf)

        End Using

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
