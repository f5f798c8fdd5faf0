Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Shared
Imports GalmelioMais.Core.Web

Partial Public Class R03
    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IAmReportButton

    ''' <summary>
    ''' Used by ImprimeMapa to look up the class name printed on the report.
    ''' </summary>
    Private ServicoTurma As New RecorrenteService.Services.TurmaService


#Region "Imprimir Registo de Sumários por Data"

    ''' <summary>
    ''' Raised at the start of each click, before the date dialog opens, so listeners react even if
    ''' nothing ends up printed.
    ''' </summary>
    Public Event ClicouBotao()

    ''' <summary>
    ''' Para se saber se este controlo portenceo ao separador de Turmas ou de Cursos (porque este quer ver a
    ''' lista de todos os sumários e não apenas da Turma onde está a ser utilizado).
    ''' </summary>
    ''' <remarks></remarks>
    Public VeioDoMenuCursos As Boolean

    ''' <summary>
    ''' Offers a date range covering the school year, from 01-09-N to 31-08-(N+1) where N is
    ''' AnoLectivoInteiro; because + binds tighter than &amp;, the year is added before it is joined
    ''' to the text.
    ''' </summary>
    Private Sub btP027_Click(sender As Object, e As EventArgs) Handles btRpt.Click
        RaiseEvent ClicouBotao()

        Dim frm As New EscolherIntervaloDatas
        frm.PopulateForm(CDateMinha("01-09-" & UserHelper.AnoLectivoInteiro), CDateMinha("31-08-" & UserHelper.AnoLectivoInteiro + 1), False, False)
        ' Each click builds a new dialog and attaches ImprimeMapa to it, so printing happens only
        ' when that dialog raises PodeImprimir.
        AddHandler frm.PodeImprimir, AddressOf ImprimeMapa

        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints the class's summaries between the two chosen dates; when the service returns no rows,
    ''' the user is warned and no report is built.
    ''' </summary>
    Private Sub ImprimeMapa(DataDe As Date, DataAte As Date)
        Dim IDTurma As Integer = ReportingHelper.Reporting_FK_Turma
        Dim NomeTurma As String = ServicoTurma.DaNomeDaTurma(IDTurma)

        ' The fourth argument is passed as 0, and the module-order setting controls how the rows
        ' come back.
        Dim dt As DataTable = New RecorrenteService.Services.ImpressoesServicesNew().ImprimirSumariosDocente(IDTurma, DataDe, DataAte, 0, UserHelper.ConfigOrdemNAturalModulos)
        If dt.Rows.Count = 0 Then
            MyMsg.W("Não existem sumários para imprimir.")
            Exit Sub
        End If
        Dim CursoServicos As New RecorrenteService.Services.CursoServiceNew
        Dim Curso As String = CursoServicos.DaCursoDaTurma(IDTurma).Nome
        Using rpt As New Reports.R03_RegistoSumariosPorData
            rpt.Database.Tables(0).SetDataSource(dt)
            rpt.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            rpt.Subreports(1).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            ' School and class names go through FazTexto before quoting, while the course name is
            ' quoted as it stands.
            rpt.Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text = "'" & Utils.FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"
            rpt.Subreports(0).DataDefinition.FormulaFields("NomeCurso").Text = "'" & Curso & "'"
            rpt.DataDefinition.FormulaFields("AnoLectivo").Text = "'" & UserHelper.AnoLectivoTexto & "'"
            rpt.DataDefinition.FormulaFields("NomeTurma").Text = "'" & Utils.FazTexto(NomeTurma) & "'"
            ' The model code is "Mod. " plus the button text, matching NomeReduzidoRelatorio.
            rpt.Subreports(1).DataDefinition.FormulaFields("NomeMod").Text = "'Mod. " & btRpt.Text & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("EscolaLicenciada").Text = "'" & UserHelper.LicenciadoNosRelatorios & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("Empresa").Text = "'" & UserHelper.NomeEmpresaNosRelatorios & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("MostraLicenciamento").Text = UserHelper.MostraLicencaNosRelatorios & ""
            ' The PDF is sent straight to the user as a download.
            SendFile(rpt.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat), "Sumarios_Por_Data.pdf", DownloadContentType.Pdf)
        End Using
        ' Reached only on the success path; the early exit for no rows does not touch the cursor.
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Propriedades implementadas para saber o nome deste relatório - para poder imprimir TODOS de uma só vez"

    ''' <summary>
    ''' The report's full name is the tooltip set on the button.
    ''' </summary>
    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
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

    ''' <summary>
    ''' Replays the button click, so the date dialog opens and ClicouBotao is raised just as for a
    ''' user click.
    ''' </summary>
    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        btRpt.PerformClick()
    End Sub

#End Region

End Class
