' Produces the individual record report for one student or for every student of that student's
' class, exports each report to PDF or Word, and sends the result as one download. A click reads
' the selected student and class, caches the school names and opens an options dialog. The
' dialog's selection event stores the options and starts a background task. That task fills one
' report per student into a shared stream list and records any error text. The completion callback
' then shows the error, warns when nothing was produced, or sends a single file, a merged PDF or a
' zip of Word files.
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Web.Extensions
Imports GalmelioMais.Core
Imports Reports
Imports RecorrenteService.Services
Imports System.Linq
Imports RecorrenteService
Public Class R23
    Inherits UserControlBase
    Implements IAmReportButton

    Dim _pdf As Byte()

    ''' <summary>
    ''' These are set on each click from the reporting selection, and _IDTurma is read only when the
    ''' whole class is chosen.
    ''' </summary>
    Dim _PKAluno As Integer = 0
    Dim _IDTurma As Integer = 0

#Region "Declarações"

    Private _EscolaNomeEscolaImpressao As String
    Private _EscolaNomeCargoOrgaoGestao As String

    ''' <summary>
    ''' GetSinglePrint appends each generated report stream here and MostraResultado reads the list.
    ''' It is recreated on every click, so streams from an earlier run are not sent again.
    ''' </summary>
    Private _Result As List(Of IO.Stream)
    Private _tipo As GalmelioMais.Core.[Shared].DownloadContentType
    Private _extensao As String
    Private _obs As String
    Private _assinatura As String
    Private _todaTurma As Boolean

#End Region
    Private Sub btRpt_Click(sender As Object, e As EventArgs) Handles btRpt.Click

        '--Se Imprime 1 aluno ou Turma

        _PKAluno = ReportingHelper.Reporting_FK_Aluno
        _IDTurma = ReportingHelper.Reporting_FK_Turma

        ' This check runs before the dialog opens, so even a whole-class print needs a student to
        ' be selected.
        If _PKAluno = 0 Then '--Ñ Indicou Aluno
            MyMsg.W("Não indicou o Aluno.")
            Exit Sub
        End If

#Region "Resgatando dados"

        _EscolaNomeEscolaImpressao = UserHelper.EscolaNomeEscolaImpressao
        _EscolaNomeCargoOrgaoGestao = UserHelper.EscolaNomeCargoOrgaoGestao
        _Result = New List(Of IO.Stream)


        Dim webForm As New JConfigR23

        ' Nothing runs after ShowDialog returns. Printing continues in AbreProgressBar when the
        ' dialog raises this event with the chosen options.
        AddHandler webForm.SelecionouOpcoes, AddressOf AbreProgressBar

        webForm.ShowDialog()

#End Region
    End Sub

    Private Sub AbreProgressBar(tipo As GalmelioMais.Core.[Shared].DownloadContentType, extensao As String, idObs As String, assinatura As String, modulosEq As Boolean, todaTurma As Boolean)

        _tipo = tipo
        _extensao = extensao
        _assinatura = assinatura
        _todaTurma = todaTurma
        comModulosEq = modulosEq

        _obs = ""


        ' An empty id means no observation was chosen, and the Obs formula then gets an empty
        ' string.
        If idObs <> "" Then '--Valor têm , foi selecionado
            _obs = New RecorrenteService.GestorDeObservacoes().GetDescricaoObservacao(idObs)
        End If

        ' ImprimeMapa runs as the task and MostraResultado is its callback. The fields set above
        ' are the only way the chosen options reach both of them.
        StartAsyncTask(AddressOf ImprimeMapa, AddressOf MostraResultado, 300, "", Nothing)

    End Sub

#Region "Impressão"

    Dim _ErroBarraProgresso As String = ""
    Dim comModulosEq As Boolean = False
    Sub ImprimeMapa()


        _ErroBarraProgresso = ""

        Try

            ' For a class, one report is added to _Result for each student returned for _IDTurma,
            ' in list order.
            If _todaTurma Then
                For Each item In (New TurmaService).DaListaAlunosTurma(_IDTurma)
                    GetSinglePrint(item.FK_Aluno)
                Next
            Else
                GetSinglePrint(_PKAluno)
            End If

        Catch ex As Exception
            ' The message and stack trace are kept for MostraResultado instead of being shown
            ' here. Streams added before the failure stay in _Result but are not sent, because the
            ' callback checks the error first.
            _ErroBarraProgresso = ex.Message.ToString & vbCrLf & vbCrLf & ex.StackTrace.ToString

        Finally
            ' This sits in Finally, so the task is marked finished whether or not an exception was
            ' caught.
            SetAsyncTaskAsFinished()
        End Try

    End Sub

    ''' <summary>
    ''' Builds one student's report from identity, habilitation and term data and appends its
    ''' exported stream to _Result.
    ''' </summary>
    Sub GetSinglePrint(idAluno As Integer)


        Dim service As New RecorrenteService.Services.UtilService

        Dim dbAl As New GalmelioDal.DALIDENT.IdentAluno(idAluno)
        Dim Habil As New TelsaTraDAL.DAL.HabilitacoesRecorrente(TelsaTraDAL.DAL.HabilitacoesRecorrente.Columns.Fk_Aluno, idAluno)
        Dim dtTe As DataTable

        ' The term rows come from the student's habilitation record, with comModulosEq passed
        ' through from the dialog.
        dtTe = (New RecorrenteService.Services.ImpressoesServicesNew).GeraTermosAluno(Habil.Pk_HabilitacoesRecorrente, idAluno, comModulosEq)

