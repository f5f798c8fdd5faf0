Imports GalmelioMais.Core
Imports RecorrenteService.DALDTOs
Imports TelsaTraDAL.DAL

Namespace Services
''' <summary>
''' Absences (LinhaMatriculaFalta: one row per enrolment line and day; TempoTipoFalta: one row per
''' lesson period with its type) and the absence limits of each class offering. Types: 1 unjustified
''' (I), 2 material (M), 3 disciplinary (D), 4 justified (J).
''' </summary>
Public Class FaltasService

    ''' <summary>
    ''' Read again on every call; each query and command in this class runs against this Recorrente
    ''' connection.
    ''' </summary>
    Private Shared Function Cnn() As String
        Return TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente
    End Function

    ' Enrolment line -> offering -> matrix -> discipline.
    Private Const JoinDisciplina As String = " JOIN " & Tables.OfertaTurno & " ot ON ot.Pk_OfertaTurno = lm.Fk_OfertaTurno" &
        " JOIN " & Tables.OfertaCurricular & " oc ON oc.Pk_OfertaCurricular = ot.Fk_OfertaCurricular" &
        " JOIN " & Tables.MatrizCurricular & " mc ON mc.Pk_MatrizCurricular = oc.Fk_MatrizCurricular" &
        " JOIN " & Tables.Disciplina & " d ON d.Pk_Disciplina = mc.Fk_Disciplina "

    ''' <summary>
    ''' ListaDiscriminada reads these columns by position (0 to 6), so a new column must go after
    ''' Letra or the mapping shifts. The text ends with JoinDisciplina and its trailing space, so
    ''' callers append a clause that starts with WHERE.
    ''' </summary>
    Private Const SelectFaltas As String = "SELECT lmf.Pk_LinhaMatriculaFalta, ttf.Fk_TipoFalta, lmf.DataFalta, ttf.Tempo, d.NomeExtenso, d.Pk_Disciplina, tf.Letra" &
        " FROM " & Tables.LinhaMatriculaFaltum & " lmf JOIN " & Tables.TempoTipoFaltum & " ttf ON ttf.Fk_LinhaMatriculaFalta = lmf.Pk_LinhaMatriculaFalta" &
        " JOIN " & Tables.TipoFaltum & " tf ON tf.Pk_TipoFalta = ttf.Fk_TipoFalta" &
        " JOIN " & Tables.LinhaMatricula & " lm ON lm.Pk_LinhaMatricula = lmf.Fk_LinhaMatricula" & JoinDisciplina

    ''' <summary>
    ''' Changes the type of the period row that matches the day row and period number. When nothing
    ''' matches, no row is updated and none is inserted.
    ''' </summary>
    Public Sub ActualizaFaltaAluno(ByVal PK_LinhaMatriculaFalta As Integer, ByVal Tempo As Integer, ByVal FK_TipoFalta As Integer)
        SQL.X(Cnn, "UPDATE " & Tables.TempoTipoFaltum & " SET Fk_TipoFalta = @t WHERE Fk_LinhaMatriculaFalta = @pk AND Tempo = @tempo",
              SQL.Parameter("@t", FK_TipoFalta), SQL.Parameter("@pk", PK_LinhaMatriculaFalta), SQL.Parameter("@tempo", Tempo))
    End Sub

    ''' <summary>Deletes the absence of one period (keeping a history record); the day row goes when it has no periods left.</summary>
    Public Sub ApagaFaltaAluno(ByVal PK_LinhaMatriculaFalta As Integer, ByVal FK_TipoFalta As Integer, ByVal Tempo As Integer, ByVal NomeUtilizador As String, ByVal TipoPrograma As String)
        ' The matching period ids are read first so each one can get its history copy before its
        ' row is removed.
        Dim dt = SQL.Q(Cnn, "SELECT Pk_TempoTipoFalta FROM " & Tables.TempoTipoFaltum & " WHERE Fk_LinhaMatriculaFalta = @pk AND Tempo = @tempo AND Fk_TipoFalta = @t",
                       SQL.Parameter("@pk", PK_LinhaMatriculaFalta), SQL.Parameter("@tempo", Tempo), SQL.Parameter("@t", FK_TipoFalta))
        For Each r As DataRow In dt.Rows
            ' This must stay before the DELETE: the history INSERT reads the period row through a
            ' join, so once the row is gone it would copy nothing.
            GravaRegistoApagouFaltaAluno(PK_LinhaMatriculaFalta, CInt(r(0)), NomeUtilizador, TipoPrograma)
            SQL.X(Cnn, "DELETE FROM " & Tables.TempoTipoFaltum & " WHERE Pk_TempoTipoFalta = @id", SQL.Parameter("@id", CInt(r(0))))
        Next
        ' The day row is removed only when no period row of any type still points to it. When
        ' other periods of that day remain, the day row stays.
        SQL.X(Cnn, "DELETE FROM " & Tables.LinhaMatriculaFaltum & " WHERE Pk_LinhaMatriculaFalta = @pk AND NOT EXISTS (SELECT 1 FROM " & Tables.TempoTipoFaltum & " WHERE Fk_LinhaMatriculaFalta = @pk)",
              SQL.Parameter("@pk", PK_LinhaMatriculaFalta))
    End Sub

    ''' <summary>Keeps a copy of a period's absence that is about to be deleted (table FaltaApagada).</summary>
    Public Sub GravaRegistoApagouFaltaAluno(ByVal PK_LinhaMatriculaFalta As Integer, ByVal PK_TempoTipoFalta As Integer, ByVal NomeUtilizador As String, ByVal TipoPrograma As String)
        ' INSERT ... SELECT writes one row when both the day row and the period row exist, and
        ' nothing otherwise. DataRegisto takes the server's local time at the moment of the call.
        SQL.X(Cnn, "INSERT INTO FaltaApagada (Fk_LinhaMatricula, DataFalta, Tempo, Fk_TipoFalta, Utilizador, TipoPrograma, DataRegisto) " &
                   "SELECT lmf.Fk_LinhaMatricula, lmf.DataFalta, ttf.Tempo, ttf.Fk_TipoFalta, @u, @p, @d FROM " & Tables.LinhaMatriculaFaltum & " lmf " &
                   "JOIN " & Tables.TempoTipoFaltum & " ttf ON ttf.Fk_LinhaMatriculaFalta = lmf.Pk_LinhaMatriculaFalta WHERE lmf.Pk_LinhaMatriculaFalta = @pk AND ttf.Pk_TempoTipoFalta = @tt",
              SQL.Parameter("@u", NomeUtilizador), SQL.Parameter("@p", TipoPrograma), SQL.Parameter("@d", Now),
              SQL.Parameter("@pk", PK_LinhaMatriculaFalta), SQL.Parameter("@tt", PK_TempoTipoFalta))
    End Sub

    ''' <summary>The disciplines of an enrolment (Pk_LinhaMatricula, NomeExtenso) for marking absences.</summary>
    Public Function DaDtDisciplinasParaMarcacaoDeFaltas(ByVal IDMatricula As Integer) As DataTable
        ' Relies on the trailing space at the end of JoinDisciplina before WHERE. Gives one row
        ' per enrolment line, sorted by discipline name.
        Return SQL.Q(Cnn, "SELECT lm.Pk_LinhaMatricula, d.NomeExtenso FROM " & Tables.LinhaMatricula & " lm" & JoinDisciplina & "WHERE lm.Fk_Matricula = @m ORDER BY d.NomeExtenso",
                     SQL.Parameter("@m", IDMatricula))
    End Function

    ''' <summary>
    ''' Coluna is spliced into the SELECT as oc.Coluna, so it must name a column of the offering
    ''' table; the two callers below pass fixed names.
    ''' </summary>
    Private Function DaLimite(ByVal IDLinhaMatricula As Integer, ByVal Coluna As String) As Integer
        Dim dt = SQL.Q(Cnn, "SELECT oc." & Coluna & " FROM " & Tables.LinhaMatricula & " lm" & JoinDisciplina & "WHERE lm.Pk_LinhaMatricula = @id", SQL.Parameter("@id", IDLinhaMatricula))
        ' A missing line or a NULL limit gives 0, the same value
        ' DaListaAlunosAtingiramLimiteFaltas treats as no limit set.
        Return If(dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(0)), 0, CInt(dt.Rows(0)(0)))
    End Function

    Public Function DaNumMaximoFaltasDisciplina(ByVal IDLinhaMatricula As Integer) As Integer
        Return DaLimite(IDLinhaMatricula, "NumMaximoFaltas")
    End Function

    Public Function DaNumMaximoFaltasInjustificadasDisciplina(ByVal IDLinhaMatricula As Integer) As Integer
        Return DaLimite(IDLinhaMatricula, "NumMaxFaltInjustificadas")
    End Function

    ''' <summary>Stores both limits on the class offering of the enrolment line.</summary>
    Public Sub GravaNumeroMaximoFaltasDisciplina(ByVal IDLinhaMatricula As Integer, ByVal MaximoFaltas As Integer, ByVal MaximoInjustificadas As Integer)
        ' The subquery finds the offering of the enrolment line. An unknown line gives NULL, so no
        ' row is updated. The limits live on the offering, so they apply to every enrolment line
        ' of it.
        SQL.X(Cnn, "UPDATE " & Tables.OfertaCurricular & " SET NumMaximoFaltas = @mx, NumMaxFaltInjustificadas = @mi WHERE Pk_OfertaCurricular = " &
                   "(SELECT ot.Fk_OfertaCurricular FROM " & Tables.LinhaMatricula & " lm JOIN " & Tables.OfertaTurno & " ot ON ot.Pk_OfertaTurno = lm.Fk_OfertaTurno WHERE lm.Pk_LinhaMatricula = @id)",
              SQL.Parameter("@mx", MaximoFaltas), SQL.Parameter("@mi", MaximoInjustificadas), SQL.Parameter("@id", IDLinhaMatricula))
    End Sub

    ''' <summary>
    ''' Where must begin with WHERE; the ORDER BY is added after it, so rows come by date and then
    ''' by period.
    ''' </summary>
    Private Function ListaDiscriminada(ByVal Where As String, ByVal ParamArray p() As Common.DbParameter) As List(Of DTOFaltasAlunoDisciplinaDiscriminado)
        Dim l As New List(Of DTOFaltasAlunoDisciplinaDiscriminado)
        For Each r As DataRow In SQL.Q(Cnn, SelectFaltas & Where & " ORDER BY lmf.DataFalta, ttf.Tempo", p).Rows
            ' Tempo fills both Tempo_Lectivo and ID_TempoLectivo. The date becomes a short date
            ' string in the current culture, and a NULL letter becomes "".
            l.Add(New DTOFaltasAlunoDisciplinaDiscriminado With {.PK_LinhaMatriculaFalta = CInt(r(0)), .FK_TipoFalta = CInt(r(1)), .Data_Falta = CDate(r(2)).ToShortDateString,
                  .Tempo_Lectivo = CInt(r(3)), .ID_TempoLectivo = CInt(r(3)), .Nome_Disciplina = CStr(r(4)), .FK_Disciplina = CInt(r(5)), .Abreviatura_Falta = UtilService.TryGetValue(r(6), "")})
        Next
        Return l
    End Function

    ''' <summary>Every period's absence of an enrolment in one discipline; the dates bound it unless the
    ''' totals are counted over the whole school year (TotalPorAnoLectivo).</summary>
    Public Function DaListaFaltasAlunoDisciplinaDiscriminado(ByVal IDMatricula As Integer, ByVal IDDisciplina As Integer, ByVal DataInicio As Date, ByVal DataFim As Date, ByVal TotalPorAnoLectivo As Boolean) As List(Of DTOFaltasAlunoDisciplinaDiscriminado)
        ' When @ano is 1 the OR skips the date test, so TotalPorAnoLectivo ignores both dates.
        ' Otherwise the bounds are cut to whole days and BETWEEN includes both, so 1 Oct to 31 Oct
        ' counts absences on both of those days.
        Return ListaDiscriminada("WHERE lm.Fk_Matricula = @m AND d.Pk_Disciplina = @d AND (@ano = 1 OR lmf.DataFalta BETWEEN @i AND @f)",
                                 SQL.Parameter("@m", IDMatricula), SQL.Parameter("@d", IDDisciplina), SQL.Parameter("@ano", If(TotalPorAnoLectivo, 1, 0)),
                                 SQL.Parameter("@i", DataInicio.Date), SQL.Parameter("@f", DataFim.Date))
    End Function

    Public Function DaListaFaltasAlunoDiscriminado(ByVal IDMatricula As Integer, ByVal DataInicio As Date, ByVal DataFim As Date, ByVal TotalPorAnoLectivo As Boolean, ByVal IDEscola As Integer) As List(Of DTOFaltasAlunoDisciplinaDiscriminado)
        ' Same filter as above, without the discipline test, so every discipline of the enrolment
        ' is listed.
        Return ListaDiscriminada("WHERE lm.Fk_Matricula = @m AND (@ano = 1 OR lmf.DataFalta BETWEEN @i AND @f)",
                                 SQL.Parameter("@m", IDMatricula), SQL.Parameter("@ano", If(TotalPorAnoLectivo, 1, 0)),
                                 SQL.Parameter("@i", DataInicio.Date), SQL.Parameter("@f", DataFim.Date))
    End Function

    ''' <summary>Per discipline of the enrolment: absences by type up to Dia (counted from 1 September of the
    ''' school year when TotalPorAnoLectivo, else over the whole enrolment), recovered absences, limits and situation.</summary>
    Public Function PreencheFaltasAlunoTurma(ByVal Dia As Date, ByVal IDAluno As Integer, ByVal IDMatricula As Integer, ByVal IDTurma As Integer, ByVal AnoLectivo As Integer, ByVal TotalPorAnoLectivo As Boolean) As List(Of DTOFaltasAlunoDirectorTurma)
        ' With yearly totals and AnoLectivo 2020, counting runs from 2020-09-01 to Dia. Otherwise
        ' 1900-01-01 acts as a lower bound below any real absence date.
        Dim inicio As Date = If(TotalPorAnoLectivo, New Date(AnoLectivo, 9, 1), New Date(1900, 1, 1))
        ' Each subquery counts period rows, not days, for one type: columns 7 to 10 hold types 1
        ' to 4 (I, M, D, J). The LEFT JOIN keeps lines that have no situation.
        Dim dt = SQL.Q(Cnn, "SELECT lm.Pk_LinhaMatricula, d.Pk_Disciplina, d.NomeExtenso, mc.Pk_MatrizCurricular, oc.NumMaximoFaltas, oc.NumMaxFaltInjustificadas, sm.Abreviatura," &
                            " (SELECT COUNT(*) FROM " & Tables.LinhaMatriculaFaltum & " f JOIN " & Tables.TempoTipoFaltum & " t ON t.Fk_LinhaMatriculaFalta = f.Pk_LinhaMatriculaFalta WHERE f.Fk_LinhaMatricula = lm.Pk_LinhaMatricula AND t.Fk_TipoFalta = 1 AND f.DataFalta BETWEEN @i AND @dia)," &
                            " (SELECT COUNT(*) FROM " & Tables.LinhaMatriculaFaltum & " f JOIN " & Tables.TempoTipoFaltum & " t ON t.Fk_LinhaMatriculaFalta = f.Pk_LinhaMatriculaFalta WHERE f.Fk_LinhaMatricula = lm.Pk_LinhaMatricula AND t.Fk_TipoFalta = 2 AND f.DataFalta BETWEEN @i AND @dia)," &
                            " (SELECT COUNT(*) FROM " & Tables.LinhaMatriculaFaltum & " f JOIN " & Tables.TempoTipoFaltum & " t ON t.Fk_LinhaMatriculaFalta = f.Pk_LinhaMatriculaFalta WHERE f.Fk_LinhaMatricula = lm.Pk_LinhaMatricula AND t.Fk_TipoFalta = 3 AND f.DataFalta BETWEEN @i AND @dia)," &
                            " (SELECT COUNT(*) FROM " & Tables.LinhaMatriculaFaltum & " f JOIN " & Tables.TempoTipoFaltum & " t ON t.Fk_LinhaMatriculaFalta = f.Pk_LinhaMatriculaFalta WHERE f.Fk_LinhaMatricula = lm.Pk_LinhaMatricula AND t.Fk_TipoFalta = 4 AND f.DataFalta BETWEEN @i AND @dia)" &
                            " FROM " & Tables.LinhaMatricula & " lm" & JoinDisciplina & " LEFT JOIN " & Tables.SituacaoMatricula & " sm ON sm.Pk_SituacaoMatricula = lm.Fk_SituacaoMatricula" &
                            " WHERE lm.Fk_Matricula = @m ORDER BY mc.Ordem, d.NomeExtenso",
                       SQL.Parameter("@i", inicio), SQL.Parameter("@dia", Dia.Date), SQL.Parameter("@m", IDMatricula))
        ' Created once and reused; each row makes two more calls into it for recovered absences,
        ' keyed by the curriculum matrix of the line.
        Dim estatuto As New EstatutoAlunoService
        Dim l As New List(Of DTOFaltasAlunoDirectorTurma)
        For Each r As DataRow In dt.Rows
            Dim idMatriz = CInt(r(3))
            l.Add(New DTOFaltasAlunoDirectorTurma With {.IDLinhaMatricula = CInt(r(0)), .IDDisciplina = CInt(r(1)), .Disciplina = CStr(r(2)),
                  .FaltaMx = UtilService.TryGetValue(r(4), 0), .FaltaMi = UtilService.TryGetValue(r(5), 0), .SitDisciplina = UtilService.TryGetValue(r(6), ""),
                  .FaltaI = CInt(r(7)), .FaltaM = CInt(r(8)), .FaltaD = CInt(r(9)), .FaltaJ = CInt(r(10)),
                  .Faltas_RecuperaI = estatuto.DaTotalFaltasRecuperaInjustificadas(IDMatricula, idMatriz, IDTurma, IDAluno, TotalPorAnoLectivo),
                  .Faltas_RecuperaJ = estatuto.DaTotalFaltasRecuperaJustificadas(IDMatricula, idMatriz, IDTurma, IDAluno, TotalPorAnoLectivo)})
        Next
        Return l
    End Function

    ''' <summary>Absence totals per type letter (I, J, M, D) of the given enrolment lines up to DataFim.</summary>
    Public Function PreencheTotalFaltas(ByVal DataFim As Date, ByVal IDsLinhaMatricula As List(Of Integer), ByVal IDLinhaMatricula As Integer) As List(Of DTOFaltasAlunoDisciplinaTotal)
        Dim l As New List(Of DTOFaltasAlunoDisciplinaTotal)
        ' When the list is Nothing or empty, the single IDLinhaMatricula is used instead.
        If IDsLinhaMatricula Is Nothing OrElse IDsLinhaMatricula.Count = 0 Then IDsLinhaMatricula = New List(Of Integer) From {IDLinhaMatricula}
        ' No lower date bound: every absence up to DataFim inclusive counts. Grouping by letter
        ' means a type with no absences is missing from the result rather than shown as 0.
        For Each r As DataRow In SQL.Q(Cnn, "SELECT tf.Letra, COUNT(*) FROM " & Tables.LinhaMatriculaFaltum & " lmf JOIN " & Tables.TempoTipoFaltum & " ttf ON ttf.Fk_LinhaMatriculaFalta = lmf.Pk_LinhaMatriculaFalta" &
                                            " JOIN " & Tables.TipoFaltum & " tf ON tf.Pk_TipoFalta = ttf.Fk_TipoFalta WHERE lmf.Fk_LinhaMatricula IN " & UtilService.BuildIN(IDsLinhaMatricula, "") &
                                            " AND lmf.DataFalta <= @f GROUP BY tf.Letra ORDER BY tf.Letra", SQL.Parameter("@f", DataFim.Date)).Rows
            l.Add(New DTOFaltasAlunoDisciplinaTotal With {.TipoFalta = CStr(r(0)), .TotalFaltas = CInt(r(1))})
        Next
        Return l
    End Function

    ''' <summary>Students of a class who, between the two dates, reached in some discipline its limit of
    ''' absences (all types) or of unjustified absences; limits of 0 are not checked.</summary>
    Public Function DaListaAlunosAtingiramLimiteFaltas(ByVal IDEscola As Integer, ByVal IDTurma As Integer, ByVal DataInicio As String, ByVal DataFim As String) As List(Of DTOAlunoDisciplinasLimiteFaltas)
        ' COUNT(*) counts period rows per student and discipline; Injust counts only type 1. The
        ' limit columns are in the GROUP BY so they can be read per group.
        Dim dt = SQL.Q(Cnn, "SELECT m.Fk_Aluno, d.Pk_Disciplina, oc.NumMaximoFaltas, oc.NumMaxFaltInjustificadas, COUNT(*) AS Total, SUM(CASE WHEN ttf.Fk_TipoFalta = 1 THEN 1 ELSE 0 END) AS Injust" &
                            " FROM " & Tables.Matricula & " m JOIN " & Tables.LinhaMatricula & " lm ON lm.Fk_Matricula = m.Pk_Matricula" & JoinDisciplina &
                            " JOIN " & Tables.LinhaMatriculaFaltum & " lmf ON lmf.Fk_LinhaMatricula = lm.Pk_LinhaMatricula JOIN " & Tables.TempoTipoFaltum & " ttf ON ttf.Fk_LinhaMatriculaFalta = lmf.Pk_LinhaMatriculaFalta" &
                            " WHERE oc.Fk_Turma = @t AND lmf.DataFalta BETWEEN @i AND @f" &
                            " GROUP BY m.Fk_Aluno, d.Pk_Disciplina, oc.NumMaximoFaltas, oc.NumMaxFaltInjustificadas ORDER BY m.Fk_Aluno, d.Pk_Disciplina",
                       SQL.Parameter("@t", IDTurma), SQL.Parameter("@i", UtilService.CDateMinha(DataInicio).Date), SQL.Parameter("@f", UtilService.CDateMinha(DataFim).Date))
        Dim l As New List(Of DTOAlunoDisciplinasLimiteFaltas)
        For Each r As DataRow In dt.Rows
            ' NULL limits become 0, and a limit of 0 switches that check off.
            Dim mx = UtilService.TryGetValue(r(2), 0), mi = UtilService.TryGetValue(r(3), 0)
            ' The test uses >=, so reaching the limit is enough. With mx 10, 10 periods qualify.
            ' With mx 0 and mi 5, 4 unjustified periods do not.
            If Not ((mx > 0 AndAlso CInt(r(4)) >= mx) OrElse (mi > 0 AndAlso CInt(r(5)) >= mi)) Then Continue For
            ' Collects the rows into one entry per student, each holding every discipline where a
            ' limit was reached.
            Dim a = l.Find(Function(x) x.FK_Aluno = CInt(r(0)))
            If a Is Nothing Then
                a = New DTOAlunoDisciplinasLimiteFaltas With {.FK_Aluno = CInt(r(0)), .Lista_Disciplinas = New List(Of Integer)}
                l.Add(a)
            End If
            a.Lista_Disciplinas.Add(CInt(r(1)))
        Next
        Return l
    End Function

    ''' <summary>Students (Fk_Aluno) with an absence on a day, in the lesson period of PK_AnoLectivoTempoLectivo,
    ''' on any of the given shift offerings.</summary>
    Public Function DaListaPKAlunosFaltaramDiaTempoLectivoDisciplina(ByVal Dia As Date, ByVal PK_AnoLectivoTempoLectivo As Integer, ByVal IDsOfertaTurno As List(Of Integer)) As List(Of Integer)
        ' Joining on the period number with the given PK ties each absence to that lesson period
        ' of the year. DISTINCT lists each student once, even with absences on several of the
        ' offerings.
        Return SQL.Q(Cnn, "SELECT DISTINCT m.Fk_Aluno FROM " & Tables.LinhaMatriculaFaltum & " lmf JOIN " & Tables.TempoTipoFaltum & " ttf ON ttf.Fk_LinhaMatriculaFalta = lmf.Pk_LinhaMatriculaFalta" &
                          " JOIN " & Tables.LinhaMatricula & " lm ON lm.Pk_LinhaMatricula = lmf.Fk_LinhaMatricula JOIN " & Tables.Matricula & " m ON m.Pk_Matricula = lm.Fk_Matricula" &
                          " JOIN " & Tables.AnoLectivoTempoLectivo & " tl ON tl.Tempo = ttf.Tempo AND tl.Pk_AnoLectivoTempoLectivo = @tl" &
                          " WHERE lmf.DataFalta = @d AND lm.Fk_OfertaTurno IN " & UtilService.BuildIN(IDsOfertaTurno, "") & " ORDER BY m.Fk_Aluno",
                     SQL.Parameter("@tl", PK_AnoLectivoTempoLectivo), SQL.Parameter("@d", Dia.Date)).AsEnumerable.Select(Function(r) CInt(r(0))).ToList
    End Function

End Class
End Namespace
