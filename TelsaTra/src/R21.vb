' Produces a PDF information sheet for one selected student or for every student of the selected
' class, then sends the merged result for download. The button click checks that the six term
' boundaries of the school year are set, takes the range from the first term start to the third
' term end, and opens a chooser whose PodeImprimir event calls RecebeConfig. RecebeConfig copies
' class, student and school values into fields and starts an asynchronous task. ImprimirFicha
' renders one PDF stream per student into ListaPDF through GeraRelatorio. DownloadFile then
' reports an error, reports empty output, or merges and sends the streams.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Auxilio
Imports GalmelioMais.Core.Diagnostics
Imports GalmelioMais.Core.Web.Extensions
Imports TelsaTraDAL.DAL
Imports GalmelioDal.DALIDENT
Imports GalmelioDal.DALMISI
Imports RecorrenteService
Imports RecorrenteService.Services
Imports System.IO

Public Class R21
  Inherits GalmelioMais.Core.Web.UserControlBase
  Implements IAmReportButton

  ''' <summary>
  ''' These fields are filled by RecebeConfig before the task starts and are read by ImprimirFicha
  ''' and GeraRelatorio, so the task takes these values from the fields rather than from
  ''' ReportingHelper or UserHelper.
  ''' </summary>
  Private _IDTurma As Integer
  Private _FKAluno As Integer
  Private _AnoLectivoPeriodoActivo As String
  Private _EscolaNomeEscolaImpressao As String
  Private _AnoLectivoTexto As String
  Private _AnoLectivo As Integer
  ''' <summary>
  ''' Empty means success. ImprimirFicha resets it at the start and sets it to the message plus
  ''' stack trace on failure, and DownloadFile checks it before anything else.
  ''' </summary>
  Private _ErroBarraProgresso As String
  Private _todosAlunos As Boolean
  ''' <summary>
  ''' Holds one exported PDF stream per student in processing order. It is cleared before each run
  ''' and merged by DownloadFile.
  ''' </summary>
  Private ListaPDF As New List(Of Stream)

  ' PDF do relatório gerado
  Private _pdf As Byte()
  ''' <summary>
  ''' The report date range runs from the start of the first term to the end of the third term, and
  ''' is set again on each click.
  ''' </summary>
  Private DataInicio As Date
  Private DataFim As Date
  ''' <summary>
  ''' Handles the Click event of the btRpt control.
  ''' </summary>
  ''' <param name="sender">The source of the event.</param>
  ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
  Private Sub btRpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRpt.Click

    ' All six boundaries are required, though only the first start and the third end feed the
    ' range below. If any of them equals Nothing, the user is warned and no chooser opens.
    If (UserHelper.AnoLectivoInicio1Periodo = Nothing OrElse
      UserHelper.AnoLectivoFim1Periodo = Nothing OrElse
      UserHelper.AnoLectivoInicio2Periodo = Nothing OrElse
      UserHelper.AnoLectivoFim2Periodo = Nothing OrElse
      UserHelper.AnoLectivoInicio3Periodo = Nothing OrElse
      UserHelper.AnoLectivoFim3Periodo = Nothing) Then

      MyMsg.W("Não foi definido o Inicio/Termo dos Períodos para o Ano Lectivo Actual")
      Exit Sub
    End If

    DataInicio = UserHelper.AnoLectivoInicio1Periodo
    DataFim = UserHelper.AnoLectivoFim3Periodo

    Dim frm As New EscolherAluno_Todos_Seleccionado
    ' The chooser raises PodeImprimir with a flag meaning all students, and RecebeConfig continues
    ' the flow from there.
    AddHandler frm.PodeImprimir, AddressOf RecebeConfig
    frm.ShowDialog()
  End Sub

  Private Sub RecebeConfig(TodosAlunos As Boolean)

    _todosAlunos = TodosAlunos

    ' For a single student a selected student id is needed. Zero counts as none chosen, so no task
    ' is started.
    If Not _todosAlunos AndAlso ReportingHelper.Reporting_FK_Aluno = 0 Then
      MyMsg.W("Tem que selecionar um aluno.")
      Exit Sub
    End If

    Me._IDTurma = ReportingHelper.Reporting_FK_Turma
    Me._FKAluno = ReportingHelper.Reporting_FK_Aluno

    Me._AnoLectivoPeriodoActivo = UserHelper.AnoLectivoPeriodoActivoTexto
    Me._EscolaNomeEscolaImpressao = UserHelper.EscolaNomeEscolaImpressao

    Me._AnoLectivo = UserHelper.AnoLectivoInteiro
    Me._AnoLectivoTexto = UserHelper.AnoLectivoTexto

    ' Clearing first keeps streams from an earlier run out of this merge.
    ListaPDF.Clear()
    ' ImprimirFicha runs as the task and DownloadFile is passed as the following step;
    ' DownloadFile reads the list and the error field that the task fills.
    Me.StartAsyncTask(
        AddressOf ImprimirFicha,
        AddressOf DownloadFile,
        300, "", Nothing)
  End Sub

  Private Sub ImprimirFicha()
    _ErroBarraProgresso = ""
    Try

      'Efectua o report para cada um dos Alunos selecionados
      If _todosAlunos Then
        ' Students come from TurmaService for _IDTurma. Each one gets its own report, appended to
        ' ListaPDF in this order.
        For Each Aluno As RecorrenteService.DALDTOs.DTOListaAlunosDirectorTurma In (New TurmaService).DaListaAlunosTurma(_IDTurma)
          GeraRelatorio(Aluno.FK_Aluno, _AnoLectivo, _IDTurma, DataInicio, DataFim)
        Next
      Else
        GeraRelatorio(_FKAluno, _AnoLectivo, _IDTurma, DataInicio, DataFim)
      End If

    Catch ex As Exception
      ' Any failure ends the loop, so students after the failing one get no report. Streams
      ' already collected stay in ListaPDF, but DownloadFile shows the error instead.
      _ErroBarraProgresso = ex.Message.ToString & vbNewLine & vbNewLine & ex.StackTrace.ToString
    Finally
      ' This runs on success and on failure alike, so the task is marked finished in both cases.
      Me.SetAsyncTaskAsFinished()
    End Try
  End Sub

  Private Sub GeraRelatorio(idAluno As Integer, anoLectivo As Integer, idTurma As Integer, inicio As Date, fim As Date)

    Dim stream As System.IO.Stream = Nothing

    Me.Cursor = Cursors.WaitCursor
    Try

    ' obter os dados 
    Dim impService As New ImpressoesServicesNew
    Dim dataTable As DataTable = impService.FichaInformacao(idAluno, anoLectivo, inicio, fim, idTurma)

    ' obter turma
    Dim dw = DB.Select(Turma.Columns.Fk_Ano, Turma.Columns.Designacao, Turma.Columns.Fk_ProfessorDirectorTurma, Matricula.Columns.EncarregadoEducacao) _
      .From(Matricula.Schema) _
      .InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
      .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
      .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
      .InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
      .Where(Turma.Columns.Pk_Turma).IsEqualTo(idTurma) _
      .And(Matricula.Columns.Fk_Aluno).IsEqualTo(idAluno) _
      .ExecuteDataSet().Tables(0)

    ' The query above joins Matricula through LinhaMatricula, OfertaTurno and OfertaCurricular to
    ' Turma and returns Fk_Ano, Designacao, Fk_ProfessorDirectorTurma and EncarregadoEducacao for
    ' this class and student. Only the first row is read below; an empty result makes Rows(0)
    ' throw, and ImprimirFicha catches that.
    GalmelioMais.Core.Extensions.Data.DataTables.UnNullify(dw)

    Dim idEE As Integer = dw.Rows(0).Item(Matricula.Columns.EncarregadoEducacao)
    Dim idAno As Integer = dw.Rows(0).Item(Turma.Columns.Fk_Ano)
    Dim designacaoT As String = dw.Rows(0).Item(Turma.Columns.Designacao)
    Dim idDirectora As Integer = dw.Rows(0).Item(Turma.Columns.Fk_ProfessorDirectorTurma)

    Dim eee As New EncarregadoEducacao(idEE)
    Dim dire As New Professor(idDirectora)
    Dim postal As New T_Codigos_Postai(eee.Fk_CodigoPostal)
    ' Example: Codigo 1000, CP3 001 and Localidade Lisboa give "1000-001 Lisboa".
    Dim cp = postal.Codigo & "-" & postal.CP3 & " " & postal.Localidade

    ' C R I A R   O   R E P O R T E  
    Using relatorio As New Reports.R21_FichaInformacao

      ' Subreports are addressed by position, so indexes 0 and 1 depend on the subreport order in
      ' the report definition.
      relatorio.Subreports(0).SetFormula("NomeEscola", Me._EscolaNomeEscolaImpressao)


      relatorio.Database.Tables(0).SetDataSource(dataTable)


      relatorio.SetFormula("AnoLectivoCorrente", Me._AnoLectivoTexto)
      relatorio.SetFormula("CódigoPostal", cp)
      relatorio.SetFormula("DirectoraTurma", dire.NomeReduzido)
      relatorio.SetFormula("EncEducacao", eee.Nome)
      relatorio.SetFormula("Morada", eee.Residencia)
      relatorio.SetFormula("Periodo", Me._AnoLectivoPeriodoActivo)
      relatorio.SetFormula("Turma", designacaoT)

      relatorio.Subreports(1).SetFormula("NomeMod", btRpt.Text)
      ' The exported stream is kept after the report is disposed and is added to ListaPDF once the
      ' Using block ends.
      stream = relatorio.ExportToStream(ExportFormatType.PortableDocFormat)
    End Using

    ListaPDF.Add(stream)
    Finally
      ' Restores the cursor even when building the report throws.
      Me.Cursor = Cursors.Default
    End Try
  End Sub

  Private Sub DownloadFile()
    ' An error from the task takes precedence over any streams already collected.
    If Trim(_ErroBarraProgresso) <> "" Then
      MyMsg.ProgressErrors(_ErroBarraProgresso)
      Exit Sub
    End If
    If (ListaPDF.Count = 0) Then
      MyMsg.W("Não existem dados para imprimir.")
    Else
      ' The streams are merged in list order into one file named FichaInformacao.pdf.
      Me.SendFile(Utils.JuntarVariosPDFsNumSo(Me, ListaPDF), "FichaInformacao.pdf", GalmelioMais.Core.Shared.DownloadContentType.Pdf)
    End If
  End Sub


  ''' <summary>
  ''' The long report name is the button's tooltip, while the short name below is the button's Name.
  ''' </summary>
  Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
    Get
      Return ToolTip1.GetToolTip(btRpt)
    End Get
  End Property
  Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
    Get
      Return btRpt.Name
    End Get
  End Property
  Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
    Get
      Return _pdf
    End Get
  End Property
  ''' <summary>
  ''' The send flag is not used. Printing replays the button click, so the same period check and
  ''' chooser dialog run.
  ''' </summary>
  Public Sub Print(send As Boolean) Implements IAmReportButton.Print
    btRpt.PerformClick()
  End Sub
End Class
