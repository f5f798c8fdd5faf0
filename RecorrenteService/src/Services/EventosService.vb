' Builds date-ranged lists of DTOEvento timeline entries for a class: absences, behaviour records,
' teacher agenda slots and a teacher's notifications. DaEventos picks one private loader by event
' kind, or for any other kind concatenates all four lists and sorts the result. Each loader writes
' SQL text, runs it through UtilService.GetDataSet on the Recorrente connection, or the Ident
' connection for notifications, then turns every returned row into a readable description string.
' The absence and behaviour loaders fetch all student names in one batched call before their row
' loops. No state is kept between calls; each loader creates its own helper services.
Imports GalmelioDal.DALIDENT
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports RecorrenteService.DALDTOs
Imports TelsaTraDAL
Imports TelsaTraDAL.SubSonicHelper
Imports TelsaTraDAL.DAL

Namespace Services
 ''' <summary>
 ''' Stateless service; every public call builds its own queries and helpers, so one instance can be
 ''' reused across requests.
 ''' </summary>
 Public Class EventosService

#Region "Métodos Públicos"

  ''' <summary>
  ''' Entry point. A pkAluno or PkOfertaCurricular of zero means no student or offer filter in the
  ''' loaders (absences test "&lt;&gt; 0", behaviour and agenda test "&gt; 0"). pkProfessor is only
  ''' used for notifications; pkTurma drives the other three kinds.
  ''' </summary>
  Public Function DaEventos(IDEscola As Integer, pkTurma As Integer, pkProfessor As Integer, AnoLectivo As Integer,
                            tipo As UtilService.ClassesEventos, dataInicio As Date, dataTermo As Date,
                            pkAluno As Integer, PkOfertaCurricular As Integer, ConfigTotalFaltasPorAnoLectivo As Boolean) As List(Of DTOEvento)

    If tipo = UtilService.ClassesEventos.Falta Then

      Return DaListaFaltas(IDEscola, pkTurma, AnoLectivo, dataInicio, dataTermo, pkAluno, PkOfertaCurricular, ConfigTotalFaltasPorAnoLectivo)
    ElseIf tipo = UtilService.ClassesEventos.Comportamento Then

      Return DaListaComportamentos(pkTurma, dataInicio, dataTermo, pkAluno, PkOfertaCurricular)
    ElseIf tipo = UtilService.ClassesEventos.Agenda Then

      Return DaAgenda(pkTurma, dataInicio, dataTermo, PkOfertaCurricular)
    ElseIf tipo = UtilService.ClassesEventos.Notificacoes Then

      Return DaNotificacoes(dataInicio, dataTermo, pkProfessor)
    Else
      ' Any tipo other than the four named kinds returns every kind merged. Only this branch
      ' re-sorts; single-kind results keep each loader's own order (absences by date ascending,
      ' behaviour and agenda by date descending, notifications unordered).
      Dim listaEventos As New List(Of DTOEvento)

      listaEventos.AddRange(DaListaFaltas(IDEscola, pkTurma, AnoLectivo, dataInicio, dataTermo, pkAluno, PkOfertaCurricular, ConfigTotalFaltasPorAnoLectivo))
      listaEventos.AddRange(DaListaComportamentos(pkTurma, dataInicio, dataTermo, pkAluno, PkOfertaCurricular))
      listaEventos.AddRange(DaAgenda(pkTurma, dataInicio, dataTermo, PkOfertaCurricular))
      listaEventos.AddRange(DaNotificacoes(dataInicio, dataTermo, pkProfessor))
      ' The merged list is ordered by ComparadorDTOEventoDecrescenteDataTempo, replacing the
      ' per-loader SQL orders.
      listaEventos.Sort(New ComparadorDTOEventoDecrescenteDataTempo)
      Return listaEventos
    End If
  End Function

#End Region

#Region "Métodos Auxiliares"

  ''' <summary>
  ''' Runs three queries: the school year's time slots, every absence of the class (used for running
  ''' totals), and the filtered absence list that becomes the events. Each event shows the slot
  ''' hours, student, subject, absence letter and per-type totals for that student and subject.
  ''' </summary>
  Private Function DaListaFaltas(IDEscola As Integer, pkTurma As Integer, AnoLectivo As Integer, dataInicio As Date, dataTermo As Date, pkAluno As Integer,
                                 PkOfertaCurricular As Integer, ConfigTotalFaltasPorAnoLectivo As Boolean) As List(Of DTOEvento)

    Dim listaEventos As New List(Of DTOEvento)
    Dim report As New UtilService

    ' Time slots of the year whose AnoLectivo.Ano equals AnoLectivo; used later to map an
    ' absence's Tempo number to its start/end hours and slot key.
    Dim dsTemposLectivos As DataSet = DAL.DB.Select(AnoLectivoTempoLectivo.Columns.Pk_AnoLectivoTempoLectivo, AnoLectivoTempoLectivo.Columns.Tempo, AnoLectivoTempoLectivo.Columns.HoraInicio, AnoLectivoTempoLectivo.Columns.HoraTermo) _
                    .From(DAL.AnoLectivo.Schema).InnerJoin(AnoLectivoTempoLectivo.Fk_AnoLectivoColumn, DAL.AnoLectivo.Pk_AnoLectivoColumn) _
                    .Where(DAL.AnoLectivo.Columns.Ano).IsEqualTo(AnoLectivo) _
                    .OrderAsc(AnoLectivoTempoLectivo.Columns.Tempo).ExecuteDataSet

    ' No date, student or offer filter here, only the class. The counts appended to each
    ' description come from this set, so they cover everything recorded for the student in that
    ' subject, not just the requested range.
    Dim ds As DataSet = DAL.DB.Select(LinhaMatriculaFaltum.Columns.Pk_LinhaMatriculaFalta,
                                      LinhaMatricula.Columns.Pk_LinhaMatricula,
                                      Matricula.Columns.Fk_Aluno,
                                      LinhaMatriculaFaltum.Columns.DataFalta,
                                      TempoTipoFaltum.Columns.Tempo,
                                      TipoFaltum.Columns.TipoFalta,
                                      TipoFaltum.Columns.Letra,
                                      Disciplina.Columns.NomeExtenso,
                                      OfertaCurricular.Columns.NumMaxFaltInjustificadas,
                                      OfertaCurricular.Columns.NumMaximoFaltas,
                                      MatrizCurricular.Columns.Pk_MatrizCurricular) _
                    .From(LinhaMatriculaFaltum.Schema).InnerJoin(LinhaMatricula.Pk_LinhaMatriculaColumn, LinhaMatriculaFaltum.Fk_LinhaMatriculaColumn) _
                    .InnerJoin(TempoTipoFaltum.Fk_LinhaMatriculaFaltaColumn, LinhaMatriculaFaltum.Pk_LinhaMatriculaFaltaColumn) _
                    .InnerJoin(TipoFaltum.Pk_TipoFaltaColumn, TempoTipoFaltum.Fk_TipoFaltaColumn) _
                    .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
                    .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                    .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
                    .InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn) _
                    .InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn) _
                    .Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(pkTurma).ExecuteDataSet

    ' Same joins plus Fk_GrupoOpcaoDisciplinar, but built only to SQL text via BuildSqlStatement
    ' so the WHERE, GROUP BY and ORDER BY clauses can be appended as strings below.
    Dim flatSql As String = DAL.DB.Select(LinhaMatriculaFaltum.Columns.Pk_LinhaMatriculaFalta,
                                           LinhaMatricula.Columns.Pk_LinhaMatricula,
                                           Matricula.Columns.Fk_Aluno,
                                           LinhaMatriculaFaltum.Columns.DataFalta,
                                           TempoTipoFaltum.Columns.Tempo,
                                           TipoFaltum.Columns.TipoFalta,
                                           TipoFaltum.Columns.Letra,
                                           Disciplina.Columns.NomeExtenso,
                                           OfertaCurricular.Columns.NumMaxFaltInjustificadas,
                                           OfertaCurricular.Columns.NumMaximoFaltas,
                                           MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar,
                                           MatrizCurricular.Columns.Pk_MatrizCurricular) _
                    .From(LinhaMatriculaFaltum.Schema).InnerJoin(LinhaMatricula.Pk_LinhaMatriculaColumn, LinhaMatriculaFaltum.Fk_LinhaMatriculaColumn) _
                    .InnerJoin(TempoTipoFaltum.Fk_LinhaMatriculaFaltaColumn, LinhaMatriculaFaltum.Pk_LinhaMatriculaFaltaColumn) _
                    .InnerJoin(TipoFaltum.Pk_TipoFaltaColumn, TempoTipoFaltum.Fk_TipoFaltaColumn) _
                    .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
                    .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                    .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
                    .InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn) _
                    .InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn).BuildSqlStatement

    ' Bounds are formatted without time and converted with SQL Server style 105 (dd-mm-yyyy), so
    ' the range runs from midnight of dataInicio to midnight of dataTermo.
    flatSql &= "WHERE (" & OfertaCurricular.Columns.Fk_Turma & " = " & pkTurma & ") " &
               "AND (" & LinhaMatriculaFaltum.Columns.DataFalta & " BETWEEN CONVERT(DATETIME,'" & dataInicio.ToString("dd-MM-yyyy") & "',105) AND CONVERT(DATETIME,'" & dataTermo.ToString("dd-MM-yyyy") & "',105)) "

    ' Zero means every student of the class.
    If (pkAluno <> 0) Then
      flatSql &= "AND (" & Matricula.Columns.Fk_Aluno & " = " & pkAluno & ") "
    End If

    If (PkOfertaCurricular <> 0) Then
      flatSql &= "AND (" & OfertaCurricular.Columns.Pk_OfertaCurricular & " = " & PkOfertaCurricular & ") "
    End If

    ' Grouping by every selected column collapses rows identical in all of them, acting like
    ' DISTINCT over duplicate join rows.
    flatSql &= "GROUP BY " & LinhaMatriculaFaltum.Columns.Pk_LinhaMatriculaFalta & ", " & LinhaMatricula.Columns.Pk_LinhaMatricula & ", " _
    & Matricula.Columns.Fk_Aluno & ", " & LinhaMatriculaFaltum.Columns.DataFalta & ", " & TempoTipoFaltum.Columns.Tempo & ", " & TipoFaltum.Columns.TipoFalta & ", " & TipoFaltum.Columns.Letra & ", " _
    & Disciplina.Columns.NomeExtenso & ", " & OfertaCurricular.Columns.NumMaxFaltInjustificadas & ", " & OfertaCurricular.Columns.NumMaximoFaltas & ", " _
    & MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar & "," & MatrizCurricular.Columns.Pk_MatrizCurricular & " "

    flatSql &= "ORDER BY " & LinhaMatriculaFaltum.Columns.DataFalta & " "

    ' Executed on the Recorrente connection; only the first table of the result is read.
    Dim dsFalta As DataSet = report.GetDataSet(ConnString.SubsonicProviderHelpers.Recorrente, flatSql)

    ' One lookup for all distinct student ids; the loop below indexes this dictionary directly, so
    ' an id with no entry throws KeyNotFoundException.
    Dim identAlunosDict = UtilService.DaIdentAlunos(dsFalta.Tables(0).Distinct(Of Integer)("Fk_Aluno"))

    For Each dr As DataRow In dsFalta.Tables(0).Rows

      Dim horaInicio As String = ""
      Dim horaFim As String = ""
      Dim pkAnoLectivoTempoLectivo As Integer = 0
      Dim acronimoDisciplina As String = dr.Try(Of String)("NomeExtenso", "")
      ' DataTable.Select on the slot table by Tempo. If several slots match, the loop keeps the
      ' values of the last one; if none match, the hours stay empty and the slot key stays 0.
      Dim result() As DataRow = dsTemposLectivos.Tables(0).Select("Tempo = " & CInt(dr("Tempo")) & "")

      For i = 0 To result.Length - 1

        If result(i)("HoraInicio") IsNot DBNull.Value Then
          horaInicio = CStr(result(i)("HoraInicio"))
        End If

        If result(i)("HoraTermo") IsNot DBNull.Value Then
          horaFim = CStr(result(i)("HoraTermo"))
        End If

        If result(i)("Pk_AnoLectivoTempoLectivo") IsNot DBNull.Value Then
          pkAnoLectivoTempoLectivo = CInt(result(i)("Pk_AnoLectivoTempoLectivo"))
        End If
      Next

      ' Name resolved from the batched dictionary instead of one query per row.
      Dim nomeAluno As String = identAlunosDict(CInt(dr("Fk_Aluno"))).Nome

      ' Produces "start / end - <Falta description> - student - subject (letter)"; the totals
      ' suffix is appended further down.
      Dim descricaoFalta As String = horaInicio & " / " & horaFim & " - " & UtilService.ClassesEventos.Falta.GetDescription() & " - " & nomeAluno & " - " & acronimoDisciplina & " (" & dr.Try(Of String)("Letra", "") & ")"

      ' Totals come from the unfiltered class set for the same student and curricular matrix.
      ' DataTable column names are case-insensitive by default, so "PK_MatrizCurricular" finds
      ' Pk_MatrizCurricular.
      Dim resultFlat() As DataRow = ds.Tables(0).Select("Fk_Aluno = " & CInt(dr("Fk_Aluno")) & " AND PK_MatrizCurricular = " & CInt(dr("PK_MatrizCurricular")))
      ' Each TipoFalta code 1 to 4 is counted separately. Example: rows with codes 1, 1, 2, 4 and
      ' NumMaximoFaltas 10 give " (2I - 1J - 1M - 0D - 10MX)", since code 4 is printed as J, code
      ' 2 as M and code 3 as D.
      Dim resulINJ = resultFlat.Where(Function(x) CInt(x("TipoFalta")) = 1)
      Dim vezesINJUTIFICADAS As Integer = resulINJ.Count
      Dim resulATR = resultFlat.Where(Function(x) CInt(x("TipoFalta")) = 4)
      Dim vezesINJUTIFICADAS_ATR As Integer = resulATR.Count
      Dim resulJUS = resultFlat.Where(Function(x) CInt(x("TipoFalta")) = 2)
      Dim vezesJUSTIFICADAS As Integer = resulJUS.Count
      Dim resulMJJUS = resultFlat.Where(Function(x) CInt(x("TipoFalta")) = 3)
      Dim vezesMJJUSTIFICADAS As Integer = resulMJJUS.Count

      descricaoFalta &= " (" & vezesINJUTIFICADAS & "I - " & vezesINJUTIFICADAS_ATR & "J - " & vezesJUSTIFICADAS & "M - " & vezesMJJUSTIFICADAS & "D - " & dr.Try(Of String)("NumMaximoFaltas", "") & "MX)"

      ' The date is parsed from its string form by UtilService.CDateMinha; the matched slot key
      ' travels with the event, and the detail text is empty.
      listaEventos.Add(New DTOEvento(UtilService.CDateMinha(dr.Try(Of String)("DataFalta", "")), pkAnoLectivoTempoLectivo, descricaoFalta,
                                     UtilService.ClassesEventos.Falta, ""))

    Next

    Return listaEventos
  End Function

  ''' <summary>
  ''' Behaviour records of the class within the range, with optional student and subject filters.
  ''' Columns are aliased so rows are read by short names; the constant TempoLectivo column is not
  ''' read by the loop.
  ''' </summary>
  Private Function DaListaComportamentos(pkTurma As Integer, dataInicio As Date, dataTermo As Date, pkAluno As Integer, PkOfertaCurricular As Integer) As List(Of DTOEvento)
    Dim listaEventos As New List(Of DTOEvento)
    Dim report As New UtilService
    Dim serviceCurso As New CursoService

    ' Unlike the absence query, both bounds keep their time of day and use the invariant culture,
    ' so the exact start and end timestamps apply.
    Dim strSQL As String = "SELECT " &
                            Matricula.Columns.Fk_Aluno & " AS Fk_Aluno, " &
                            MatriculaComportamentoAluno.Columns.Comportamento & " AS Comportamento, " &
                            Disciplina.Columns.NomeExtenso & " AS NomeExtenso, " &
                            MatriculaComportamentoAluno.Columns.Grau & " AS Grau, " &
                            MatriculaComportamentoAluno.Columns.Data & " AS Data, " &
                            "''" & " AS TempoLectivo " &
                            "FROM " & Tables.MatriculaComportamentoAluno &
                            " INNER JOIN " & Tables.Matricula &
                            " ON " & MatriculaComportamentoAluno.Columns.Fk_Matricula & " = " & Matricula.Columns.Pk_Matricula &
                            " INNER JOIN " & Tables.Disciplina &
                            " ON " & MatriculaComportamentoAluno.Columns.Fk_Disciplina & " = " & Disciplina.Columns.Pk_Disciplina &
                            " WHERE " & MatriculaComportamentoAluno.Columns.Data &
                            " BETWEEN CONVERT(DATETIME, '" & dataInicio.ToString("dd-MM-yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "', 105) AND CONVERT(DATETIME, '" & dataTermo.ToString("dd-MM-yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "', 105)" &
                            " AND " & MatriculaComportamentoAluno.Columns.Fk_Turma & " = " & pkTurma

    If pkAluno > 0 Then
      strSQL &= " AND " & Matricula.Columns.Fk_Aluno & " = " & pkAluno
    End If

    ' The offer is turned into its discipline id, so the filter matches any behaviour record for
    ' that discipline in the class.
    If PkOfertaCurricular > 0 Then
      strSQL &= " AND " & Disciplina.Columns.Pk_Disciplina & " = " & serviceCurso.DaIDDisciplinaPelaOfertaCurricular(PkOfertaCurricular)
    End If

    ' Newest first; the event list keeps this order unless DaEventos merges and re-sorts.
    strSQL &= " ORDER BY " & MatriculaComportamentoAluno.Columns.Data & " DESC"

    Dim ds As DataSet = report.GetDataSet(ConnString.SubsonicProviderHelpers.Recorrente, strSQL)

    Dim identAlunosDict = UtilService.DaIdentAlunos(ds.Tables(0).Distinct(Of Integer)("Fk_Aluno"))

    For Each dr As DataRow In ds.Tables(0).Rows
      Dim nomeAluno As String = identAlunosDict(CInt(dr("Fk_Aluno"))).Nome

      Dim horaInicio As String = ""
      ' Splits the culture-formatted date string on spaces. With exactly two parts, the first five
      ' characters of the time form the prefix; for example a time part "10:45:00" gives "10:45 -
      ' ". Any other part count leaves no prefix.
      Dim temp() As String = Split(CStr(dr("Data")), " ")

      If temp.Length = 2 Then
        horaInicio = Mid(temp(1), 1, 5) & " - "
      End If

      Dim descricao As String = horaInicio & UtilService.ClassesEventos.Comportamento.GetDescription() & " - " & nomeAluno &
        " - " & "Grau " & CStr(dr("Grau")) & " - " & CStr(dr("NomeExtenso"))

      ' Behaviour events carry slot key 0 and the Comportamento text as the event detail.
      listaEventos.Add(New DTOEvento(UtilService.CDateMinha(CStr(dr("Data"))), 0, descricao, UtilService.ClassesEventos.Comportamento, CStr(dr("Comportamento"))))
    Next

    Return listaEventos
  End Function

  ''' <summary>
  ''' Teacher agenda entries for the class within the range, optionally limited to the discipline of
  ''' an offer. There is no student filter, and DISTINCT drops repeated rows from the discipline
  ''' join.
  ''' </summary>
  Private Function DaAgenda(pkTurma As Integer, dataInicio As Date, dataTermo As Date, ByVal PkOfertaCurricular As Integer) As List(Of DTOEvento)
    Dim listaEventos As New List(Of DTOEvento)
    Dim report As New UtilService
    Dim serviceCurso As New CursoService

    Dim strSQL As String = "SELECT DISTINCT " &
                            ProfessorAgenda.Columns.Fk_Professor & " AS Fk_Professor, '' AS Descricao, " &
                            Disciplina.Columns.NomeExtenso & " AS NomeExtenso, " &
                            ProfessorAgenda.Columns.Fk_AnoLectivoTempoLectivo & " AS Fk_TempoLectivo, " &
                             ProfessorAgenda.Columns.Data & " AS Data, " &
                             ProfessorAgenda.Columns.HoraInicio & " AS HoraInicio, " &
                             ProfessorAgenda.Columns.HoraTermo & " AS HoraTermo " &
                            "FROM " & TelsaTraDAL.DAL.Tables.ProfessorAgenda &
                            " INNER JOIN " & TelsaTraDAL.DAL.Tables.Disciplina &
                            " ON " & ProfessorAgenda.Columns.Fk_Disciplina & " = " & Disciplina.Columns.Pk_Disciplina &
                            " WHERE " & ProfessorAgenda.Columns.Data &
                            " BETWEEN CONVERT(DATETIME, '" & dataInicio.ToString("dd-MM-yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "', 105) AND CONVERT(DATETIME, '" & dataTermo.ToString("dd-MM-yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "', 105)" &
                            " AND " & ProfessorAgenda.Columns.Fk_Turma & " = " & pkTurma

    If PkOfertaCurricular > 0 Then
      strSQL &= " AND " & Disciplina.Columns.Pk_Disciplina & " = " & serviceCurso.DaIDDisciplinaPelaOfertaCurricular(PkOfertaCurricular)
    End If

    ' Newest date first, and within a date the higher time slot key first.
    strSQL &= " ORDER BY " & ProfessorAgenda.Columns.Data & " DESC, " &
                            ProfessorAgenda.Columns.Fk_AnoLectivoTempoLectivo & " DESC"
    Dim ds As DataSet = report.GetDataSet(ConnString.SubsonicProviderHelpers.Recorrente, strSQL)

    For Each dr As DataRow In ds.Tables(0).Rows
      ' Hours come straight from the agenda row, not from the slot table used for absences.
      Dim descricao As String = CStr(dr("HoraInicio")) & " / " & CStr(dr("HoraTermo")) &
        " - " & UtilService.ClassesEventos.Agenda.GetDescription() & " - " & CStr(dr("NomeExtenso"))
      ' Converted with CDate directly rather than UtilService.CDateMinha.
      listaEventos.Add(New DTOEvento(CDate(dr("Data")), 0, descricao, UtilService.ClassesEventos.Agenda, ""))
    Next

    Return listaEventos
  End Function

  ''' <summary>
  ''' Notifications sent to idProfessor within the date range, from the Ident connection. The class,
  ''' student and offer filters don't apply here, and rows flagged Apagado or ApagadoDestinatario
  ''' are left out.
  ''' </summary>
  Private Function DaNotificacoes(dataInicio As Date, dataTermo As Date, idProfessor As Integer) As List(Of DTOEvento)
    Dim lista As New List(Of DTOEvento)

    Dim sql As String = "SELECT *"
    sql &= " FROM P_NotificacaoProfessor "

    sql &= " WHERE " & NotificacaoProfessor.Columns.Fk_ProfessorDestinatarioProfissional & " = " & idProfessor
    ' .Date drops both times, so the bounds are midnight of each day, as with absences.
    sql &= " AND " & NotificacaoProfessor.Columns.Data & " BETWEEN CONVERT(DATETIME, '" & dataInicio.Date.ToString("dd-MM-yyyy", Globalization.CultureInfo.InvariantCulture) & "', 105)"
    sql &= " AND CONVERT(DATETIME, '" & dataTermo.Date.ToString("dd-MM-yyyy", Globalization.CultureInfo.InvariantCulture) & "', 105) "
    sql &= " AND " & NotificacaoProfessor.Columns.Apagado & " = 0 "
    sql &= " AND " & NotificacaoProfessor.Columns.ApagadoDestinatario & " = 0 "

    Dim ds As DataTable = (New UtilService()).GetDataSet(ConnString.SubsonicProviderHelpers.Ident, sql).Tables(0)
    For Each dr As DataRow In ds.Rows
      Dim idProfResponsavel As Integer = CInt(dr(NotificacaoProfessor.Columns.Fk_ProfessorProfissional))
      Dim idProfAluno As Integer = CInt(dr(NotificacaoProfessor.Columns.Fk_ProfessorAlunos))
      Dim assunto As String = CStr(dr(NotificacaoProfessor.Columns.Assunto))
      Dim notificacao As String = CStr(dr(NotificacaoProfessor.Columns.Notificacao))
      Dim nome As String = ""

      ' The sender name comes from the Professor entity when Fk_ProfessorProfissional is set.
      ' Otherwise P_Professor is queried by Fk_ProfessorAlunos, and the name stays empty if that
      ' finds no row.
      If idProfResponsavel <> 0 Then
        nome = New Professor(idProfResponsavel).Nome
      Else
        ' Reuses the sql variable; the outer query has already run, so this doesn't affect the
        ' loop. This issues one extra query per such row.
        sql = "SELECT Nome FROM P_Professor Nome WHERE PK_Professor = " & idProfAluno
        Dim ds1 As DataTable = (New UtilService()).GetDataSet(ConnString.SubsonicProviderHelpers.Ident, sql).Tables(0)
        If ds1.Rows.Count <> 0 Then
          nome = CStr(ds1.Rows(0).Item("Nome"))
        End If
      End If

      ' The description is "Notificação - sender - subject"; the notification body goes in the
      ' detail field and the slot key is 0.
      lista.Add(New DTOEvento(CDate(dr(NotificacaoProfessor.Columns.Data)),
                              0, "Notificação - " & nome & " - " & assunto,
                              UtilService.ClassesEventos.Notificacoes, notificacao))
    Next
    Return lista
  End Function

#End Region

 End Class
End Namespace
