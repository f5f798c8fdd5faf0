' Prints the exam sheet for the selected subject in the active recovery period as a single Word or
' PDF download. A click opens a regime chooser whose RegimeEscolhido event passes the regime,
' content type, file extension and observation id to the four-argument Print. That method resolves
' the observation, checks the period, subject and exam, and gets one table from the service. It
' then calls the seven-argument Print, which renders the table, stores the bytes in _pdf and sends
' the file.
Imports Gizmox.WebGUI.Forms
Imports Reports
Imports GalmelioMais.Core.Shared
Imports GalmelioMais.Core.Ext
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Web.Extensions
Imports TelsaTraDAL.DAL

Partial Public Class R26
    Inherits UserControlBase
    Implements IAmReportButton

    Private _send As Boolean = True
    Private _pdf As Byte()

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
    ''' Runs the same path as a user click, so the regime dialog still opens.
    ''' </summary>
    Public Sub Print(ByVal send As Boolean) Implements IAmReportButton.Print
        _send = send
        Me.btPrint.PerformClick()

    End Sub

    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click
        ' The dialog chooses the output format as well as the regime, and both are passed through
        ' to the rendering step.
        Dim f As New JEscolhaRegime
        AddHandler f.RegimeEscolhido, AddressOf Print
        f.ShowDialog()
    End Sub


#End Region

    ''' <summary>
    ''' The observation text is looked up before validation, and an empty id leaves it empty. Each
    ''' failed check warns and returns without printing.
    ''' </summary>
    Private Sub Print(regime As String, tipo As DownloadContentType, extensao As String, idObservacoes As String)

        Dim exame = ReportingHelper.Reporting_ExameRecuperacaoParaImpressao
        Dim obs As String = ""
        If idObservacoes <> "" Then
            obs = (New RecorrenteService.GestorDeObservacoes).GetDescricaoObservacao(idObservacoes)
        End If

        ' The active period is the first row for the current whole school year with a nonzero
        ' Activo value. Having no row, or a key of 0, stops the print.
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

        ' One table covers the whole sheet. The user's settings for alphabetical order and
        ' numbering by class or process number are passed along with the chosen regime.
        Dim dt = (New RecorrenteService.Services.ImpressoesServicesNew()).ImprimirMapa26(ep.Pk_EpocaRecuperacao, ReportingHelper.Reporting_NomeDisciplinaExame, exame.Modulos, exame.SalaExEscrito, ep.Ano, UserHelper.OrdemPautaAlfabetica, UserHelper.NumPautaTurmaProcesso, regime, UserHelper.AnoLectivoPeriodoActivo)
        Print(dt, ReportingHelper.Reporting_NomeDisciplinaExame, ep.Ano, exame.Modulos, tipo, extensao, obs)
    End Sub

    ''' <summary>
    ''' Subreports are addressed by position: index 0 is the header, with the logo and school name,
    ''' and index 1 is the footer. Reordering them in the report definition would send these values
    ''' to the wrong section.
    ''' </summary>
    Private Sub Print(dt As DataTable, disciplina As String, ano As Integer, modulos As String, tipo As DownloadContentType, extensao As String, obs As String)
        Using rpt As New R26_PautaExames
            rpt.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            rpt.Subreports(0).SetFormula("NomeEscola", UserHelper.EscolaNomeEscolaImpressao)

            rpt.SetFormula("Disciplina", disciplina)
            rpt.SetFormula("Observacoes", obs)
            rpt.SetFormula("Modulos", modulos)
            rpt.SetFormula("OrgaoGestao", UserHelper.EscolaNomeCargoOrgaoGestao)

            rpt.Database.Tables(0).SetDataSource(dt)

            ''Footer
            rpt.Subreports(1).SetFormula("NomeMod", btPrint.Text)
            rpt.Subreports(1).SetFormula("MoradaEscola", UserHelper.EscolaMoradaEscola)
            rpt.Subreports(1).SetFormula("TelEscola", UserHelper.EscolaTelefoneEscola)
            rpt.Subreports(1).SetFormula("FaxEscola", UserHelper.EscolaFaxEscola)
            rpt.Subreports(1).SetFormula("EmailEscola", UserHelper.EscolaEmailEscola)

            ' Only the Word and PDF types are exported here, and the bytes are kept in _pdf so the
            ' PDF property returns the last export.
            If tipo = DownloadContentType.Word Then
                _pdf = rpt.ExportToStream(CrystalDecisions.Shared.ExportFormatType.WordForWindows).AsByteArray
            ElseIf tipo = DownloadContentType.PDF Then
                _pdf = rpt.ExportToStream(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat).AsByteArray
            End If
        End Using

        ' The download name is the button caption plus the extension from the dialog, so a caption
        ' "Pauta" with ".doc" downloads as "Pauta.doc".
        SendFile(_pdf, Me.NomeReduzidoRelatorio + extensao, tipo)
    End Sub

End Class
