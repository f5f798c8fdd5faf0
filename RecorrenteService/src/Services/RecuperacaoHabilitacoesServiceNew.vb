' Imports recurrent students' habilitations and course grades from enrolment data, running at most
' once per marker row. CallStuff holds a shared lock and checks a log row with a fixed progress
' key. If that row is absent, it runs Recupera, then Recupera2, then the course transfer, and
' saves the marker last. Recupera creates a curriculum for students who have no habilitation and
' copies discipline and module grades from per-enrolment lookup tables. Recupera2 groups one wide
' join by student and course, finds or creates the matching habilitation, and copies module
' grades, dates and flags onto it.
Imports System.Data
Imports ServiceStack.Text
Imports GalmelioDal
Imports TelsaTraDAL
Imports TelsaTraDAL.SubSonicHelper.ConnString
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioMais.Core.Extensions.Data
Imports RecorrenteService.DALDTOs
Imports deb = System.Diagnostics.Debug


Namespace Services

    Public Class RecuperacaoHabilitacoesServiceNew

        ''' <summary>
        ''' Shared, so every instance in the process takes the same lock and two imports cannot
        ''' overlap.
        ''' </summary>
        Private Shared Semaforo As New Object

        Sub CallStuff(user As String)
            SyncLock Semaforo
                ' Looks up the marker row by progress key. A row that is not new means an earlier
                ' run completed, so the call returns without doing anything.
                Dim lLog As New DAL.Log(DAL.Log.Columns.ProgressKey, "0984d6fe-0490-42cb-9cff-69a92e03cc21")
                If Not lLog.IsNew Then
                    Return
                End If
                lLog.Data = Date.Now
                lLog.Assuntos = "Importação Hab. e Cursos"
                lLog.ProgressKey = "0984d6fe-0490-42cb-9cff-69a92e03cc21"
                ' The marker is saved only after every step has completed. If a step throws,
                ' no row is written and a later call runs the import again.
                Dim lTransfServ2 As New TransferenciaDeCursosServiceNew

                ' The two recovery passes and the course transfer run in sequence inside the lock.
                Recupera(user)
                Recupera2(user)

                lTransfServ2.TransitaCursos()
                lLog.Save()
            End SyncLock
        End Sub

        ''' <summary>
        ''' Works only with enrolments that some Habilitacao row references, and only with students
        ''' who have no HabilitacoesRecorrente row yet. It builds the curriculum, fills in grades
        ''' from the lookup dictionaries, then saves modules, disciplines and the habilitation in
        ''' that order.
        ''' </summary>
        Sub Recupera(user As String)
            Dim lHabServ2 As New HabilitacoesServiceNew
            Dim utilService As New UtilService
            ' Holds the distinct enrolment keys (Fk_Matricula) taken from every loaded Habilitacao
            ' row.
            Dim lListaIDsTurma As List(Of Integer) = (New DAL.HabilitacaoCollection).Load.Distinct(DAL.Habilitacao.Columns.Fk_Matricula).ToList
            Dim lMatriculas = DaListaMatriculas(lListaIDsTurma)
            Dim lIDsAlunos As IEnumerable(Of Integer) = lMatriculas.Distinct(DAL.Matricula.Columns.Fk_Aluno)

            ' Loads every HabilitacoesRecorrente row and filters in memory to the students found
            ' above.
            Dim lHabilitacoes = (From h In (New DAL.HabilitacoesRecorrenteCollection).Load.ToList() Where lIDsAlunos.Contains(h.Fk_Aluno)).ToList()
            Dim lCursoIDPorMatriculaID = DaCursoDaMatricula(lListaIDsTurma)
            Dim lDisciplinasDaMatricula = DaDisciplinasDaMatricula(lListaIDsTurma)

            Dim lModulosPorMatricula = DaModulosDasMatriculas(lListaIDsTurma)

            For Each iMat In lMatriculas
                ' Matches on student only, so a student with a habilitation in any course is
                ' skipped entirely.
                Dim lHab = lHabilitacoes.Find(Function(x) x.Fk_Aluno = iMat.Fk_Aluno)

                If lHab Is Nothing AndAlso lCursoIDPorMatriculaID.ContainsKey(iMat.Pk_Matricula) Then
                    ' Enrolments for which the joins in DaCursoDaMatricula found no course are
                    ' skipped.
                    lHabServ2.CriaCurriculoNasHabilitacoes(lCursoIDPorMatriculaID(iMat.Pk_Matricula), iMat.Fk_Aluno)
                    ' Reloads the student's habilitations after the curriculum is created and
                    ' picks the one for this enrolment's course.
                    Dim lHabAluno As DTOHabilitacaoDoAluno = lHabServ2.DaListaHabilitacoesDoAluno(iMat.Fk_Aluno).Find(Function(x) x.FK_Curso = lCursoIDPorMatriculaID(iMat.Pk_Matricula))
                    ' Both dictionaries have a key for every requested enrolment, possibly with an
                    ' empty array, so these lookups need no ContainsKey check.
                    Dim lDisciplinas = lDisciplinasDaMatricula(iMat.Pk_Matricula)
                    Dim lModulos = lModulosPorMatricula(iMat.Pk_Matricula)

                    For Each lRow As DataRow In lDisciplinas
                        ' Null or unreadable keys become 0. A discipline row is matched on both
                        ' its discipline and its option group.
                        Dim lFK_Disc = utilService.TryGetValue(lRow(DAL.Disciplina.Columns.Pk_Disciplina), 0)
                        Dim lFK_Grupo = utilService.TryGetValue(lRow(DAL.MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar), 0)
                        Dim lHabDisc = lHabAluno.ListaDisciplinasHabilitacao.Find(Function(x) x.FK_Disciplina = lFK_Disc And x.FK_GrupoOpcaoDisciplinar = lFK_Grupo)
                        ' Disciplines in the data that have no counterpart in the habilitation are
                        ' left untouched.
                        If lHabDisc Is Nothing Then

                        Else
                            lHabDisc.ClassificacaoFinal = utilService.TryGetValue(lRow(DAL.LinhaMatricula.Columns.ClassificacaoFinal), 0.0)
                            Dim iLM As Double = utilService.TryGetValue(lRow(DAL.LinhaMatricula.Columns.Pk_LinhaMatricula), 0.0)
                            ' A zero line key means the row has no enrolment line, so no modules
                            ' can be matched for it.
                            If iLM = 0 Then

                            Else
                                ' Selects the module rows that belong to this discipline's
                                ' enrolment line.
                                Dim lModulosDaDisc = lModulos.Where(Function(x) utilService.TryGetValue(x(DAL.LinhaMatricula.Columns.Pk_LinhaMatricula), 0) = iLM)
                                For Each lModRow In lModulosDaDisc
                                    Dim lFK_Mod = utilService.TryGetValue(lModRow("Fk_ModuloCurricular"), 0)
                                    Dim lHabDiscMod = lHabDisc.ListaModulos.Find(Function(x) x.FK_Modulo = lFK_Mod)
                                    If lHabDiscMod Is Nothing Then

                                    Else
                                        lHabDiscMod.Nota = utilService.TryGetValue(lModRow.Item("Nota"), 0)
                                        ' A value that is not a date is replaced with 1900-01-01.
                                        lHabDiscMod.DataNota = If(IsDate(lModRow.Item("DataNota")), lModRow.Item("DataNota"), New Date(1900, 1, 1))
                                        lHabDiscMod.NotaEquivalencia = utilService.TryGetValue(lModRow.Item("NotaPorEquivalencia"), False)
                                        ' Each module that receives a grade gets status 6, the
                                        ' same value Recupera2 uses.
                                        lHabDiscMod.FK_Situacao = 6
                                    End If
                                Next
                                ' Modules are saved per discipline. The discipline list and the
                                ' habilitation are saved once each, after the loop.
                                lHabServ2.GuardaModulos(lHabDisc.ListaModulos, user)
                            End If
                        End If
                    Next
                    lHabServ2.GuardaDisciplinas(lHabAluno.ListaDisciplinasHabilitacao, user)
                    lHabServ2.GuardaHabilitacao(lHabAluno, user)
                End If
            Next

        End Sub

        Private Function DaListaMatriculas(lIDsMatricula As List(Of Integer)) As List(Of DAL.Matricula)
            Return DAL.DB.Select().From(DAL.Matricula.Schema).Where(DAL.Matricula.Columns.Pk_Matricula).In(lIDsMatricula).ExecuteAsCollection(Of DAL.MatriculaCollection).GetList()
        End Function

        Private Function DaCursoDaMatricula(lIDsMatriculas As List(Of Integer)) As Dictionary(Of Integer, Integer)
            ' Joins enrolment, line, shift offer, curricular offer, matrix and course to get
            ' distinct enrolment–course pairs.
            Dim lResults = DAL.DB.Select("DISTINCT " & DAL.Matricula.Columns.Pk_Matricula,
                                         DAL.Curso.Columns.Pk_Curso).From(DAL.Matricula.Schema).InnerJoin(DAL.LinhaMatricula.Fk_MatriculaColumn, DAL.Matricula.Pk_MatriculaColumn).InnerJoin(DAL.OfertaTurno.Pk_OfertaTurnoColumn, DAL.LinhaMatricula.Fk_OfertaTurnoColumn).InnerJoin(DAL.OfertaCurricular.Pk_OfertaCurricularColumn, DAL.OfertaTurno.Fk_OfertaCurricularColumn).InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn).InnerJoin(DAL.Curso.Pk_CursoColumn, DAL.MatrizCurricular.Fk_CursoColumn).Where(DAL.Matricula.Columns.Pk_Matricula).In(lIDsMatriculas).ExecuteDataSet().Tables(0)

            Dim lDic As New Dictionary(Of Integer, Integer)
            For Each row As DataRow In lResults.Rows
                ' The indexer overwrites, so the last pair wins. For example, rows (12, 3) and
                ' then (12, 4) leave key 12 mapped to course 4.
                lDic(row.Try(DAL.Matricula.Columns.Pk_Matricula, 0)) = row.Try(DAL.Curso.Columns.Pk_Curso, 0)
            Next
            Return lDic
        End Function

        Private Function DaDisciplinasDaMatricula(lIDsMatriculas As List(Of Integer)) As Dictionary(Of Integer, DataRow())
            Dim lDic As New Dictionary(Of Integer, DataRow())
            ' Returns one row per enrolment line with its discipline, option group and final
            ' classification.
            Dim lResults = DAL.DB.Select("DISTINCT " & DAL.LinhaMatricula.Columns.Fk_Matricula,
                                         DAL.LinhaMatricula.Columns.Pk_LinhaMatricula,
                                         DAL.Disciplina.Columns.Pk_Disciplina,
                                         DAL.MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar,
                                         DAL.LinhaMatricula.Columns.ClassificacaoFinal).From(DAL.LinhaMatricula.Schema).InnerJoin(DAL.OfertaTurno.Pk_OfertaTurnoColumn, DAL.LinhaMatricula.Fk_OfertaTurnoColumn).InnerJoin(DAL.OfertaCurricular.Pk_OfertaCurricularColumn, DAL.OfertaTurno.Fk_OfertaCurricularColumn).InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn).InnerJoin(DAL.Disciplina.Pk_DisciplinaColumn, DAL.MatrizCurricular.Fk_DisciplinaColumn).Where(DAL.LinhaMatricula.Columns.Fk_Matricula).In(lIDsMatriculas).ExecuteDataSet().Tables(0)

            ' Every requested key gets an entry. For IDs {5, 7} with rows only for 5, entry 7
            ' holds an empty array.
            For Each lIdM In lIDsMatriculas
                ' DataTable.Select filters the in-memory result by a concatenated integer
                ' expression. It runs once for each enrolment.
                Dim lRows = lResults.Select(DAL.LinhaMatricula.Columns.Fk_Matricula & " = " & lIdM)
                lDic(lIdM) = lRows
            Next

            Return lDic
        End Function

        Private Function DaModulosDasMatriculas(lIDsMatriculas As List(Of Integer)) As Dictionary(Of Integer, DataRow())
            Dim lDic As New Dictionary(Of Integer, DataRow())

            ' Reads module grades from the temporary line-module and distribution tables, joined
            ' to the enrolment lines.
            Dim lSQL As String = "select Fk_Matricula,Pk_LinhaMatricula,Nota,DataNota,NotaPorEquivalencia,Fk_ModuloCurricular "
            lSQL &= "From m_LinhaMatricula "
            lSQL &= "join m_LinhaMatriculaModulo_tmp on pk_linhamatricula = Fk_LinhaMatricula "
            lSQL &= "join m_DistribuicaoModulo_tmp on fk_distribuicaomodulo = Pk_DistribuicaoModulo "
            lSQL &= "Where Fk_Matricula In " & UtilService.BuildIN(lIDsMatriculas, "")
            ' Runs against the Recorrente connection. The grouping below follows the same
            ' per-enrolment pattern as the disciplines lookup.
            Dim lResults = (New UtilService).GetDataSet(SubsonicProviderHelpers.Recorrente, lSQL).Tables(0)

            For Each lIdM In lIDsMatriculas
                Dim lRows = lResults.Select(DAL.LinhaMatricula.Columns.Fk_Matricula & " = " & lIdM)
                lDic(lIdM) = lRows
            Next

            Return lDic
        End Function

        ''' <summary>
        ''' Unlike Recupera, this covers every student–course pair found in the temporary module
        ''' grades, whether or not a habilitation already exists. It also copies ProvaRecuperacao.
        ''' Only modules and disciplines are saved here.
        ''' </summary>
        Sub Recupera2(user As String)
            Dim utilService As New UtilService
            Dim lHabServ2 As New HabilitacoesServiceNew
            ' C_ModuloCurricular opens the FROM clause, but its ON condition comes at the end,
            ' after the nested chain of inner joins. Each result row is one module grade for one
            ' enrolment line.
            Dim sSQL As String = "SELECT C_Curso.PK_Curso, C_Curso.Nome, C_Disciplina.PK_Disciplina, C_Disciplina.NomeExtenso, C_MatrizCurricular.FK_GrupoOpcaoDisciplinar, M_Turma.PK_Turma, M_Turma.FK_Ano, M_Turma.AnoLectivo, M_Turma.Designacao, M_LinhaMatricula.ClassificacaoFinal, M_Matricula.FK_Aluno, C_ModuloCurricular.PK_ModuloCurricular, C_ModuloCurricular.Numero, C_ModuloCurricular.Codigo, C_ModuloCurricular.Designacao AS Expr1, M_LinhaMatriculaModulo_tmp.Nota, M_LinhaMatriculaModulo_tmp.DataNota, M_LinhaMatriculaModulo_tmp.ProvaRecuperacao, M_LinhaMatriculaModulo_tmp.NotaPorEquivalencia, C_MatrizCurricular.Fk_ComponenteFormacao " &
                "FROM C_ModuloCurricular INNER JOIN C_Curso INNER JOIN C_MatrizCurricular ON C_Curso.PK_Curso = C_MatrizCurricular.FK_Curso INNER JOIN C_DistribuicaoCurricular ON C_MatrizCurricular.PK_MatrizCurricular = C_DistribuicaoCurricular.FK_MatrizCurricular INNER JOIN C_Disciplina ON C_MatrizCurricular.FK_Disciplina = C_Disciplina.PK_Disciplina INNER JOIN M_OfertaCurricular ON C_MatrizCurricular.PK_MatrizCurricular = M_OfertaCurricular.FK_MatrizCurricular INNER JOIN M_OfertaTurno ON M_OfertaCurricular.PK_OfertaCurricular = M_OfertaTurno.FK_OfertaCurricular INNER JOIN M_Turma ON M_OfertaCurricular.FK_Turma = M_Turma.PK_Turma INNER JOIN M_LinhaMatricula ON M_OfertaTurno.PK_OfertaTurno = M_LinhaMatricula.FK_OfertaTurno INNER JOIN M_Matricula ON M_LinhaMatricula.FK_Matricula = M_Matricula.PK_Matricula INNER JOIN M_LinhaMatriculaModulo_tmp ON M_LinhaMatricula.PK_LinhaMatricula = M_LinhaMatriculaModulo_tmp.FK_LinhaMatricula INNER JOIN M_DistribuicaoModulo_tmp ON M_LinhaMatriculaModulo_tmp.FK_DistribuicaoModulo = M_DistribuicaoModulo_tmp.PK_DistribuicaoModulo ON C_ModuloCurricular.PK_ModuloCurricular = M_DistribuicaoModulo_tmp.FK_ModuloCurricular"

            Dim lDS = (New UtilService).GetDataSet(SubsonicProviderHelpers.Recorrente, sSQL)

            Dim lDT = lDS.Tables(0)
            lDT.UnNullify

            ' ToTable with distinct set to True reduces the rows to unique student–course pairs,
            ' giving one iteration per habilitation.
            Dim lDT2 As DataTable = lDT.DefaultView.ToTable(True, DAL.Matricula.Columns.Fk_Aluno, DAL.Curso.Columns.Pk_Curso)


            For Each lRow As DataRow In lDT2.Rows
                Dim idAluno As Integer = lRow(DAL.Matricula.Columns.Fk_Aluno)
                Dim idCurso As Integer = lRow(DAL.Curso.Columns.Pk_Curso)

                ' Collects every joined row for this student and course. Discipline and module
                ' rows are then picked from this subset.
                Dim lRows = lDT.Select(DAL.Matricula.Columns.Fk_Aluno & " = " & idAluno & " AND " & DAL.Curso.Columns.Pk_Curso & " = " & idCurso)
                ' Gets the existing habilitation, or creates the curriculum and then reloads it.
                Dim lHab = DaHabilitacao(idAluno, idCurso)
                Dim lHabAluno As DTOHabilitacaoDoAluno = lHabServ2.DaHabilitacaoDoAluno(lHab.Pk_HabilitacoesRecorrente)

                For Each lHabDisc In lHabAluno.ListaDisciplinasHabilitacao
                    Dim lFK_Disc = lHabDisc.FK_Disciplina
                    Dim lFK_Grupo = lHabDisc.FK_GrupoOpcaoDisciplinar

                    ' Rows are matched on both discipline and option group, as in Recupera.
                    Dim lRowsD = lRows.Where(Function(x) x.Try(DAL.Disciplina.Columns.Pk_Disciplina, 0) = lFK_Disc And x.Try(DAL.MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, 0) = lFK_Grupo).ToList
                    If lRowsD.Count = 0 Then

                    Else
                        ' Takes the final classification from the first matching row.
                        lHabDisc.ClassificacaoFinal = utilService.TryGetValue(lRowsD(0)(DAL.LinhaMatricula.Columns.ClassificacaoFinal), 0)
                        For Each lHabMod In lHabDisc.ListaModulos
                            Dim lFK_Modulo As Integer = lHabMod.FK_Modulo
                            ' Uses the first row whose curricular module key equals the
                            ' habilitation module's key. Modules with no row keep their current
                            ' values.
                            Dim lRowMod = lRowsD.Find(Function(x) x.Try(DAL.ModuloCurricular.Columns.Pk_ModuloCurricular, 0) = lFK_Modulo)
                            If lRowMod Is Nothing Then

                            Else
                                lHabMod.Nota = utilService.TryGetValue(lRowMod("Nota"), 0)
                                ' An unreadable date falls back to 1900-01-01, the same fallback
                                ' Recupera uses.
                                lHabMod.DataNota = utilService.TryGetValue(lRowMod("DataNota"), New Date(1900, 1, 1))
                                lHabMod.NotaEquivalencia = utilService.TryGetValue(lRowMod("NotaPorEquivalencia"), False)
                                lHabMod.ProvaRecuperacao = utilService.TryGetValue(lRowMod("ProvaRecuperacao"), False)
                                lHabMod.FK_Situacao = 6
                            End If
                        Next
                        lHabServ2.GuardaModulos(lHabDisc.ListaModulos, user)
                    End If
                Next
                lHabServ2.GuardaDisciplinas(lHabAluno.ListaDisciplinasHabilitacao, user)
            Next
        End Sub

        ''' <summary>
        ''' Queries by student and course. If no row comes back or its key is 0, it creates the
        ''' curriculum and runs the same query again.
        ''' </summary>
        Private Function DaHabilitacao(idAluno As Integer, idCurso As Integer) As DAL.HabilitacoesRecorrente
            Dim lHabServ2 As New HabilitacoesServiceNew
            Dim lHab = DAL.DB.Select().From(DAL.HabilitacoesRecorrente.Schema).Where(DAL.HabilitacoesRecorrente.Columns.Fk_Aluno).IsEqualTo(idAluno).And(DAL.HabilitacoesRecorrente.Columns.Fk_Curso).IsEqualTo(idCurso).ExecuteSingle(Of DAL.HabilitacoesRecorrente)()
            If lHab Is Nothing OrElse lHab.Pk_HabilitacoesRecorrente = 0 Then
                lHabServ2.CriaCurriculoNasHabilitacoes(idCurso, idAluno)
                lHab = DAL.DB.Select().From(DAL.HabilitacoesRecorrente.Schema).Where(DAL.HabilitacoesRecorrente.Columns.Fk_Aluno).IsEqualTo(idAluno).And(DAL.HabilitacoesRecorrente.Columns.Fk_Curso).IsEqualTo(idCurso).ExecuteSingle(Of DAL.HabilitacoesRecorrente)()
            End If
            Return lHab
        End Function

    End Class

End Namespace
