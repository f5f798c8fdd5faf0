' Builds a report table for one class and period, with one row per listed enrolment. Each row
' holds two absence counts and a grade cell for every discipline in the given list, then a status
' annotation and the process number. DaCenas drives the whole process. It loads the class's
' enrolment lines, the students' grade records, the absence counts and the student identities
' once, through the private query helpers, and then filters those in-memory tables per student and
' per discipline. A grade comes from the enrolment module or from the grade record, and may be
' replaced by an alínea abbreviation or a status code; each alínea shown is gathered into a legend
' column. The three E… helpers each run one query per enrolment to choose the annotation.
Imports GalmelioDal
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioMais.Core.Extensions.Data
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports SubSonic.SqlQuery

Namespace Services
Public Class PautaR18Service

    ''' <summary>
    ''' Each lDisc element yields three cells per row, matched to enrolment and grade rows by
    ''' discipline and option group. periodo chooses the cut-off date. inicio and termo bound the
    ''' absence count unless faltasacumuladas is set, and inicio also hides grade-record grades
    ''' dated earlier. nOrdem sorts by Num_Matricula instead of Nome.
    ''' </summary>
    Public Function DaCenas(lDisc As List(Of DALDTOs.DTODisciplinasDaTurma), idTurma As Integer, periodo As Integer, anoLectivo As Integer, inicio As Date, termo As Date, nOrdem As Boolean, faltasacumuladas As Boolean, semNotasEquivalencia As Boolean, podeLancarNegativas As Boolean, Optional soPresenciais As Boolean = False) As DataTable
        Dim result As New DataTable
        result.Columns.Add("Num_Matricula", GetType(Integer))
        result.Columns.Add("Nome", GetType(String))
        ' Ten FJ/FI/CF triples; for each discipline the loop appends, in this order, the type-4
        ' absence count, the type-1 absence count and the grade.
        For index = 1 To 10
            result.Columns.Add("FJ" & index.ToString(), GetType(String))
            result.Columns.Add("FI" & index.ToString(), GetType(String))
            result.Columns.Add("CF" & index.ToString(), GetType(String))
        Next
        result.Columns.Add("Averbamentos", GetType(String))
        result.Columns.Add("Num_Processo", GetType(String))
        result.AcceptChanges()

        Dim u As New UtilService
        ' Matriculas returns one row per enrolment line and module, so enrolment and student ids
        ' repeat and are reduced with Distinct.
        Dim dMatriculas = Matriculas(idTurma)
        Dim lIdMatricula As List(Of Integer) = dMatriculas.Distinct(Matricula.Columns.Pk_Matricula).ToList()
        Dim lIdAlunos As List(Of Integer) = dMatriculas.Distinct(Matricula.Columns.Fk_Aluno).ToList()

        ' All lookups are loaded here once; the loop below only filters these tables in memory.
        Dim dFaltas = Faltas(faltasacumuladas, lIdMatricula, inicio, termo)
        Dim dHabilitacoesCompleta = Habilitacoes(lIdAlunos, semNotasEquivalencia)
        Dim lIdent = Identificacao(lIdAlunos)

        Dim turma As New TelsaTraDAL.DAL.Turma(idTurma)
        Dim fimDoPeriodo As Date = Nothing
        Dim anoLec As New TelsaTraDAL.DAL.AnoLectivo(TelsaTraDAL.DAL.AnoLectivo.Columns.Ano, turma.AnoLectivo)
        ' The cut-off is the start of the next term for periods 1 and 2 and the end of the third
        ' term for period 3; any other value leaves fimDoPeriodo at Date's default.
        Select Case periodo
            Case 1  'p2
                fimDoPeriodo = anoLec.P2DataInicio
            Case 2  'p3
                fimDoPeriodo = anoLec.P3DataInicio
            Case 3  'final
                fimDoPeriodo = anoLec.P3DataFim
            Case Else 'av extraordinario
        End Select


        Dim d As New AlineasService
        ' alineas is searched by id when a zero grade carries an alínea; pesquisados collects each
        ' alínea actually shown, for the legend.
        Dim alineas As List(Of TelsaTraDAL.DAL.Alinea) = d.ListAlineas
        Dim pesquisados As New List(Of TelsaTraDAL.DAL.Alinea)

        For Each idMatricula In lIdMatricula
            Dim l As New List(Of String)

            Dim mtrc = dMatriculas.Select(Matricula.Columns.Pk_Matricula & " = " & idMatricula)
            ' Only enrolments dated strictly before the cut-off are listed; a missing
            ' DataMatricula counts as 1 January 1900.
            If Not (mtrc.Any() AndAlso mtrc.First().Try(Matricula.Columns.DataMatricula, New Date(1900, 1, 1)) < fimDoPeriodo) Then
                Continue For
            End If

            Dim idAlunoMatricula = mtrc.First().Try(Matricula.Columns.Fk_Aluno, 0)
            Dim _idMatricula = idMatricula
            Dim noMatricula = mtrc.First().Try(Matricula.Columns.NumeroOrdemTurma, 0)


            Dim dHabilitacoes = dHabilitacoesCompleta.Select(HabilitacoesRecorrente.Columns.Fk_Aluno & " = " & idAlunoMatricula)
            ' A student with no grade records is skipped unless podeLancarNegativas is set, in
            ' which case enrolment-module grades can still fill the row.
            If dHabilitacoes.Length = 0 And Not podeLancarNegativas Then
                Continue For
            End If
            Dim identAluno = lIdent.Find(Function(x) x.Pk_IdentAluno = idAlunoMatricula)
            l.Add(noMatricula)
            l.Add(identAluno.Nome)

            Dim averbou = False
            ' fechoAvg carries over between disciplines: it ends as the DataSituacao of the last
            ' discipline whose line has status 2, 3 or 4, and it feeds the Averbamentos text.
            Dim fechoAvg As Date = New Date(1900, 1, 1)

            For Each disc In lDisc
                Dim idDisc = disc.FK_Disciplina
                Dim idGrpOpDisc = disc.FK_GrupoOpcaoDisciplinar


                Dim notatransporte = ""
                Dim ModuloMatricula = 0

                ' mtrc holds every line/module row of this enrolment; this narrows them to the
                ' current discipline and option group, and no match gives three "--" cells.
                Dim dLinhasMatricula = mtrc.Where(Function(x) x.Try(MatrizCurricular.Columns.Fk_Disciplina, 0) = idDisc And x.Try(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, 0) = idGrpOpDisc)
                If (Not dLinhasMatricula.Any()) Then
                    l.AddRange({"--", "--", "--"})
                    Continue For
                End If

                Dim idSituacao As Integer = dLinhasMatricula.First().Try(LinhaMatricula.Columns.Fk_SituacaoMatricula, 0)
                Dim dataSituacao As Date = dLinhasMatricula.First().Try(LinhaMatricula.Columns.DataSituacao, New Date())

                ' A line with status 10 dated on or before the cut-off blanks the discipline.
                If (idSituacao = 10 AndAlso dataSituacao <= fimDoPeriodo) Then
                    l.AddRange({"--", "--", "--"})
                    Continue For
                End If

                Dim dHab = dHabilitacoes.Where(Function(x) x.Try(HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina, 0) = idDisc And x.Try(HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina, 0) = idGrpOpDisc).ToList()
                If dHab.Count = 0 And dLinhasMatricula.Count = 0 Then
                    l.AddRange({"--", "--", "--"})
                    Continue For
                End If

                ' More than nine records means some module has repeated grades, so only one per
                ' module is kept: the latest DataNota, and the highest Nota on a tie. For example,
                ' 11 records spread over 9 modules collapse to 9.
                If dHab.Count > 9 Then
                    Dim grupos = dHab.GroupBy(Function(x) x.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Modulo, 0))
                    Dim ultimasNotas As New List(Of DataRow)
                    For Each grupo In grupos
                        Dim ordenadas = grupo.OrderByDescending(Function(x) x.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.DataNota, New Date(1900, 1, 1))).ThenByDescending(Function(x) x.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, 0))
                        ultimasNotas.Add(ordenadas.First())
                    Next
                    dHab = ultimasNotas
                End If

                ' The record count identifies the course layout, and the class year (Fk_Ano) picks
                ' this period's module. For example, 9 records with Fk_Ano 16 and periodo 2 give
                ' module 8, and 6 records with Fk_Ano 14 and periodo 3 give module 3. Any other
                ' count or year leaves 0, which blanks the cell.
                Select Case dHab.Count
                    Case 3 'final ciclo 
                        ModuloMatricula = periodo
                    Case 6 'anual / final ciclo 1C
                        Select Case turma.Fk_Ano
                            Case 14
                                ModuloMatricula = periodo
                            Case 15, 16
                                ModuloMatricula = periodo + 3
                        End Select
                    Case 9 'anual / final ciclo 2C
                        Select Case turma.Fk_Ano
                            Case 14
                                ModuloMatricula = periodo
                            Case 15
                                ModuloMatricula = periodo + 3
                            Case 16
                                ModuloMatricula = periodo + 6
                        End Select
                End Select

                If ModuloMatricula = 0 Then
                    l.AddRange({"--", "--", "--"})
                    Continue For
                End If

                Dim dLinhasMatriculaPeriodoAtual = dLinhasMatricula.Where(Function(x) x.Try(LinhaMatriculaModulo.Columns.Fk_Modulo, 0) = ModuloMatricula)
                Dim dHabPeriodoRegisto = dHab.Where(Function(x) x.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Modulo, 0) = ModuloMatricula)

                ' With semNotasEquivalencia set, a module grade flagged as an equivalence is shown
                ' as "--".
                If (semNotasEquivalencia And dHabPeriodoRegisto.Count > 0 AndAlso dHabPeriodoRegisto.First.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.NotaEquivalencia, False)) Then
                    l.AddRange({"--", "--", "--"})
                    Continue For

                End If

                Dim dataNotaTransporte = New Date(1900, 1, 1)
                ' The enrolment module's own Nota is read only when podeLancarNegativas is set.
                ' When it is missing or "0", the grade record supplies both Nota and DataNota.
                If podeLancarNegativas Then
                    If dLinhasMatriculaPeriodoAtual.Count > 0 Then
                        notatransporte = dLinhasMatriculaPeriodoAtual.First.Try(LinhaMatriculaModulo.Columns.Nota, 0)
                    End If
                End If

                If (dHabPeriodoRegisto.Count > 0 And notatransporte.IsIn("", "0")) Then
                    notatransporte = dHabPeriodoRegisto.First.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, 0)
                    dataNotaTransporte = dHabPeriodoRegisto.First.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.DataNota, New Date(1900, 1, 1))
                End If


                ' Only a grade taken from the grade record carries a real date. One dated before
                ' inicio blanks the cell, while enrolment-module grades keep the 1900 value and
                ' pass this test.
                If (dataNotaTransporte <> New Date(1900, 1, 1) AndAlso dataNotaTransporte < inicio) Then
                    l.AddRange({"--", "--", "--"})
                    Continue For

                End If

                If (dHabPeriodoRegisto.Count > 0) Then
                    Dim dHabPeriodoAtualAlinea = dHabPeriodoRegisto.First.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Alinea, 0)

                    ' A zero grade linked to an alínea is shown as that alínea's Sigla, which is
                    ' then listed in the legend.
                    If notatransporte = "0" And dHabPeriodoAtualAlinea <> 0 Then
                        Dim alinea = alineas.Find(Function(x) x.Pk_Alineas = dHabPeriodoAtualAlinea)
                        notatransporte = alinea.Sigla
                        pesquisados.Add(alinea)
                    End If
                End If

                Dim idLinhaMatricula = 0
                If dLinhasMatricula.Count > 0 Then
                    idLinhaMatricula = dLinhasMatricula.First.Try(LinhaMatricula.Columns.Pk_LinhaMatricula, 0)
                    Dim idSituacaoModulo As Integer = dLinhasMatricula.First.Try(LinhaMatricula.Columns.Fk_SituacaoMatricula, 0)

                    ' Statuses 2, 3 and 4 dated on or before the cut-off replace the grade with
                    ' AM, TR or EF, and TR also selects the TR annotation. fechoAvg is set from
                    ' the date even when it falls after the cut-off.
                    If (idSituacaoModulo.IsIn(2, 3, 4)) Then
                        fechoAvg = dLinhasMatricula.First.Try(LinhaMatricula.Columns.DataSituacao, New Date(1900, 1, 1))
                        If (fechoAvg <= fimDoPeriodo) Then

                            Select Case idSituacaoModulo
                                Case 2
                                    notatransporte = "AM"
                                Case 3
                                    notatransporte = "TR"
                                    averbou = True
                                Case 4
                                    notatransporte = "EF"

                            End Select


                        End If
                    End If


                End If


                ' dFaltas rows are (line id, absence type, count), hence index 2 below; the line
                ' id comes from the discipline's first enrolment row.
                Dim dFaltasDisciplinares = dFaltas.Select(LinhaMatricula.Columns.Pk_LinhaMatricula & " = " & idLinhaMatricula & " AND " & TempoTipoFaltum.Columns.Fk_TipoFalta & " = 1")
                Dim dFaltasIncumprimento = dFaltas.Select(LinhaMatricula.Columns.Pk_LinhaMatricula & " = " & idLinhaMatricula & " AND " & TempoTipoFaltum.Columns.Fk_TipoFalta & " = 4")

                Dim faltasDisc = 0
                Dim faltasIncump = 0
                If dFaltasDisciplinares.Length > 0 Then
                    faltasDisc = dFaltasDisciplinares(0)(2)
                End If
                If dFaltasIncumprimento.Length > 0 Then
                    faltasIncump = dFaltasIncumprimento(0)(2)
                End If



                ' Both counts go through IfZeroReturnVal with "--" as the alternative value.
                l.Add(u.IfZeroReturnVal(faltasIncump, "--"))
                l.Add(u.IfZeroReturnVal(faltasDisc, "--"))

                ' With soPresenciais, a grade record's Fk_Situacao replaces the enrolment line's
                ' status, and 7 shows "NP". Without a grade record, idSituacao keeps the line's
                ' status from above.
                If soPresenciais And dLinhasMatricula.Count > 0 Then
                    If dHabPeriodoRegisto.Count > 0 Then
                        idSituacao = dHabPeriodoRegisto.First.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Situacao, 0)
                    End If

                    If idSituacao = 7 Then
                        l.Add("NP")
                    Else
                        ' Numeric grades go through IfZeroReturnVal; text values such as an alínea
                        ' Sigla or AM/TR/EF are written unchanged.
                        If IsNumeric(notatransporte) Then
                            l.Add(u.IfZeroReturnVal(CInt(notatransporte), "--"))
                        Else
                            l.Add(notatransporte)
                        End If

                    End If

                Else
                    If IsNumeric(notatransporte) Then
                        l.Add(u.IfZeroReturnVal(CInt(notatransporte), "--"))
                    Else
                        l.Add(notatransporte)
                    End If
                End If

            Next


            ' Each check reloads the enrolment's lines, so this costs three queries per student.
            Dim ehAnulacao As Boolean = EAnulacaoAverbamento(_idMatricula)
            Dim ehExcluidoPorFaltas As Boolean = EExcluidoPorFaltasAverbamento(_idMatricula)
            Dim ehMT As Boolean = EMTAverbamento(_idMatricula)

            ' The annotation date uses fechoAvg first; when that yields "", the first enrolment
            ' row's DataSituacao, formatted as dd/mm/yyyy, is used instead.
            Dim NomeAv As String = New UtilService().IfDefaultDataReturnVal(fechoAvg, "")

            Dim DescData = If(NomeAv <> "", " - " & NomeAv, "")

            Dim strDataSituacao = mtrc.First.Try(LinhaMatricula.Columns.DataSituacao, New Date(1900, 1, 1)).To_ddmmyyyy_ZeroPadded()
            ' Priority is TR, then cancellation, then exclusion for absences, then MT. Each
            ' applies only if the first row's DataSituacao, parsed back with CDate, is not after
            ' the cut-off.
            If averbou AndAlso CDate(strDataSituacao) <= fimDoPeriodo Then
                If DescData = "" Then DescData = " - " & strDataSituacao
                l.Add("TR " & DescData)
            ElseIf (ehAnulacao AndAlso CDate(strDataSituacao) <= fimDoPeriodo) Then
                If DescData = "" Then DescData = " - " & strDataSituacao
                l.Add("AM " & DescData)
            ElseIf (ehExcluidoPorFaltas AndAlso CDate(strDataSituacao) <= fimDoPeriodo) Then
                If DescData = "" Then DescData = " - " & strDataSituacao
                l.Add("EF " & DescData)
            ElseIf (ehMT AndAlso CDate(strDataSituacao) <= fimDoPeriodo) Then
                If DescData = "" Then DescData = " - " & strDataSituacao
                l.Add("MT " & DescData)
            Else
                l.Add("")
            End If

            l.Add(identAluno.NumeroProcesso)
            result.Rows.Add(l.ToArray)
        Next

        Dim legenda As String = ""
        ' Each shown alínea appears once, ordered by Sigla, as "Sigla - Descricao; ", and the
        ' joined text becomes the Legenda column.
        For Each item In pesquisados.Distinct.OrderBy(Function(x) x.Sigla)
            legenda += item.Sigla & " - " & item.Descricao & "; "
        Next
        result.AddColumn("Legenda", legenda)
        Return result.Sort(If(nOrdem, "Num_Matricula", "Nome"), True).ToTable()
    End Function

    Private Function Faltas(faltasAcumuladas As Boolean, lIdMatricula As List(Of Integer), inicio As Date, termo As Date) As DataTable
        ' Counts absence records per enrolment line and absence type for the given enrolments; the
        ' statement is built as text, with the ids inlined by BuildIN.
        Dim sql = DB.Select(LinhaMatricula.Columns.Pk_LinhaMatricula, TempoTipoFaltum.Columns.Fk_TipoFalta, "COUNT(" & LinhaMatriculaFaltum.Columns.Pk_LinhaMatriculaFalta & ")").From(LinhaMatricula.Schema).InnerJoin(LinhaMatriculaFaltum.Fk_LinhaMatriculaColumn, LinhaMatricula.Pk_LinhaMatriculaColumn).InnerJoin(TempoTipoFaltum.Fk_LinhaMatriculaFaltaColumn, LinhaMatriculaFaltum.Pk_LinhaMatriculaFaltaColumn).BuildSqlStatement & " Where " & LinhaMatricula.Columns.Fk_Matricula & " IN " & UtilService.BuildIN(lIdMatricula, "")
        If Not faltasAcumuladas Then
            ' Style 105 reads the dd-MM-yyyy text. With faltasAcumuladas, absences are counted
            ' with no date limit.
            sql += " AND " & LinhaMatriculaFaltum.Columns.DataFalta & " >= CONVERT(DATETIME, '" & inicio.ToString("dd-MM-yyyy") & "', 105) AND " & LinhaMatriculaFaltum.Columns.DataFalta & " <= CONVERT(DATETIME, '" & termo.ToString("dd-MM-yyyy") & "', 105)"
        End If
        ' Only types 1 and 4 are counted, the two that DaCenas reads; grouping by line and type
        ' puts the count in column 2.
        sql += " AND " & TempoTipoFaltum.Columns.Fk_TipoFalta & " IN (1, 4) GROUP BY " & LinhaMatricula.Columns.Pk_LinhaMatricula & ", " & TempoTipoFaltum.Columns.Fk_TipoFalta

        Return GalmelioMais.Core.SQL.Q(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, sql, GalmelioMais.Core.SQL.EmptyParam)
    End Function

    Private Function Matriculas(idTurma As Integer) As DataTable
        ' Returns one row per enrolment line and module for the class, reached through
        ' OfertaCurricular. The left join keeps lines without modules, with an empty module and
        ' Nota.
        Return DB.Select(Matricula.Columns.Pk_Matricula, Matricula.Columns.Fk_Aluno, Matricula.Columns.NumeroOrdemTurma, MatrizCurricular.Columns.Fk_Disciplina, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, LinhaMatricula.Columns.Pk_LinhaMatricula, LinhaMatricula.Columns.Fk_SituacaoMatricula, Matricula.Columns.DataMatricula, LinhaMatricula.Columns.DataSituacao, LinhaMatriculaModulo.Columns.Fk_Modulo, LinhaMatriculaModulo.Columns.Nota).From(Matricula.Schema).InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn).LeftOuterJoin(LinhaMatriculaModulo.Fk_LinhaMatriculaColumn, LinhaMatricula.Pk_LinhaMatriculaColumn).InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn).InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(idTurma).ExecuteDataSet().Tables(0)
    End Function

    ''' <summary>
    ''' Loads every module grade record of the listed students, with discipline, option group,
    ''' module, alínea, grade, date, equivalence flag and status.
    ''' </summary>
    Private Function Habilitacoes(lIdAlunos As List(Of Integer), semEquivalencias As Boolean) As DataTable
        Dim habilitacoesDT As DataTable
        Dim sql_Hab = DB.Select(HabilitacoesRecorrente.Columns.Fk_Aluno, HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina, HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina, HabilitacoesRecorrenteDisciplina.Columns.Fk_Componente, HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Modulo, HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Alinea, HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, HabilitacoesRecorrenteDisciplinasModulo.Columns.DataNota, HabilitacoesRecorrenteDisciplinasModulo.Columns.NotaEquivalencia, HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Situacao).From(HabilitacoesRecorrente.Schema)
        sql_Hab = sql_Hab.InnerJoin(HabilitacoesRecorrenteDisciplina.Fk_HabilitacoesRecorrenteColumn, HabilitacoesRecorrente.Pk_HabilitacoesRecorrenteColumn)
        sql_Hab = sql_Hab.InnerJoin(HabilitacoesRecorrenteDisciplinasModulo.Fk_HabilitacoesRecorrenteDisciplinasColumn, HabilitacoesRecorrenteDisciplina.Pk_HabilitacoesRecorrenteDisciplinasColumn)
        Dim Select_Sql_Hab = sql_Hab.BuildSqlStatement
        ' The leading -1 keeps the IN list valid SQL when there are no students.
        Select_Sql_Hab += " Where Fk_Aluno In (-1" & If(lIdAlunos.Count > 0, "," & lIdAlunos.ToCsv, "") & ") "
        habilitacoesDT = GalmelioMais.Core.SQL.Q(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, Select_Sql_Hab, GalmelioMais.Core.SQL.EmptyParam)
        Return habilitacoesDT
    End Function

    Private Function Identificacao(lIdAlunos As List(Of Integer)) As List(Of DALIDENT.IdentAluno)
        ' A list holding only -1 replaces an empty id list, so the In filter always has a value.
        Return (New DALIDENT.IdentAlunoCollection).Where(DALIDENT.IdentAluno.Columns.Pk_IdentAluno, SubSonic.Comparison.In, If(lIdAlunos.Count > 0, lIdAlunos, New List(Of Integer) From {-1})).Load().ToList
    End Function

    ''' <summary>
    ''' Returns True when every line of the enrolment has this status; an enrolment with no lines
    ''' also gives True, since 0 = 0. The two helpers below follow the same rule.
    ''' </summary>
    Private Function EExcluidoPorFaltasAverbamento(idMatricula As Integer) As Boolean
        Dim l = (New LinhaMatriculaCollection()).Where(LinhaMatricula.Columns.Fk_Matricula, idMatricula).Load().ToList()
        Return l.Count = l.FindAll(Function(x) x.Fk_SituacaoMatricula = Enumerados.SituacaoLinhaMatricula.ExcluidoFaltas).Count()
    End Function

    Private Function EAnulacaoAverbamento(idMatricula As Integer) As Boolean
        Dim l = (New LinhaMatriculaCollection()).Where(LinhaMatricula.Columns.Fk_Matricula, idMatricula).Load().ToList()
        Return l.Count = l.FindAll(Function(x) x.Fk_SituacaoMatricula = Enumerados.SituacaoLinhaMatricula.Anulada).Count()
    End Function

    Private Function EMTAverbamento(idMatricula As Integer) As Boolean
        Dim l = (New LinhaMatriculaCollection()).Where(LinhaMatricula.Columns.Fk_Matricula, idMatricula).Load().ToList()
        Return l.Count = l.FindAll(Function(x) x.Fk_SituacaoMatricula = Enumerados.SituacaoLinhaMatricula.MT).Count()
    End Function
End Class
End Namespace
