' Offers a report button that checks a student, enrolment and class are selected in
' ReportingHelper, loads a table for the enrolment and shows it in a
' JEscolheDisciplinasParaAnulacao form. When that form raises ActualizaDisciplinas, the
' SEC008_Requerimento Crystal report is built from the table it passes back plus student,
' guardian, class and school data. The report is then exported to PDF, kept for the PDF property
' and sent as a download. Print and a direct click both go through btPrint_Click, and the wait
' cursor set before the form opens is reset only at the end of PreencheReport.
Imports TelsaTraDAL.DAL
Imports GalmelioDal.DALIDENT
Imports GalmelioDal.DALMISI
Imports GalmelioMais.Core.Web.Extensions
Imports RecorrenteService.Services

Public Class R36
    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IAmReportButton

#Region "ReportInfo"

    Dim _send As Boolean = True
    ''' <summary>
    ''' Holds the last exported PDF bytes and stays Nothing until PreencheReport has run.
    ''' </summary>
    Dim _pdf As Byte()

    <ComponentModel.Browsable(False)>
    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            ' The long name comes from the tooltip of btPrint. The short name below is the button
            ' text, which also names the download and fills the NomeMod formula.
            Return ToolTip1.GetToolTip(btPrint)
        End Get
    End Property

    Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return btPrint.Text
        End Get
    End Property

    ''' <summary>
    ''' PerformClick runs the same handler as a user click, so the selection check and the form step
    ''' apply here too.
    ''' </summary>
    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        _send = send
        btPrint.PerformClick()
    End Sub

#End Region

    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click
        ' If any of the three ids is zero, the warning is shown and no data is loaded.
        If ReportingHelper.Reporting_FK_Aluno = 0 OrElse ReportingHelper.Reporting_FK_Matricula = 0 OrElse ReportingHelper.Reporting_FK_Turma = 0 Then
            MyMsg.W(MyMsg.MyWarnings.NaoSelecionouOAluno)
            Return
        End If
        ImprimeMapa08(ReportingHelper.Reporting_FK_Matricula, ReportingHelper.Reporting_FK_Aluno, ReportingHelper.Reporting_FK_Turma)
    End Sub

    Private Sub ImprimeMapa08(ByVal IDMatricula As Integer, ByVal IDAluno As Integer, ByVal IDTurma As Integer)
        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.WaitCursor

        'preencher dataTable com o mapa
        Dim _ImpressoesServices As New RecorrenteService.Services.ImpressoesServicesNew
        ' Only the enrolment id drives this query.
        Dim dt As DataTable = _ImpressoesServices.ImprimirMapa008(IDMatricula)

        Dim f As New JEscolheDisciplinasParaAnulacao
        f.PopulateForm(dt)
        ' The report is built only when the form raises ActualizaDisciplinas, using the table the
        ' form passes back.
        AddHandler f.ActualizaDisciplinas, AddressOf PreencheReport
        f.Show()
    End Sub

    Private Sub PreencheReport(ByVal dt As DataTable)
        Dim _matriculaService As New MatriculaService
        Dim _utilService As New UtilService

        Using rpt As New Reports.SEC008_Requerimento()

            rpt.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            Dim NomeEE As String = ""
            Dim TipoEE As String = ""
            Dim AnoEscolarCalExame As String = ""

            ' The ids are read again from ReportingHelper when the event fires, so they reflect
            ' the selection at that moment.
            Dim _matricula As New Matricula(ReportingHelper.Reporting_FK_Matricula)
            Dim _aluno As New IdentAluno(ReportingHelper.Reporting_FK_Aluno)
            Dim turmaAluno As New Turma(ReportingHelper.Reporting_FK_Turma)

            If _matricula.EncarregadoEducacaoHasValue Then
                ' The list needs at least two items, with item 0 used as the guardian type and
                ' item 1 as the name. Without a guardian, both stay empty.
                Dim dadosEE As List(Of String) = _matriculaService.DaDadosEncarregadoEducacao(_matricula.EncarregadoEducacao)
                NomeEE = dadosEE(1)
                TipoEE = dadosEE(0)
            End If

            ' Fk_Ano 15, for example, gives "11º", while any other id such as 13 leaves the label
            ' empty.
            Select Case turmaAluno.Fk_Ano
                Case 14
                    AnoEscolarCalExame = "10º"
                Case 15
                    AnoEscolarCalExame = "11º"
                Case 16
                    AnoEscolarCalExame = "12º"
            End Select

            Utils.VerificaCampoNuloVemDaBaseDados(_aluno.Id_Naturalidade, "0")
            Dim _freguesia As New Freguesias_Misi(_aluno.Id_Naturalidade)
            ' Mid takes the first four characters of the parish code, so "ABCDEF" gives "ABCD",
            ' and that prefix looks up the municipality id.
            Dim _concelho As Long = _utilService.DaIDConcelho(Mid(_freguesia.CodFreg, 1, 4))

            rpt.Subreports(0).SetFormula(Of String)("NomeEscola", UserHelper.EscolaNomeEscolaImpressao)

            rpt.Database.Tables(0).SetDataSource(dt)
            rpt.SetFormula(Of String)("PriParteTexto", "")
            rpt.SetFormula(Of String)("SegParteTexto", "")
            rpt.SetFormula(Of String)("TipoEE", TipoEE)
            rpt.SetFormula(Of String)("Escola", UserHelper.EscolaNomeEscolaImpressao)
            rpt.SetFormula(Of String)("NomeEE", NomeEE)
            rpt.SetFormula(Of String)("NomeAluno", _aluno.Nome)
            rpt.SetFormula(Of String)("DataNascimento", _aluno.Nascimento)
            rpt.SetFormula(Of String)("Freguesia", _freguesia.Freguesia)
            rpt.SetFormula(Of String)("Concelho", (New Concelhos_Misi(_concelho)).Concelho)
            rpt.SetFormula(Of String)("AnoEscolarActual", AnoEscolarCalExame)
            rpt.SetFormula(Of String)("Turma", turmaAluno.Designacao)
            rpt.SetFormula(Of String)("NumProcesso", _aluno.NumeroProcesso)
            rpt.SetFormula(Of String)("Local", UserHelper.EscolaConcelhoFreguesiaImprimir)

            rpt.SetFormula(Of String)("Data ", Utils.ConstroiDataExtenso(Now, False))
            rpt.SetFormula(Of String)("CargoDireccao", UserHelper.EscolaNomeCargoOrgaoGestao)
            ' Estrangeiro is true for every nationality id except 620.
            rpt.SetFormula(Of Boolean)("Estrangeiro", (_aluno.Id_Nacionalidade = 620) = False)
            rpt.SetFormula(Of String)("Naturalidade", (New Nacionalidade_Misi(_aluno.Id_NaturalidadePais)).Nacionalidade)

            ' Subreport 1 carries the school contact details, while subreport 0 holds the logos
            ' and school name.
            rpt.Subreports(1).SetFormula(Of String)("EmailEscola", UserHelper.EscolaEmailEscola)
            rpt.Subreports(1).SetFormula(Of String)("FaxEscola", UserHelper.EscolaFaxEscola)
            rpt.Subreports(1).SetFormula(Of String)("MoradaEscola", UserHelper.EscolaMoradaEscola)
            rpt.Subreports(1).SetFormula(Of String)("TelEscola", UserHelper.EscolaTelefoneEscola)
            rpt.Subreports(1).SetFormula(Of String)("NomeMod", btPrint.Text)

            ' The download is named after the button text, for example "R36.pdf". The document is
            ' kept in _pdf so the PDF property returns it.
            _pdf = rpt.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat).AsByteArray
            SendFile(_pdf, NomeReduzidoRelatorio & ".pdf", GalmelioMais.Core.Shared.DownloadContentType.PDF)
        End Using

        ' Restores the cursor set in ImprimeMapa08 once the report has been disposed and the
        ' download sent.
        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.Default
    End Sub

End Class
