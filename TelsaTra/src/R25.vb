' Builds exam call sheets for the active recovery period, one sheet per room table, and downloads
' them as a zip of Excel files or as one merged PDF. A click first asks whether to use Excel. Both
' answers then open an observation chooser, and its event runs EscolheuOpcao. EscolheuOpcao checks
' the period, subject and exam, gets a list of tables from the service, renders each through the
' stream-returning Print, and packages the results. The _isExcel flag is the shared state. It is
' reset on every click and set before the dialog opens, and it is read both when each sheet is
' exported and when the files are packaged.
Imports Gizmox.WebGUI.Forms
Imports Reports
Imports GalmelioMais.Core.Shared
Imports GalmelioMais.Core.Ext
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Web.Extensions
Imports TelsaTraDAL.DAL

Partial Public Class R25
    Inherits UserControlBase
    Implements IAmReportButton

    Private _send As Boolean = True
    Private _pdf As Byte()

    ''' <summary>
    ''' Export format for the current run. Because the same flag drives each sheet's export and the
    ''' final packaging, the streams always match the container they end up in.
    ''' </summary>
    Private _isExcel As Boolean = False


    Public Sub New()

        ' This call is required by the Web Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


#Region "Properties"

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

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

#End Region


#Region "IAmReportButton"

    ''' <summary>
    ''' Triggers the same flow as a user click, so the Excel question and the observation dialog
    ''' still appear.
    ''' </summary>
    Public Sub Print(ByVal send As Boolean) Implements IAmReportButton.Print
        _send = send
        Me.btPrint.PerformClick()

    End Sub

    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click
        Me._isExcel = False
        ' Yes goes through PrintExcel, which sets the flag, and No goes straight to Print. The
        ' reset above keeps an earlier Excel run from turning a later PDF run into Excel.
        MyMsg.YN("Deseja imprimir o documento em formato Excel?", AddressOf PrintExcel, AddressOf Print)
    End Sub

    Private Sub PrintExcel()
        Me._isExcel = True
        Print()
    End Sub


