' Produces the oral-exam call sheet for the selected recovery exam as a PDF or Excel download. A
' click, or Print, starts a chain of dialogs: a yes/no question sets _isExcel, then an observation
' picker raises OpcoesEscolhidas with the chosen observation id. OpcoesEscolhidas checks that an
' active recovery period, a discipline name and an exam exist, fetches the rows from
' ImprimirMapa34 and hands them to the private Print, which fills the report and exports it. The
' _isExcel flag is the state shared along this chain and decides both the export format and the
' file extension.
Imports Gizmox.WebGUI.Forms
Imports Gizmox.WebGUI.Common

Imports Gizmox.WebGUI.Common.Resources
Imports RecorrenteService.DALDTOs
Imports RecorrenteService
Imports RecorrenteService.Services
Imports TelsaTraDAL.DAL
Imports Reports
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Web.Extensions
Imports GalmelioMais.Core.Extensions
Public Class R34
    Inherits UserControlBase
    Implements IAmReportButton

    Private _send As Boolean = True
    Private _pdf As Byte()
    <ComponentModel.Browsable(False)>
    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property
    Private _isExcel As Boolean
    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            Return ToolTip1.GetToolTip(btPrint)
        End Get
    End Property

    Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return btPrint.Text
        End Get
    End Property
    ''' <summary>
    ''' Simulating the click runs the same dialog chain as a user click, so the output still depends
    ''' on the answers given in the dialogs.
    ''' </summary>
    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        _send = send
        btPrint.PerformClick()
    End Sub
    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click
        ' Reset first so an Excel answer from an earlier run does not carry over when the user
        ' answers no.
        _isExcel = False
        ' Yes goes through PrintExcel, which sets the flag before the shared EscolheObs step; no
        ' goes straight to EscolheObs with the flag still False.
        MyMsg.YN("Deseja imprimir o documento em formato Excel?", AddressOf PrintExcel, AddressOf EscolheObs)

    End Sub
    Private Sub PrintExcel()
        _isExcel = True
        EscolheObs()
    End Sub
    Private Sub EscolheObs()
        Dim f As New JEscolheObs
        ' A new dialog is created each time, so the handler is attached once per dialog; the
        ' report only proceeds when that dialog raises OpcoesEscolhidas.
        AddHandler f.OpcoesEscolhidas, AddressOf OpcoesEscolhidas
        f.ShowDialog()
    End Sub
    Private Sub OpcoesEscolhidas(idObs As String)

        Dim exame As DTOExamesRecuperacaoDisciplina = ReportingHelper.Reporting_ExameRecuperacaoParaImpressao


        Dim Observacao As String = ""
        ' An empty id means no observation was chosen and the report gets an empty Obs text.
        If idObs <> "" Then
            Observacao = (New GestorDeObservacoes).GetDescricaoObservacao(idObs)
        End If
        ' Takes the first period of the current full school year whose Activo value is non-zero;
        ' FirstOrDefault yields Nothing when none matches.
        Dim db_Epoca_recupera As EpocaRecuperacao = (DB.Select().From(EpocaRecuperacao.Schema).Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(UserHelper.AnoLectivoInteiro).And(EpocaRecuperacao.Columns.Activo).IsNotEqualTo(0)).ExecuteAsCollection(Of EpocaRecuperacaoCollection).FirstOrDefault
        ' A key of 0 is treated the same as no period found.
        If db_Epoca_recupera Is Nothing OrElse db_Epoca_recupera.Pk_EpocaRecuperacao = 0 Then
            MyMsg.W("Não uma epoca ativa!")
            Exit Sub
        End If

        If ReportingHelper.Reporting_NomeDisciplinaExame = "" Then
            MyMsg.W("Não selecionou uma disciplina!")
            Exit Sub
        End If

        If exame Is Nothing Then
            MyMsg.W("Não selecionou um exame!")
            Exit Sub
        End If

        Dim dtImprimir As DataTable = (New ImpressoesServicesNew).ImprimirMapa34(db_Epoca_recupera.Pk_EpocaRecuperacao, ReportingHelper.Reporting_NomeDisciplinaExame, exame.Modulos, exame.SalaExOral, db_Epoca_recupera.Ano, UserHelper.AnoLectivoPeriodoActivo)
        ' This check also guards Print, which reads the room from the first row.
        If dtImprimir.Rows.Count = 0 Then
            MyMsg.W("Não existem dados para imprimir, verifique se configurou a lotação das salas, o exame tem exame oral e existem alunos admitidos ao exame.")
            Exit Sub
        End If
        Dim ms = Print(exame.DataExOral, exame.HoraExOral, dtImprimir, ReportingHelper.Reporting_NomeDisciplinaExame, db_Epoca_recupera.Ano, exame.Modulos, Observacao)
        If _isExcel Then
            SendFile(ms, Me.NomeReduzidoRelatorio + ".xls", DownloadContentType.excel)
        Else
            SendFile(ms, Me.NomeReduzidoRelatorio + ".pdf", DownloadContentType.pdf)
        End If

    End Sub

    Private Function Print(data As Date, hora As String, dt As DataTable,
                               disciplina As String,
                               ano As Integer,
                               modulos As String, obs As String) As Stream

        Dim ms As Stream

        Using mp24 As New Reports.R24_PautaDeChamada
            mp24.Subreports("cabecalho").SetFormula("NomeEscola", UserHelper.EscolaNomeEscolaImpressao)
            mp24.Subreports("cabecalho").Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            ' The header shows only the room of row 0; rows exist because the caller stops on an
            ' empty table.
            Dim Sala As String = dt.Rows(0)("Sala")
            mp24.SetFormula("titulo", "PAUTA DE CHAMADA ORAL")
            mp24.SetFormula("Disciplina", disciplina)

            mp24.SetFormula("Data", (New UtilService).IfDefaultDataReturnVal(data, ""))
            mp24.SetFormula("Hora", hora)
            mp24.SetFormula("Sala", Sala)
            mp24.SetFormula("Coordenador", "")
            mp24.SetFormula("OrgaoGestao", UserHelper.EscolaNomeCargoOrgaoGestao)
            mp24.SetFormula("NomeOrgaoGestao", UserHelper.EscolaNomePresidente)

            mp24.SetFormula("Modulos", modulos)
            mp24.SetFormula("Obs", obs)
            mp24.Database.Tables(0).SetDataSource(dt)
            mp24.Subreports("rodape").SetFormula("NomeMod", btPrint.Text)
            mp24.Subreports("rodape").SetFormula("MoradaEscola", UserHelper.EscolaMoradaEscola)
            mp24.Subreports("rodape").SetFormula("TelEscola", UserHelper.EscolaTelefoneEscola)
            mp24.Subreports("rodape").SetFormula("FaxEscola", UserHelper.EscolaFaxEscola)
            mp24.Subreports("rodape").SetFormula("EmailEscola", UserHelper.EscolaEmailEscola)

            ' The same _isExcel flag chose the .xls or .pdf name in OpcoesEscolhidas, so format
            ' and extension stay matched.
            If _isExcel Then
                ms = mp24.ExportToStream(ExportFormatType.Excel)
            Else
                ms = mp24.ExportToStream(ExportFormatType.PortableDocFormat)
            End If

        End Using
        Return ms
    End Function
End Class
