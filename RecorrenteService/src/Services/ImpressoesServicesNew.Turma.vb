Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions.Data
Imports TelsaTraDAL
Imports RecorrenteService.DALDTOs

Namespace Services
Partial Public Class ImpressoesServicesNew

    ''' <summary>
    ''' Shared FROM clause that links each enrolment line (lm) to its shift offer (ot), curricular
    ''' offer (oc) and curricular matrix (mc). Callers append more JOINs and a WHERE that reuse
    ''' these aliases, which is why the text ends with a space.
    ''' </summary>
    Private Const SqlLinhasTurma As String =
        "FROM M_LinhaMatricula lm INNER JOIN M_OfertaTurno ot ON ot.Pk_OfertaTurno = lm.Fk_OfertaTurno " &
        "INNER JOIN M_OfertaCurricular oc ON oc.Pk_OfertaCurricular = ot.Fk_OfertaCurricular " &
        "INNER JOIN C_MatrizCurricular mc ON mc.Pk_MatrizCurricular = oc.Fk_MatrizCurricular "

    ''' <summary>
    ''' Disciplinas das ofertas curriculares da turma, pela ordem da matriz. Em uso: só as que têm
    ''' alunos inscritos (linhas de matrícula), salvo com incluiSemAlunos.
    ''' </summary>
    Public Function DaListaDisciplinasEmUsoTurma(idTurma As Integer, incluiSemAlunos As Boolean) As List(Of DTODisciplinasDaTurma)
        ' NumeroTurnos counts the shift offers of each curricular offer through a correlated
        ' subquery. When @todas is 1 the EXISTS test is skipped, so offers with no enrolment lines
        ' are kept. Rows sort by matrix order, then offer order, then name.
        Dim s As String = "SELECT oc.Pk_OfertaCurricular, mc.Fk_Disciplina, mc.Fk_GrupoOpcaoDisciplinar, d.NomeExtenso, oc.CargaHoraria, " &
            "(SELECT COUNT(*) FROM M_OfertaTurno t WHERE t.Fk_OfertaCurricular = oc.Pk_OfertaCurricular) AS NumeroTurnos, " &
            "mc.Pk_MatrizCurricular, mc.Ordem, mc.Fk_ComponenteFormacao " &
            "FROM M_OfertaCurricular oc INNER JOIN C_MatrizCurricular mc ON mc.Pk_MatrizCurricular = oc.Fk_MatrizCurricular " &
            "INNER JOIN C_Disciplina d ON d.Pk_Disciplina = mc.Fk_Disciplina " &
            "WHERE oc.Fk_Turma = @turma AND (@todas = 1 OR EXISTS (SELECT 1 FROM M_OfertaTurno ot " &
            "INNER JOIN M_LinhaMatricula lm ON lm.Fk_OfertaTurno = ot.Pk_OfertaTurno WHERE ot.Fk_OfertaCurricular = oc.Pk_OfertaCurricular)) " &
            "ORDER BY mc.Ordem, oc.Ordem, d.NomeExtenso"
        ' incluiSemAlunos is sent as 1 or 0 because the query compares @todas with the integer 1.
        Dim dt As DataTable = SQL.Q(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, s,
                                    SQL.Parameter("@turma", idTurma), SQL.Parameter("@todas", If(incluiSemAlunos, 1, 0)))
        Dim l As New List(Of DTODisciplinasDaTurma)
        For Each r As DataRow In dt.Rows
            ' Null or missing columns fall back to 0 or an empty string through Try. The seventh
            ' and tenth arguments are not read from the query; they are always passed as 0 and "".
            l.Add(New DTODisciplinasDaTurma(r.Try("Pk_OfertaCurricular", 0), r.Try("Fk_Disciplina", 0), r.Try("Fk_GrupoOpcaoDisciplinar", 0),
                                            r.Try("NomeExtenso", ""), r.Try("CargaHoraria", 0), r.Try("NumeroTurnos", 0), 0,
                                            r.Try("Pk_MatrizCurricular", 0), r.Try("Ordem", 0), "", r.Try("Fk_ComponenteFormacao", 0)))
        Next
        Return l
    End Function

    ''' <summary>
    ''' Relação de turma: uma linha por aluno (NumAluno, NomeAluno) e, para cada disciplina da
    ''' lista (D1…Dn), "X" quando o aluno está inscrito nela ou a abreviatura da situação da inscrição.
    ''' </summary>
    Public Function ImprimirRelacaodeTurma2(listaDisciplinas As List(Of DTODisciplinasDaTurma), idTurma As Integer, numPautaTurmaProcesso As Boolean,
                                            ordemAlfabetica As Boolean, nomeReduzido As Boolean, periodo As Integer) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("NumAluno", GetType(Integer))
        dt.Columns.Add("NomeAluno", GetType(String))
        ' Column Dn matches the n-th entry of listaDisciplinas, so the report must use the same
        ' list in the same order.
        For i = 1 To listaDisciplinas.Count
            dt.Columns.Add("D" & i, GetType(String))
        Next

        ' All enrolment lines of the class are loaded once and then filtered in memory for each
        ' student and subject. The LEFT JOIN keeps lines with no situation, whose Abreviatura is
        ' then null.
        Dim linhas As DataTable = SQL.Q(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente,
            "SELECT lm.Fk_Matricula, oc.Pk_OfertaCurricular, sm.Abreviatura " & SqlLinhasTurma &
            "LEFT JOIN SituacaoMatricula sm ON sm.Pk_SituacaoMatricula = lm.Fk_SituacaoMatricula WHERE oc.Fk_Turma = @turma",
            SQL.Parameter("@turma", idTurma))

        ' Students are ordered alphabetically first, by process number second, and otherwise by
        ' roll number.
        For Each a In DaAlunosTurmaOrdenados(idTurma, numPautaTurmaProcesso, ordemAlfabetica)
            Dim nome As String = Trim(a.NomeAluno)
            ' Only the first and last words are kept, so "Rui Pedro Costa" becomes "Rui Costa" and
            ' "Rui" becomes "Rui Rui". Trimming first keeps both ends non-empty.
            If nomeReduzido AndAlso nome <> "" Then
                Dim partes() As String = Split(nome, " ")
                nome = partes(0) & " " & partes(UBound(partes))
            End If
            ' The first column holds the process number when numPautaTurmaProcesso is set, and the
            ' roll number otherwise.
            Dim valores As New List(Of Object) From {If(numPautaTurmaProcesso, a.Processo, a.NumOrdem), nome}
            For Each disc In listaDisciplinas
                ' If the student has several lines for the same offer, for example in different
                ' shifts, only the first match is used. No match leaves the cell empty.
                Dim r As DataRow = linhas.Select("Fk_Matricula = " & a.IDMatricula & " AND Pk_OfertaCurricular = " & disc.PK_OfertaCurricular).FirstOrDefault
                If r Is Nothing Then
                    valores.Add("")
                Else
                    Dim sit As String = r.Try("Abreviatura", "")
                    ' An enrolment with no situation abbreviation is shown as "X".
                    valores.Add(If(sit = "", "X", sit))
                End If
            Next
            dt.Rows.Add(valores.ToArray)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Mapa de faltas anual: por aluno com faltas, as injustificadas (FI1…) e justificadas (FJ1…)
    ''' de todo o ano em cada disciplina da lista ("id#nome"; id 0 fica a zeros).
    ''' </summary>
    Public Function ImprimirMapaFaltasAnual(disciplinas As List(Of String), idTurma As Integer) As DataTable
        ' These dates span the whole stored history. DaFaltasTurma adds one day to the end date,
        ' which stays a valid Date.
        Return MapaFaltasPorDisciplina(disciplinas, idTurma, New Date(1900, 1, 1), New Date(9999, 1, 1))
    End Function

    ''' <summary>
    ''' Mapa das medidas correctivas: como o mapa anual, entre dataDe e dataAte, para as disciplinas
    ''' da página ("id#nome#componente").
    ''' </summary>
    Public Function ImprimirMapa071(idEscola As Integer, disciplinas As List(Of String), idTurma As Integer, dataDe As Date, dataAte As Date) As DataTable
        ' Time of day is dropped so both limit days are counted in full.
        Return MapaFaltasPorDisciplina(disciplinas, idTurma, dataDe.Date, dataAte.Date)
    End Function

    ''' <summary>
    ''' Faltas injustificadas por dia do mês: uma linha por aluno da turma, com o número de tempos
    ''' de falta injustificada em cada dia da lista (Dia1…) e o Total.
    ''' </summary>
    Public Function ImprimirMapa069(idTurma As Integer, mes As Integer, listaDias As List(Of String), ano As Integer) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("NumAluno", GetType(Integer))
        dt.Columns.Add("NomeAluno", GetType(String))
        For i = 1 To listaDias.Count
            dt.Columns.Add("Dia" & i, GetType(Integer))
        Next
        dt.Columns.Add("Total", GetType(Integer))

        ' The range runs from day 1 to the last day of the month. For February in a leap year it
        ' ends on day 29.
        Dim inicio As New Date(ano, mes, 1)
        Dim faltas As DataTable = DaFaltasTurma(idTurma, inicio, inicio.AddMonths(1).AddDays(-1))
        ' Every student appears, in roll-number order, even with no absences.
        For Each a In DaAlunosTurmaOrdenados(idTurma, False, False)
            Dim valores As New List(Of Object) From {a.NumOrdem, a.NomeAluno}
            Dim total As Integer = 0
            For Each dia In listaDias
                ' Only absence type 1 is counted. Each query row is one absence period, so two
                ' periods missed on the same day give 2. Each entry of listaDias must be a valid
                ' day number for the month.
                Dim n As Integer = faltas.AsEnumerable.Count(Function(r) r.Try("Fk_Matricula", 0) = a.IDMatricula AndAlso r.Try("Fk_TipoFalta", 0) = 1 AndAlso
                                                                  CDate(r("DataFalta")).Date = New Date(ano, mes, CInt(dia)))
                valores.Add(n)
                total += n
            Next
            valores.Add(total)
            dt.Rows.Add(valores.ToArray)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Shared by the annual map and the date-range map. It builds an unexcused/excused pair of
    ''' columns (FIn, FJn) for each "id#…" entry, in list order.
    ''' </summary>
    Private Function MapaFaltasPorDisciplina(disciplinas As List(Of String), idTurma As Integer, inicio As Date, fim As Date) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("NumAluno", GetType(Integer))
        dt.Columns.Add("NomeAluno", GetType(String))
        For i = 1 To disciplinas.Count
            dt.Columns.Add("FI" & i, GetType(Integer))
            dt.Columns.Add("FJ" & i, GetType(Integer))
        Next

        Dim faltas As DataTable = DaFaltasTurma(idTurma, inicio, fim)
        For Each a In DaAlunosTurmaOrdenados(idTurma, False, False)
            Dim valores As New List(Of Object) From {a.NumOrdem, a.NomeAluno}
            Dim total As Integer = 0
            For Each disc In disciplinas
                ' The id is the text before the first "#", so "12#Matemática" gives 12. Text that
                ' is not numeric gives 0, and the guard below then matches no rows, leaving both
                ' counts at zero.
                Dim idDisciplina As Integer = CInt(Val(Split(disc, "#")(0)))
                Dim doAluno = faltas.AsEnumerable.Where(Function(r) r.Try("Fk_Matricula", 0) = a.IDMatricula AndAlso idDisciplina <> 0 AndAlso r.Try("Fk_Disciplina", 0) = idDisciplina).ToList
                ' Type 1 counts as unexcused and type 4 as excused. Other absence types appear in
                ' neither column nor in the total.
                Dim fi As Integer = doAluno.Where(Function(r) r.Try("Fk_TipoFalta", 0) = 1).Count
                Dim fj As Integer = doAluno.Where(Function(r) r.Try("Fk_TipoFalta", 0) = 4).Count
                valores.Add(fi)
                valores.Add(fj)
                total += fi + fj
            Next
            ' Students whose counted absences total zero are left out, unlike Mapa069, which lists
            ' every student.
            If total > 0 Then dt.Rows.Add(valores.ToArray)
        Next
        Return dt
    End Function

    ''' <summary>Um registo por tempo de falta dos alunos da turma entre inicio e fim (dias inteiros).</summary>
    Private Function DaFaltasTurma(idTurma As Integer, inicio As Date, fim As Date) As DataTable
        ' One row per absence period, from TempoTipoFalta. The end bound is exclusive at fim plus
        ' one day, so absences stored with any time on the day fim are still included.
        Return SQL.Q(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente,
            "SELECT lm.Fk_Matricula, mc.Fk_Disciplina, lmf.DataFalta, ttf.Fk_TipoFalta " & SqlLinhasTurma &
            "INNER JOIN LinhaMatriculaFalta lmf ON lmf.Fk_LinhaMatricula = lm.Pk_LinhaMatricula " &
            "INNER JOIN TempoTipoFalta ttf ON ttf.Fk_LinhaMatriculaFalta = lmf.Pk_LinhaMatriculaFalta " &
            "WHERE oc.Fk_Turma = @turma AND lmf.DataFalta >= @inicio AND lmf.DataFalta < @fim",
            SQL.Parameter("@turma", idTurma), SQL.Parameter("@inicio", inicio), SQL.Parameter("@fim", fim.AddDays(1)))
    End Function

    ''' <summary>
    ''' The list from TurmaService is sorted in place. Alphabetical order wins over process order,
    ''' which wins over roll order.
    ''' </summary>
    Private Function DaAlunosTurmaOrdenados(idTurma As Integer, numPautaTurmaProcesso As Boolean, ordemAlfabetica As Boolean) As List(Of DTOListaAlunosDirectorTurma)
        Dim lista As List(Of DTOListaAlunosDirectorTurma) = New TurmaService().DaListaAlunosTurma(idTurma)
        If ordemAlfabetica Then
            lista.Sort(New ComparadorDTOAlunosTurma)
        ElseIf numPautaTurmaProcesso Then
            lista.Sort(New ComparadorDTOAlunosTurmaProcesso)
        Else
            lista.Sort(New ComparadorDTOAlunosTurmaOrdem)
        End If
        Return lista
    End Function

End Class
End Namespace
