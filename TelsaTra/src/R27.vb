' Builds the exam recovery report as a Crystal Reports document and sends it as a download in the
' format the user picks. Print(send) and a click on btPrint both open a JEscolhaRegime dialog,
' whose RegimeEscolhido event calls the four-argument Print with the chosen regime, file type,
' extension and observation id. That method checks for an active recovery epoch, a selected
' discipline and a selected exam, then fetches the rows from ImprimirMapa26. It passes them to the
' seven-argument Print, which fills the report, exports it, keeps the bytes in _pdf and sends the
' file.
Imports System.CodeDom
Imports RecorrenteService.Services
Imports RecorrenteService
Imports RecorrenteService.DALDTOs
Imports GalmelioMais.Core.Web.Extensions


Public Class R27
    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IAmReportButton  
   
    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property PDF() As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    Private _pdf As Byte()

#Region "IReportButton"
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
#End Region

    Private _send As Boolean = True
    ''' <summary>
    ''' Stores the flag, then raises btPrint's Click, so callers go through the same dialog as a
    ''' user click.
    ''' </summary>
    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        _send = send
        btPrint.PerformClick()
    End Sub

    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click
        Dim j = New JEscolhaRegime()
        AddHandler j.RegimeEscolhido, AddressOf Print
        j.ShowDialog()
    End Sub

    Private Sub Print(regime As String, tipo As GalmelioMais.Core.Shared.DownloadContentType, extensao As String, idObs As String)
        Dim e = Reporting_ExameRecuperacaoParaImpressao

        Dim obs = ""

        If idObs <> "" Then
            Dim GO = New GestorDeObservacoes()
            obs = GO.GetDescricaoObservacao(idObs)
        End If


        Dim ep As TelsaTraDAL.DAL.EpocaRecuperacao

        ' Loads every epoch into memory, then keeps those of the current school year whose Activo
        ' is nonzero; if several match, the first in list order is used.
        ep = (From x In TelsaTraDAL.DAL.EpocaRecuperacao.All().ToList
              Where x.Ano.Equals(UserHelper.AnoLectivoInteiro) And x.Activo <> 0
              Select x).FirstOrDefault
        ' A key of zero is handled the same as no epoch being found.
        If ep Is Nothing OrElse ep.Pk_EpocaRecuperacao = 0 Then
            MyMsg.W("Não uma epoca ativa!")
            Exit Sub
        End If

        If Reporting_NomeDisciplinaExame = "" Then
            MyMsg.W("Não selecionou uma disciplina!")
            Exit Sub
        End If

        ' The exam is read at the top but only checked here, so the epoch and discipline warnings
        ' are shown before this one.
        If e Is Nothing Then
            MyMsg.W("Não selecionou um exame!")
            Exit Sub
        End If

        Dim dt = New ImpressoesServicesNew().ImprimirMapa26(ep.Pk_EpocaRecuperacao, Reporting_NomeDisciplinaExame, e.Modulos, e.SalaExEscrito, ep.Ano, UserHelper.OrdemPautaAlfabetica, UserHelper.NumPautaTurmaProcesso, regime, UserHelper.AnoLectivoPeriodoActivo)

        Print(dt, Reporting_NomeDisciplinaExame, ep.Ano, e.Modulos, tipo, extensao, obs)
    End Sub

    Private Sub Print(dt As DataTable, disciplina As String, ano As Integer, modulos As String, tipo As GalmelioMais.Core.Shared.DownloadContentType, extensao As String, obs As String)
        Using report As New Reports.R27_PautaExames
            report.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            report.Subreports(0).SetFormula("NomeEscola", UserHelper.EscolaNomeEscolaImpressao)
            report.SetFormula("Disciplina", disciplina)
            report.SetFormula("Observacoes", obs)
            report.SetFormula("Modulos", modulos)
            report.SetFormula("OrgaoGestao", UserHelper.EscolaNomeCargoOrgaoGestao)

            report.Database.Tables(0).SetDataSource(dt)
            report.Subreports(1).SetFormula("NomeMod", btPrint.Text)
            report.Subreports(1).SetFormula("MoradaEscola", UserHelper.EscolaMoradaEscola)
            report.Subreports(1).SetFormula("TelEscola", UserHelper.EscolaTelefoneEscola)
            report.Subreports(1).SetFormula("FaxEscola", UserHelper.EscolaFaxEscola)
            report.Subreports(1).SetFormula("EmailEscola", UserHelper.EscolaEmailEscola)

            ' Word and Excel map to their own export formats; any other type, Pdf included, falls
            ' through to PDF.
            If tipo = GalmelioMais.Core.Shared.DownloadContentType.Word Then
                _pdf = report.ExportToStream(CrystalDecisions.Shared.ExportFormatType.WordForWindows).AsByteArray()
            ElseIf tipo = GalmelioMais.Core.Shared.DownloadContentType.Excel Then
                _pdf = report.ExportToStream(CrystalDecisions.Shared.ExportFormatType.Excel).AsByteArray()
            Else
                _pdf = report.ExportToStream(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat).AsByteArray()
            End If

        End Using

        ' The extension is appended to the button caption with no separator added, so a caption
        ' R27 and an extension .doc give R27.doc.
        SendFile(_pdf, NomeReduzidoRelatorio + extensao, tipo)
    End Sub
End Class
