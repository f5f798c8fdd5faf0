' Builds one Crystal Reports PDF per chosen student of a class and sends them as a single
' download. The button click copies school, school-year and user values into fields, then opens a
' dialog. The dialog's PodeImprimir event calls ConfiguraImpressao, passing whether the whole
' class is wanted. ConfiguraImpressao fills _LAlunos and starts an async task. The task runs
' ImprimirMapa, which calls GeraPDF for each student with data and collects the streams in
' _ListaPDF, and then MostrarPDFGerado, which warns or merges and sends that list.
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.IO
Imports System.Linq
Imports System.Web
Imports System.Web.UI
Imports Gizmox.WebGUI.Forms
Imports Gizmox.WebGUI.Common
Imports Reports
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services
Imports TelsaTraDAL.DAL
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Extensions.Data

Public Class R41
    Inherits UserControlBase
    Implements IAmReportButton


    ''' <summary>
    ''' Service objects are created with the control and reused on every click.
    ''' </summary>
    Dim sTurma As New TurmaService
    Dim sCurso As New CursoService
    Private sImpressoes As New ImpressoesServicesNew()

    ''' <summary>
    ''' Student IDs to print in the current run; ConfiguraImpressao clears it before refilling, so
    ''' runs never accumulate.
    ''' </summary>
    Private _LAlunos As New List(Of Integer)
    Private _FKTurma As Integer = 0
    Private _FKAlunoSeleccionado As Integer = 0
    Private _IDDaEscola As Integer = 0
    Private _AnoLectivoInteiro As Integer = 0
    Private _LogotiposRelatoriosDataTable As New DataTable
    Private _EscolaNomeEscolaImpressao As String = ""
    Private _EscolaCodigo As String = ""
    Private _EscolaMorada As String = ""
    Private _EscolaCP As String = ""
    Private _EscolaFreguesia As String = ""
    Private _EscolaConcelho As String = ""
    Private _EscolaTelefone As String = ""
    Private _EscolaFax As String = ""
    Private _EscolaEmail As String = ""
    Private _EscolaLocalImpressao As String = ""
    Private _AnoLectivoTexto As String = ""
    Private _LicenciadoNosRelatorios As String = ""
    Private _NomeEmpresaNosRelatorios As String = ""
    Private _MostraLicencaNosRelatorios As Boolean = False

    Private _ErroBarraProgresso As String = ""
    ''' <summary>
    ''' PDF streams produced by ImprimirMapa; replaced with a new list on each click, so one
    ''' download holds only the current run.
    ''' </summary>
    Private _ListaPDF As New List(Of Stream)
    Private _LogEnderecoIP As String = ""
    Private _IDUtilizadorPrograma As Integer = 0
    Private _NomeTipoUtilizadorPrograma As String = ""
    Private _UtilizadorProgramaPKProfessor As Integer = 0

    Public ReadOnly Property NomeExtensoRelatorio() As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            ' The long name is the tooltip text of cmdReport, so changing the tooltip changes what
            ' IAmReportButton reports.
            Return ToolTip1.GetToolTip(cmdReport)
        End Get
    End Property

    Public ReadOnly Property NomeReduzidoRelatorio() As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            ' The short name is the button caption.
            Return cmdReport.Text
        End Get
    End Property

    Private Sub cmdReport_Click(sender As Object, e As EventArgs) Handles cmdReport.Click
        ' When UserHelper.TipoUtilizadorProgramaGalmelio is true, the click does nothing at all.
        If UserHelper.TipoUtilizadorProgramaGalmelio Then Exit Sub
        ' The class and selected student are read at click time; ConfiguraImpressao later uses
        ' these copies, not the current ReportingHelper values.
        _FKTurma = ReportingHelper.Reporting_FK_Turma
        _FKAlunoSeleccionado = ReportingHelper.Reporting_FK_Aluno

        _ListaPDF = New List(Of Stream)
        ' UserHelper values are copied into fields here because ImprimirMapa and GeraPDF, which
        ' run through the async task, read only these fields.
        _IDDaEscola = UserHelper.IDDaEscola
        _AnoLectivoInteiro = UserHelper.AnoLectivoInteiro
        _LogotiposRelatoriosDataTable = UserHelper.LogotiposRelatoriosDataTable

        _EscolaNomeEscolaImpressao = UserHelper.EscolaNomeEscolaImpressao
        _EscolaCodigo = UserHelper.EscolaCodigoEscolaMISI
        _EscolaMorada = UserHelper.EscolaMoradaEscola
        _EscolaCP = UserHelper.EscolaCodigoPostalEscola
        _EscolaFreguesia = UserHelper.EscolaFreguesiaEscola
        _EscolaConcelho = UserHelper.EscolaConcelhoEscola
        _EscolaTelefone = UserHelper.EscolaTelefoneEscola
        _EscolaFax = UserHelper.EscolaFaxEscola
        _EscolaEmail = UserHelper.EscolaEmailEscola
        _EscolaLocalImpressao = UserHelper.EscolaConcelhoFreguesiaImprimir

        _AnoLectivoTexto = UserHelper.AnoLectivoTexto

        _LicenciadoNosRelatorios = UserHelper.LicenciadoNosRelatorios
        _NomeEmpresaNosRelatorios = UserHelper.NomeEmpresaNosRelatorios
        _MostraLicencaNosRelatorios = UserHelper.MostraLicencaNosRelatorios

        _LogEnderecoIP = GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me)
        _IDUtilizadorPrograma = UserHelper.IDUtilizadorPrograma
        _NomeTipoUtilizadorPrograma = UserHelper.NomeTipoUtilizadorPrograma
        _UtilizadorProgramaPKProfessor = UserHelper.UtilizadorProgramaPKProfessor

        Dim NovaJanela As New EscolherAluno_Todos_Seleccionado
        ' The handler is attached before ShowDialog so that an event raised while the dialog is
        ' open reaches ConfiguraImpressao.
        AddHandler NovaJanela.PodeImprimir, AddressOf ConfiguraImpressao

        NovaJanela.ShowDialog()

    End Sub

    Private Sub ConfiguraImpressao(TodosOsAlunos As Boolean)
        _LAlunos.Clear()
        If TodosOsAlunos = True Then
            Dim AlunosTurma As List(Of DTOListaAlunosDirectorTurma) = sTurma.DaListaAlunosTurma(_FKTurma)
            For Each DR As DTOListaAlunosDirectorTurma In AlunosTurma
                _LAlunos.Add(DR.FK_Aluno)
            Next
        Else
            ' A selected ID of 0 counts as no selection, so the list stays empty and the warning
            ' below is shown.
            If _FKAlunoSeleccionado <> 0 Then _LAlunos.Add(_FKAlunoSeleccionado)
        End If
        If _LAlunos.Count = 0 Then
            MyMsg.W("Não indicou o(s) aluno(s).")
            Exit Sub
        End If

        ' MostrarPDFGerado reads _ListaPDF, which ImprimirMapa fills, so it is passed as the
        ' second delegate to run after the work.
        Dim ASyncTask As New GalmelioMais.Core.Web.ASyncTask(300, "", Nothing)
        ASyncTask.Run(AddressOf ImprimirMapa, AddressOf MostrarPDFGerado)

    End Sub
    Private Sub ImprimirMapa()
        ' Cleared at the start of each run so that MostrarPDFGerado only reports messages from
        ' this run.
        _ErroBarraProgresso = ""
        Dim DTTurma As DataTable
        Dim NomeDoCurso As String = New Curso(sCurso.DaIDCursoPelaTurma(_FKTurma)).Nome
        ' Appends the ordinal suffix to the class name; a name of "7" gives "7º ano".
        Dim AnoTurma As String = sTurma.DaNomeDaTurma(_FKTurma) & "º ano"
        ' Built once for all students as "<place>, <day> de <month name> de <year>"; the day is
        ' not zero-padded, and the month name comes from UtilService.DaNomeMes.
        Dim DataImpressao As String = _EscolaLocalImpressao & ", " & System.DateTime.Now.Day & " de " & RecorrenteService.Services.UtilService.DaNomeMes(System.DateTime.Now.Month, False, True) & " de " & System.DateTime.Now.Year

        For Each I As Integer In _LAlunos

            DTTurma = sImpressoes.ImprimirMapa114(I, _FKTurma, _AnoLectivoInteiro)
            ' A student with no rows is skipped without a message; if every student is skipped,
            ' MostrarPDFGerado reports that there is no data.
            If DTTurma.Rows.Count = 0 Then Continue For

            Dim PDFTemp As Stream = Nothing
            PDFTemp = GeraPDF(DTTurma, AnoTurma, NomeDoCurso, DataImpressao)
            If PDFTemp IsNot Nothing Then
                _ListaPDF.Add(PDFTemp)
            End If

        Next


    End Sub

    ''' <summary>
    ''' Fills one report from the first row of DT plus the school fields and exports it as a PDF
    ''' stream. Every text value is wrapped in single quotes so the formula field holds a string
    ''' literal.
    ''' </summary>
    Private Function GeraPDF(ByVal DT As DataTable, ByVal AnoTurma As String, ByVal NomeCurso As String, ByVal DataImpressao As String) As Stream
        Dim s As Stream = Nothing
        Using rpt As New P114_DeclaracaoMatriculaTransp()
            ' Both subreports get the same logo table.
            rpt.Subreports(0).Database.Tables(0).SetDataSource(_LogotiposRelatoriosDataTable)
            rpt.Subreports(1).Database.Tables(0).SetDataSource(_LogotiposRelatoriosDataTable)
            rpt.Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text = "'" & FazTexto(_EscolaNomeEscolaImpressao) & "'"

            rpt.DataDefinition.FormulaFields("NomePasse").Text = "'4_18@escola.tp'"
            ' Row.Try supplies "" when a column is missing, so absent data prints blank instead of
            ' failing.
            rpt.DataDefinition.FormulaFields("NomeAluno").Text = "'" & FazTexto(DT.Rows(0).Try("Nome", "")) & "'"
            ' Values not passed through FazTexto are placed between the quotes unchanged.
            rpt.DataDefinition.FormulaFields("TipoDocIdent").Text = "'" & DT.Rows(0).Try("TipoDocIdent", "") & "'"
            rpt.DataDefinition.FormulaFields("NumBi").Text = "'" & DT.Rows(0).Try("BI", "") & "'"
            rpt.DataDefinition.FormulaFields("DataNascimento").Text = "'" & FazTexto(DT.Rows(0).Try("DataNascimento", "")) & "'"

            rpt.DataDefinition.FormulaFields("MoradaAluno").Text = "'" & FazTexto(DT.Rows(0).Try("Morada", "")) & "'"
            rpt.DataDefinition.FormulaFields("Freguesia").Text = "'" & FazTexto(DT.Rows(0).Try("Freguesia", "")) & "'"
            rpt.DataDefinition.FormulaFields("Concelho").Text = "'" & FazTexto(DT.Rows(0).Try("Concelho", "")) & "'"
            rpt.DataDefinition.FormulaFields("CodigoPostal").Text = "'" & FazTexto(DT.Rows(0).Try("CodigoPostal", "")) & "'"

            rpt.DataDefinition.FormulaFields("Escalao").Text = "'" & FazTexto(DT.Rows(0).Try("Escalao", "")) & "'"

            rpt.DataDefinition.FormulaFields("AnoEscolar").Text = "'" & AnoTurma & "'"
            rpt.DataDefinition.FormulaFields("AnoLetivo").Text = "'" & _AnoLectivoTexto & "'"
            rpt.DataDefinition.FormulaFields("Curso").Text = "'" & FazTexto(NomeCurso) & "'"


            rpt.DataDefinition.FormulaFields("NomeEscola").Text = "'" & FazTexto(_EscolaNomeEscolaImpressao) & "'"
            rpt.DataDefinition.FormulaFields("CodigoEscola").Text = "'" & _EscolaCodigo & "'"
            rpt.DataDefinition.FormulaFields("MoradaAtividadesLetivas").Text = "'" & FazTexto(_EscolaMorada) & "'"
            rpt.DataDefinition.FormulaFields("FreguesiaEscola").Text = "'" & FazTexto(_EscolaFreguesia) & "'"
            rpt.DataDefinition.FormulaFields("ConcelhoEscola").Text = "'" & FazTexto(_EscolaConcelho) & "'"
            rpt.DataDefinition.FormulaFields("CodigoPostalEscola").Text = "'" & FazTexto(_EscolaCP) & "'"
            rpt.DataDefinition.FormulaFields("TelefoneEscola").Text = "'" & _EscolaTelefone & "'"
            rpt.DataDefinition.FormulaFields("FaxEscola").Text = "'" & _EscolaFax & "'"
            rpt.DataDefinition.FormulaFields("EmailEscola").Text = "'" & _EscolaEmail & "'"

            rpt.DataDefinition.FormulaFields("Data").Text = "'" & FazTexto(DataImpressao) & "'"

            ' Subreport 1 takes the report code and the licensing text.
            rpt.Subreports(1).DataDefinition.FormulaFields("NomeMod").Text = "'R41'"
            rpt.Subreports(1).DataDefinition.FormulaFields("EscolaLicenciada").Text = "'" & FazTexto(_LicenciadoNosRelatorios) & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("Empresa").Text = "'" & _NomeEmpresaNosRelatorios & "'"
            ' Left without quotes, so the formula receives the Boolean as True or False rather
            ' than as a string.
            rpt.Subreports(1).DataDefinition.FormulaFields("MostraLicenciamento").Text = "" & _MostraLicencaNosRelatorios & ""

            ' The stream is taken inside the Using block, and the caller keeps it after the report
            ' object is disposed.
            s = rpt.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat)
        End Using
        Return s

    End Function
    Private Sub MostrarPDFGerado()
        ' Errors take priority: when any error text is present, nothing is sent, even if PDFs were
        ' produced.
        If Trim(_ErroBarraProgresso) <> "" Then
            MyMsg.ProgressErrors(_ErroBarraProgresso)
            Exit Sub
        End If

        If _ListaPDF.Count = 0 Then
            Me.Cursor = Cursors.Default
            MyMsg.W("Não existem dados para Imprimir.")
            Exit Sub
        End If

        ' Every stream in _ListaPDF is merged by JuntarVariosPDFsNumSo and sent as one file named
        ' DeclMatricula.pdf.
        SendFile(JuntarVariosPDFsNumSo(Me, _ListaPDF), "DeclMatricula.pdf", GalmelioMais.Core.Shared.DownloadContentType.PDF)
        Me.Cursor = Cursors.Default


    End Sub


    Public ReadOnly Property PDF() As Byte() Implements IAmReportButton.PDF
        Get
            ' Always Nothing; this control delivers its output only through the download sent by
            ' MostrarPDFGerado.
            Return Nothing
        End Get
    End Property

    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        ' The send argument is not used; printing simulates a click, so it follows the same path,
        ' including the early exit in cmdReport_Click.
        cmdReport.PerformClick()
    End Sub


End Class