#Region "Tipo_Documento_Identificacao"
        Dim sDoc As String = ""

        Dim oDoc As String
        Dim IDFreguesiaDescCodigo As String
        Dim codConcelho As String
        Dim concelho As GalmelioDal.DALMISI.Concelhos_Misi
        Dim freguesia As GalmelioDal.DALMISI.Freguesias_Misi

        ' Any code not listed, such as 6, leaves the identification type label empty.
        Select Case dbAl.Id_TipoDocIdent
            Case 1
                sDoc = "Bilhete de Identidade"
            Case 2
                sDoc = "Cédula Pessoal"
            Case 3
                sDoc = "Passaporte"
            Case 4
                sDoc = "Autorização de Residência"
            Case 5
                sDoc = "Cartão do Cidadão"
            Case 9
                sDoc = "Outro"
        End Select

        oDoc = dbAl.OutroDocIdent

        IDFreguesiaDescCodigo = service.DaCodFreguesia(dbAl.Id_Naturalidade)

        ' The council code is the first four characters of the parish code taken from the
        ' student's birthplace, and a shorter code yields a shorter prefix.
        codConcelho = Mid(IDFreguesiaDescCodigo, 1, 4)

        concelho = New GalmelioDal.DALMISI.Concelhos_Misi(service.DaIDConcelho(codConcelho))
        freguesia = New GalmelioDal.DALMISI.Freguesias_Misi(service.DaIDFreguesia(IDFreguesiaDescCodigo))

#End Region

        ' The report object is disposed at the end of this block, and only the exported stream
        ' outlives it.
        Using f As New R23_Registo_Individual()

            f.Database.Tables(0).SetDataSource(dtTe)
            f.Subreports(0).SetFormula("NomeEscola", _EscolaNomeEscolaImpressao)

            '--Parametros
            f.SetFormula("CargoDireccao", _assinatura)
            f.SetFormula("CargoDireccaoFinal", _EscolaNomeCargoOrgaoGestao)

            ' The average is rounded half away from zero before the value is checked, so 14.5
            ' becomes 15 and 15.5 becomes 16.
            f.SetFormula("ClassificacaoFinalCurso", service.IfZeroReturnVal(CInt(Math.Round(Habil.MediaCurso, MidpointRounding.AwayFromZero)), "--"))
            f.SetFormula("Concelho", concelho.Concelho)
            f.SetFormula("DataNascimento", dbAl.Nascimento.ToShortDateString())
            f.SetFormula("Freguesia", freguesia.Freguesia)
            f.SetFormula("Nome", dbAl.Nome)
            f.SetFormula("NomeCurso", Habil.NomeCurso)
            f.SetFormula("NomeMae", dbAl.Mae)
            f.SetFormula("NomePai", dbAl.Pai)
            f.SetFormula("NumeroIdentificacao", oDoc)
            f.SetFormula("TipoIdentificacao", sDoc)
            f.SetFormula("Obs", _obs)
            ' The footer subreport shows the button text as the module name, so a button reading
            ' R23 gives "Mod. R23".
            f.Subreports(1).SetFormula("NomeMod", "Mod. " & btRpt.Text)

            '--Exportar
            If _tipo = GalmelioMais.Core.[Shared].DownloadContentType.Pdf Then
                _Result.Add(f.ExportToStream(ExportFormatType.PortableDocFormat))
            Else
                ' Any type other than Pdf exports as Word.
                _Result.Add(f.ExportToStream(ExportFormatType.WordForWindows))
            End If


        End Using

    End Sub

    Private Sub MostraResultado()

        ' An error takes precedence over any streams that were already produced.
        If Trim(_ErroBarraProgresso) <> "" Then 'Se existir erro antes de iniciar a progress bar
            MyMsg.ProgressErrors(_ErroBarraProgresso)
            Exit Sub
        End If


        If Not _Result.Any Then
            MyMsg.W("Não existem dados para imprimir.")
            Exit Sub
        End If

        ' Several streams are merged into one PDF or zipped as .doc files. A single stream is sent
        ' as it is, named Termos plus the chosen extension, for example Termos.pdf.
        If _Result.Count > 1 Then

            If _tipo = GalmelioMais.Core.[Shared].DownloadContentType.Pdf Then

                SendFile(Utils.JuntarVariosPDFsNumSo(Me, _Result), "Termos.pdf", GalmelioMais.Core.[Shared].DownloadContentType.PDF)

            Else

                SendFile(Zip.CompressStreamsToByteArray(_Result, ".doc"), "PautaDeAvaliacao.zip", GalmelioMais.Core.[Shared].DownloadContentType.Word)

            End If

        Else
            SendFile(_Result.First, "Termos" & _extensao, _tipo)
        End If

    End Sub

#End Region
#Region "Métodos do relatório IAmReportButton"

    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            Return ToolTip1.GetToolTip(btRpt)
        End Get
    End Property


    Public ReadOnly Property NomeReduzidoRelatorio() As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return btRpt.Text
        End Get
    End Property

    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    ''' <summary>
    ''' This goes through the click handler, so the student check and the options dialog still run.
    ''' </summary>
    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        btRpt.PerformClick()
    End Sub

#End Region

End Class
