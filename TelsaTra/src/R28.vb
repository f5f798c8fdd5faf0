' Builds an exam grade sheet for the active recovery period and exports it as a PDF or Word file
' from a report button. A click, or a call to the public Print, opens a dialog whose
' RegimeEscolhido event calls the five-argument Print. That overload checks for an active period,
' a chosen discipline and a chosen exam, then gets the rows from a service. The nine-argument
' Print fills the report, exports it into _pdf and sends the file.
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Web.Extensions
Imports GalmelioMais.Core
Imports RecorrenteService

Public Class R28
    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IAmReportButton
    Private _send As Boolean = True
    ''' <summary>
    ''' Bytes of the most recent export, shared by the PDF property and SendFile; Nothing until the
    ''' first export.
    ''' </summary>
    Private _pdf As Byte()
    <ComponentModel.Browsable(False)>
    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property
    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            ' The long report name is the button's tooltip text, while the short name is its
            ' caption.
            Return ToolTip1.GetToolTip(btPrint)
        End Get
    End Property
    Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return btPrint.Text
        End Get
    End Property
    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        _send = send
        ' Programmatic printing goes through btPrint_Click, so it also shows the regime dialog.
        btPrint.PerformClick()
    End Sub

    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click
        Dim f = New JEscolhaRegimeEAverbamento
        ' The handler must match the signature of the five-argument Print overload below, which
        ' runs once the dialog raises the event.
        AddHandler f.RegimeEscolhido, AddressOf Me.Print
        f.ShowDialog()
    End Sub
    Private Sub Print(regime As String, tipo As GalmelioMais.Core.Shared.DownloadContentType, extensao As String, idObs As String, sitFaltas As Boolean)
        ' Read before the checks because it may be Nothing, which is handled below.
        Dim dtoExameRecuperacaoParaImpressao As RecorrenteService.DALDTOs.DTOExamesRecuperacaoDisciplina = ReportingHelper.Reporting_ExameRecuperacaoParaImpressao


        Dim obs As String = ""
        ' With an empty idObs, the observations formula receives an empty string.
        If idObs <> "" Then
            obs = New GestorDeObservacoes().GetDescricaoObservacao(idObs)
        End If

        ' Takes the first recovery period for the current school year whose Activo is non-zero;
        ' FirstOrDefault yields Nothing when there is none.
        Dim er = TelsaTraDAL.DAL.DB.Select.From(TelsaTraDAL.DAL.EpocaRecuperacao.Schema).Where(TelsaTraDAL.DAL.EpocaRecuperacao.Columns.Ano).IsEqualTo(UserHelper.AnoLectivoInteiro).And(TelsaTraDAL.DAL.EpocaRecuperacao.Columns.Activo).IsNotEqualTo(0).ExecuteAsCollection(Of TelsaTraDAL.DAL.EpocaRecuperacaoCollection)().FirstOrDefault
        If er Is Nothing OrElse er.Pk_EpocaRecuperacao = 0 Then
            MyMsg.W("Não há uma epoca ativa!")
            Exit Sub
        End If

        If ReportingHelper.Reporting_NomeDisciplinaExame = "" Then
            MyMsg.W("Não selecionou uma disciplina!")
            Exit Sub
        End If

        If dtoExameRecuperacaoParaImpressao Is Nothing Then
            MyMsg.W("Não selecionou um exame!")
            Exit Sub
        End If

        ' The period's own year is passed here, not the user's year.
        Dim dt = New Services.ImpressoesServicesNew().ImprimirMapa28(er.Pk_EpocaRecuperacao, ReportingHelper.Reporting_NomeDisciplinaExame, dtoExameRecuperacaoParaImpressao.Modulos, dtoExameRecuperacaoParaImpressao.SalaExEscrito, er.Ano, UserHelper.OrdemPautaAlfabetica, UserHelper.NumPautaTurmaProcesso, regime, UserHelper.AnoLectivoPeriodoActivo, sitFaltas)
        Print(dt, ReportingHelper.Reporting_NomeDisciplinaExame, er.Ano, dtoExameRecuperacaoParaImpressao.Modulos, tipo, extensao, dtoExameRecuperacaoParaImpressao.DataExEscrito, dtoExameRecuperacaoParaImpressao.DataExOral, obs)
    End Sub

    Private Sub Print(dt As DataTable, disciplina As String,
                                     ano As Integer,
                                     modulos As String,
                                     tipo As GalmelioMais.Core.Shared.DownloadContentType, extensao As String, dataEscrito As DateTime, dataOral As DateTime, obs As String)
        Dim s As New Services.UtilService

        Using rpt = New Reports.R28_PautaExames()
            'Logotipos
            rpt.Subreports(0).Database.Tables.Item(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            rpt.Subreports(0).SetFormula("NomeEscola",
                                     UserHelper.EscolaNomeEscolaImpressao)
            rpt.SetFormula("Disciplina", disciplina)
            rpt.SetFormula("Observacoes", obs)
            rpt.SetFormula("Modulos", modulos)
            rpt.SetFormula("DataEscrita", s.IfDefaultDataReturnVal(dataEscrito, ""))
            rpt.SetFormula("DataOral", s.IfDefaultDataReturnVal(dataOral, ""))

            rpt.SetFormula("OrgaoGestao",
                           UserHelper.EscolaNomeCargoOrgaoGestao)

            rpt.Database.Tables(0).SetDataSource(dt)


            rpt.Subreports(1).SetFormula("NomeMod", btPrint.Text)
            rpt.Subreports(1).SetFormula("MoradaEscola", UserHelper.EscolaMoradaEscola)
            rpt.Subreports(1).SetFormula("TelEscola", UserHelper.EscolaTelefoneEscola)
            rpt.Subreports(1).SetFormula("FaxEscola", UserHelper.EscolaFaxEscola)
            rpt.Subreports(1).SetFormula("EmailEscola", UserHelper.EscolaEmailEscola)



            ' Only Pdf and Word export anything; for another type, _pdf keeps the previous export
            ' or Nothing, and that is what gets sent.
            If tipo = GalmelioMais.Core.Shared.DownloadContentType.Pdf Then
                _pdf = rpt.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat).AsByteArray
            ElseIf tipo = GalmelioMais.Core.Shared.DownloadContentType.Word Then
                _pdf = rpt.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.WordForWindows).AsByteArray
            End If
        End Using
        ' The file name is the caption plus the extension, so caption "R28" with ".pdf" gives
        ' "R28.pdf".
        SendFile(_pdf, NomeReduzidoRelatorio & extensao, tipo)
    End Sub

End Class
