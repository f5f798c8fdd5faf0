' Builds a blank R37 form and downloads it as a PDF when the button is clicked. The click handler
' calls GeraMapaVazio. That method fills a Formula object and its two nested tables with empty
' strings, adds school-wide values from UserHelper and the current time, binds the result as the
' report's data source and sends the rendered PDF. The IAmReportButton members report the button's
' tooltip and caption as names and route Print back through the same click.
Imports Gizmox.WebGUI.Forms
Imports Telerik.Reporting
Imports Telerik.Reporting.Processing
Imports GalmelioMais.Recorrente
Imports GalmelioMais.Reporting
Imports Relatorios.Recorrente

Public Class R37a
    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IAmReportButton

    Public Sub New()
        InitializeComponent()

    End Sub

    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            ' The long report name is whatever tooltip ToolTip1 holds for cmdReport, so changing
            ' that tooltip renames the report.
            Return ToolTip1.GetToolTip(cmdReport)
        End Get
    End Property

    Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            ' The short report name is the button's caption.
            Return cmdReport.Text
        End Get
    End Property


    Private Sub cmdReport_Click(sender As Object, e As EventArgs) Handles cmdReport.Click
        GeraMapaVazio()
    End Sub
    ''' <summary>
    ''' Produces an unfilled form because no student is looked up: every pupil and guardian field
    ''' stays empty, and only school-level details, the user type and the print time are set.
    ''' </summary>
    Private Sub GeraMapaVazio()
        Dim report As New Relatorios.Recorrente.R37
        Dim frm As New Relatorios.Recorrente.R37.Formula
        Dim da As New Relatorios.Recorrente.R37.TabelaDadosAluno
        Dim dee As New Relatorios.Recorrente.R37.TabelaDadosEE

        'PREENCHE PARAMETROS
        frm.AlunoCom9ano_seSimInserirApenasX = ""
        frm.AlunoComEquivalencias_seSimInserirApenasX = ""
        frm.AlunoJaEmModulosDaEscola_seSimInserirApenasX = ""
        frm.AlunoJaEmModulosDeOutraEscola_seSimInserirApenasX = ""


        'Dados Aluno
        da.AlunoEmail = ""
        da.AlunoLocalidade = ""
        da.AlunoResidencia = ""
        da.AlunoTelefone = ""
        da.AlunoTelemovel = ""
        da.AlunoNacionalidade = ""
        da.AlunoNaturalidade = ""

        'PREENCHE PARAMETROS
        frm.DadosAluno = da

        'Dados da EE
        dee.EEEmail = ""
        dee.EELocalidade = ""
        dee.EENome = ""
        dee.EEParentesco = ""
        dee.EEResidencia = ""
        dee.EETelefone = ""
        dee.EETelemovel = ""
        dee.EENacionalidade = ""
        dee.EENaturalidade = ""

        'PREENCHE PARAMETROS
        frm.DadosEE = dee

        frm.AnoLetivo = ""
        frm.AnoTurmaInscricao10ano_seSimInserirApenasX = ""
        frm.AnoTurmaInscricao11ano_seSimInserirApenasX = ""
        frm.AnoTurmaInscricao12ano_seSimInserirApenasX = ""
        frm.BilheteIdentidade_seSimInserirApenasX = ""
        frm.ChefeServicosAdministracaoEscolar = UserHelper.EscolaNomeChefeServicos
        frm.CURSO = ""
        frm.DataImpressao = Now()
        frm.EmailEscola = ""
        frm.FotoAGrupamento = UserHelper.LogotiposRelatoriosProfissional.Logotipo_Escola
        ' No photo is supplied, so the student picture area is left blank.
        frm.FotoAluno = Nothing
        frm.Funcionario = UserHelper.TipoTipoUtilizadorPrograma
        frm.IDRelatorio = ""
        frm.Instituicao = ""
        frm.MatriculaCompletaNao_seSimInserirApenasX = ""
        frm.MatriculaCompletaSim_seSimInserirApenasX = ""
        frm.MoradaAgrupamento = ""
        frm.NFaxEscola = ""
        frm.NomeAgrupamento = ""
        frm.NomeAluno = ""
        frm.NTeleEscola = ""
        frm.NumBeneficiario = ""
        frm.NumeroAluno = ""
        frm.NumeroProcesso = ""
        frm.TemModulosEmAtrasoNao_seNaoInserirApenasX = ""
        frm.TemModulosEmAtrasoSim_seSimInserirApenasX = ""
        frm.TurmaInscricao10ano = ""
        frm.TurmaInscricao11ano = ""
        frm.TurmaInscricao12ano = ""
        ' The report is bound only after every Formula field has been assigned, so it renders with
        ' the completed object.
        report.DataSource = frm


        ' ToPDF renders the report to bytes, and SendFile delivers them to the browser as
        ' renovacao.pdf with the PDF content type.
        SendFile(report.ToPDF, "renovacao.pdf", GalmelioMais.Core.Shared.DownloadContentType.Pdf)
    End Sub

#Region "Regra para este exe como Aplicacao"
    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            ' No bytes are held here; the PDF exists only through the download in GeraMapaVazio.
            Return Nothing
        End Get
    End Property

    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        ' The send argument is not read. Printing replays the button click, so it always triggers
        ' the same download.
        cmdReport.PerformClick()
    End Sub
#End Region
End Class