#End Region

    ''' <summary>
    ''' Each run creates a new dialog, so the handler is attached once per dialog. The dialog raises
    ''' OpcoesEscolhidas with the chosen observation id.
    ''' </summary>
    Private Sub Print()

        Dim f As New JEscolheObs
        AddHandler f.OpcoesEscolhidas, AddressOf EscolheuOpcao
        f.ShowDialog()

    End Sub

    ''' <summary>
    ''' An empty id means no observation, so the text stays empty. The checks below then run in
    ''' order, and each failure warns and stops before the print service is called.
    ''' </summary>
    Private Sub EscolheuOpcao(idObs As String)
        Dim obs As String = ""
        If idObs <> "" Then
            obs = (New RecorrenteService.GestorDeObservacoes).GetDescricaoObservacao(idObs)
        End If

        If idObs = "" Then idObs = Nothing

        Dim exame = ReportingHelper.Reporting_ExameRecuperacaoParaImpressao
        ' The active period is the first row for the current whole school year whose Activo is
        ' nonzero. No row and a key of 0 both count as no active period.
        Dim ep = DB.Select() _
                   .From(EpocaRecuperacao.Schema) _
                   .Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(UserHelper.AnoLectivoInteiro) _
                   .And(EpocaRecuperacao.Columns.Activo).IsNotEqualTo(0) _
                   .ExecuteAsCollection(Of EpocaRecuperacaoCollection)().FirstOrDefault
        If ep Is Nothing OrElse ep.Pk_EpocaRecuperacao = 0 Then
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

        ' Each returned table becomes a separate sheet. Nothing entries are skipped, and so are
        ' tables for which the report gives back no stream.
        Dim dtList = (New RecorrenteService.Services.ImpressoesServicesNew()).ImprimirMapa25(ep.Pk_EpocaRecuperacao, ReportingHelper.Reporting_NomeDisciplinaExame, exame.Modulos, exame.SalaExEscrito, ep.Ano, UserHelper.AnoLectivoPeriodoActivo)
        Dim lista As New List(Of System.IO.Stream)
        For Each dt In dtList
            If dt IsNot Nothing Then
                Dim pr = Print(exame.DataExEscrito, exame.HoraExEscrito, dt, ReportingHelper.Reporting_NomeDisciplinaExame, ep.Ano, exame.Modulos, obs)
                If pr IsNot Nothing Then lista.Add(pr)
            End If
        Next

        ' An empty list means no sheet could be built, so the user is told to fill in room
        ' capacities through 'Salas' before printing.
        If lista.Count = 0 Then
            MyMsg.W("Este mapa prevê a distribuição automática dos incritos, por ordem alfabética e por sala, de acordo com a lotação de cada sala. Para imprimir, é necessário que preencha essa informação previamente, clicando no botão 'Salas' ou fazendo duplo clique na linha do exame.")
            Exit Sub
        End If

        ' Excel streams are zipped as .xls entries, and PDF streams are merged into one document.
        ' Either result is kept in _pdf, so the PDF property returns the last output.
        If _isExcel Then
            _pdf = Zip.CompressStreamsToByteArray(lista, ".xls")
            SendFile(_pdf, NomeReduzidoRelatorio + ".zip", DownloadContentType.Zip)
        Else
            _pdf = Utils.JuntarVariosPDFsNumSo(Me, lista)
            SendFile(_pdf, NomeReduzidoRelatorio + ".pdf", DownloadContentType.PDF)
        End If
    End Sub

    ''' <summary>
    ''' Fills the header subreport, the main formulas, the data source and the footer subreport,
    ''' then exports in the format chosen by _isExcel.
    ''' </summary>
    Private Function Print(data As DateTime, hora As String, dt As DataTable, disciplina As String, ano As Integer, modulos As String, obs As String) As System.IO.Stream
        Using rpt As New R24_PautaDeChamada

            rpt.Subreports("cabecalho").SetFormula("NomeEscola", UserHelper.EscolaNomeEscolaImpressao)
            rpt.Subreports("cabecalho").Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            ' The room printed on the sheet is read from the first row, so each table is expected
            ' to hold rows for one room.
            Dim sala = CStr(dt.Rows(0)("Sala"))
            rpt.SetFormula("Disciplina", disciplina)
            ' The date goes through the utility service with an empty string as the fallback
            ' value, and the result is shown as text.
            rpt.SetFormula("Data", (New RecorrenteService.Services.UtilService).IfDefaultDataReturnVal(data, ""))
            rpt.SetFormula("Hora", hora)
            rpt.SetFormula("Sala", sala)
            rpt.SetFormula("Coordenador", "")
            rpt.SetFormula("OrgaoGestao", UserHelper.EscolaNomeCargoOrgaoGestao)
            rpt.SetFormula("NomeOrgaoGestao", UserHelper.EscolaNomePresidente)
            rpt.SetFormula("Modulos", modulos)
            rpt.SetFormula("Obs", obs)

            ' The main report body is bound to this room's table, while the header subreport uses
            ' the school logo table.
            rpt.Database.Tables(0).SetDataSource(dt)

            ''Footer
            rpt.Subreports("rodape").SetFormula("NomeMod", btPrint.Text)
            rpt.Subreports("rodape").SetFormula("MoradaEscola", UserHelper.EscolaMoradaEscola)
            rpt.Subreports("rodape").SetFormula("TelEscola", UserHelper.EscolaTelefoneEscola)
            rpt.Subreports("rodape").SetFormula("FaxEscola", UserHelper.EscolaFaxEscola)
            rpt.Subreports("rodape").SetFormula("EmailEscola", UserHelper.EscolaEmailEscola)

            If _isExcel Then
                Return rpt.ExportToStream(CrystalDecisions.Shared.ExportFormatType.Excel)
            Else
                Return rpt.ExportToStream(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat)
            End If

        End Using
    End Function


End Class
