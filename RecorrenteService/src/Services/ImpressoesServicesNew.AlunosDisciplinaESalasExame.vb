' Builds printable student lists as DataTables for a discipline. ImprimirMapa24 lists the students
' enrolled in a school year, optionally limited to one discipline, with their class and enrollment
' situation. ImprimirMapa25 finds one recovery exam and shares its registered students out among
' the exam's rooms, giving one table per room. Both get student identities through DaIdentAlunos,
' which batch-loads identity records from a separate data source keyed by student id. Both fill
' the Turma column as "class designation##situation description", where a nonzero situation from
' SituacaoModuloService.GetSitacao replaces the enrollment's own situation.
Imports GalmelioDal.DALIDENT
Imports TelsaTraDAL.DAL
Imports SubSonic
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioMais.Core.Extensions.Data

Namespace Services


    Partial Public Class ImpressoesServicesNew

        ''' <summary>
        ''' Adds one output row per query row, so when pkDisciplina is 0 a student enrolled in
        ''' several disciplines or classes of the year can appear more than once.
        ''' </summary>
        Public Function ImprimirMapa24(pkDisciplina As Integer, anoLectivo As Integer, periodo As Integer) As DataTable

            Dim dt As New DataTable
            dt.Columns.Add("Numero", GetType(Integer))
            dt.Columns.Add("Nome", GetType(String))
            dt.Columns.Add("Turma", GetType(String))

            dt.AcceptChanges()

            ' DISTINCT covers the whole select list, so rows collapse only when all six columns
            ' match; enrollment lines whose situation is 2, 3 or 5 are left out.
            Dim sqlQuery As SqlQuery = TelsaTraDAL.DAL.DB.Select(
                "DISTINCT " & Matricula.Columns.Fk_Aluno & " Fk_Aluno",
                LinhaMatricula.Columns.Fk_SituacaoMatricula,
                Turma.Columns.Designacao & " Designacao",
                Turma.Columns.Fk_Ano,
                MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar,
                MatrizCurricular.Columns.Fk_Disciplina).
                From(Matricula.Schema).
                InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn).
                InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn).
                InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).
                InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).
                InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn).
                Where(Turma.Columns.AnoLectivo).IsEqualTo(anoLectivo).
                And(LinhaMatricula.Columns.Fk_SituacaoMatricula).NotIn(2, 3, 5)

            ' Zero means no discipline filter, so every discipline of the year is returned.
            If pkDisciplina <> 0 Then sqlQuery.And(MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(pkDisciplina)

            Dim dtb As DataTable = sqlQuery.ExecuteDataSet.Tables(0)


            ' Identities are fetched once for all students, not per row. DaIdentAlunos returns a
            ' key for every id passed, so the dictionary lookup in the loop finds an entry even
            ' for a student with no identity record and yields an empty IdentAluno.
            Dim listDicIdentAluno = DaIdentAlunos(dtb.Distinct("Fk_Aluno").ToList())

            ' All situations are loaded once and searched in memory for each row's description.
            Dim listSitaucoes = (New SituacaoMatriculaCollection).Load.GetList()

            Dim alunoIdent As IdentAluno
            For Each dr As DataRow In dtb.Rows


                Dim idAluno As Integer = dr.Try("Fk_Aluno", 0)

                alunoIdent = listDicIdentAluno(idAluno)

                Dim idSituacaoMatricula = dr.Try(LinhaMatricula.Columns.Fk_SituacaoMatricula, 0)
                Dim fkAno As Integer = dr.Try(Turma.Columns.Fk_Ano, 0)
                Dim fkGrupoOpcao As Integer = dr.Try(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, 0)
                Dim fkDisciplina As Integer = dr.Try(MatrizCurricular.Columns.Fk_Disciplina, 0)

                ' Looks up the module situation from the student, discipline, option group, year
                ' and the period argument. A nonzero result overrides the enrollment situation:
                ' with enrollment situation 1 and module situation 7, the description of 7 is
                ' printed.
                Dim idSituacaoModulo = SituacaoModuloService.GetSitacao(idAluno, fkDisciplina, fkGrupoOpcao, fkAno, periodo)

                If Not idSituacaoModulo = 0 Then
                    idSituacaoMatricula = idSituacaoModulo
                End If


                ' Turma joins the class designation and the situation description with "##". A
                ' class "10A" gives "10A##" followed by the description.
                dt.Rows.Add(alunoIdent.NumeroProcesso,
                            alunoIdent.Nome,
                            dr.Try("Designacao", "") & "##" & listSitaucoes.Find(Function(s As SituacaoMatricula)
                                                                                      Return s.Pk_SituacaoMatricula = idSituacaoMatricula
                                                                                  End Function).Descricao)


            Next

            ' Marks the added rows as unchanged before the table is returned.
            dt.AcceptChanges()

            dt.Sort("Nome")

            Return dt
        End Function
        ''' <summary>
        ''' Loads identity records for the given student ids and returns them keyed by
        ''' Pk_IdentAluno. The ids are queried in the chunks from UtilService.GetSplittedList, with
        ''' one IN query per chunk. Every input id ends up as a key, so callers can index the result
        ''' without checking. A duplicate id just rewrites the same key.
        ''' </summary>
        Public Shared Function DaIdentAlunos(idsAlunos As List(Of Integer)) As Dictionary(Of Integer, IdentAluno)
            Dim dic As New Dictionary(Of Integer, IdentAluno)

            Dim identAlunos As IdentAlunoCollection
            For Each ids As List(Of Integer) In UtilService.GetSplittedList(idsAlunos)
                ' Within each chunk the records come ordered by name, and they are added to the
                ' dictionary in that order.
                identAlunos = GalmelioDal.DALIDENT.DB.Select().From(IdentAluno.Schema).Where(IdentAluno.Columns.Pk_IdentAluno).In(ids).OrderAsc(IdentAluno.Columns.Nome).ExecuteAsCollection(Of IdentAlunoCollection)()

                For Each alunoIdent As IdentAluno In identAlunos
                    dic(alunoIdent.Pk_IdentAluno) = alunoIdent
                Next
            Next
            ' Ids with no identity record map to a new empty IdentAluno instead of being absent.
            For Each id As Integer In idsAlunos.Where(Function(i As Integer) Not dic.ContainsKey(i))
                dic(id) = New IdentAluno()
            Next

            Return dic
        End Function
        ''' <summary>
        ''' Returns one table per exam room that received students, with columns Numero, Nome, Turma
        ''' and Sala. The list is empty when no exam matches or the exam has no rooms.
        ''' </summary>
        Public Function ImprimirMapa25(pkEpoca As Integer, nomeDisciplina As String, modulo As String, sala As String, anolectivo As Integer, periodo As Integer) As List(Of DataTable)

            Dim lista As New List(Of DataTable)

            ' The discipline name may carry an option-group suffix. The suffix is stripped before
            ' the discipline lookup and mapped to a fixed group id. Without a suffix the group
            ' stays 0. If several suffixes are present, the later check wins.
            Dim pkGrupoOpcaoDisciplinar As Integer = 0
            If nomeDisciplina.Contains(" (Geral 10/11)") Then
                nomeDisciplina = nomeDisciplina.Replace(" (Geral 10/11)", "")
                pkGrupoOpcaoDisciplinar = 21

            End If
            If nomeDisciplina.Contains(" (Esp. 10/11)") Then
                nomeDisciplina = nomeDisciplina.Replace(" (Esp. 10/11)", "")
                pkGrupoOpcaoDisciplinar = 24

            End If
            If nomeDisciplina.Contains(" (Esp. 12)") Then
                nomeDisciplina = nomeDisciplina.Replace(" (Esp. 12)", "")
                pkGrupoOpcaoDisciplinar = 43

            End If

            ' The discipline is loaded by its trimmed full name. Its Pk_Disciplina then filters
            ' both the exam lookup and the enrollment query.
            Dim disciplinaSel As New Disciplina(Disciplina.Columns.NomeExtenso, Trim(nomeDisciplina))

            ' The exam must match the epoch, the discipline, the exact module string and the
            ' option group; only the first match is used.
            Dim exames As ExameRecuperacao = (From ex As ExameRecuperacao In
                                                 TelsaTraDAL.DAL.DB.Select().From(ExameRecuperacao.Schema).
                                                 Where(ExameRecuperacao.Columns.Fk_EpocaRecuperacao).IsEqualTo(pkEpoca).
                                                 And(ExameRecuperacao.Columns.Fk_Disciplina).IsEqualTo(disciplinaSel.Pk_Disciplina).
                                                 And(ExameRecuperacao.Columns.IDsModulos).IsEqualTo(modulo).
                                                 And(ExameRecuperacao.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(pkGrupoOpcaoDisciplinar).
                                                 ExecuteAsCollection(Of ExameRecuperacaoCollection)() Select ex).FirstOrDefault()

            ' With no matching exam the empty list is returned. Otherwise the exam's registered
            ' students are loaded into a dictionary that acts as the pool for room assignment.
            If exames Is Nothing OrElse exames.Pk_ExameRecuperacao = 0 Then Return lista

            '0. Alunos Para Tirar o Exame, lista de PK
            Dim dicInscritosExame = DaIdentAlunos(New InscricaoExameCollection().Where(InscricaoExame.Columns.Fk_ExameRecuperacao,
                      exames.Pk_ExameRecuperacao).Load().Distinct(InscricaoExame.Columns.Fk_Aluno).ToList())


            '4. Case de Decrição de Situação

            Dim SitaucaoMatriculas = (New SituacaoMatriculaCollection).Load.GetList()


            '1.1. Salas para Examese seus parametrops
            Dim salasNoExame As List(Of SalaNoExame) = (From se As SalaNoExame In New SalaNoExameCollection().Where(SalaNoExame.Columns.Fk_ExameRecuperacao,
                    exames.Pk_ExameRecuperacao).Load() Select se).ToList()
            ' With no rooms no tables are produced, even if students are registered.
            If salasNoExame.Count = 0 Then Return lista

            ' Details for all rooms are loaded in one IN query over the distinct room ids.
            Dim salas = (From s As SalaParaExame In New SalaParaExameCollection().Where(SalaParaExame.Columns.Pk_SalaParaExame,
                                                                                    Comparison.In, salasNoExame.Distinct(SalaNoExame.Columns.Fk_SalaParaExame)).Load()
                         Select s).ToList()


            ' Rooms are filled in the order of salasNoExame. Each room takes up to its Lutacao
            ' count from the remaining pool and removes those students, so no student lands in two
            ' rooms. Students beyond the total capacity appear in no table. With 30 registered and
            ' two rooms of 20, the first room gets 20 and the second gets 10.
            For Each salaEx As SalaNoExame In salasNoExame
                Dim dt As New DataTable
                dt.Columns.Add("Numero", GetType(Integer))
                dt.Columns.Add("Nome", GetType(String))
                dt.Columns.Add("Turma", GetType(String))
                dt.Columns.Add("Sala", GetType(String))


                dt.AcceptChanges()

                Dim idSala = salaEx.Fk_SalaParaExame

                Dim salaParaEx As SalaParaExame = salas.Find(Function(s As SalaParaExame)
                                                                 Return s.Pk_SalaParaExame = idSala
                                                             End Function)

                Dim contadorAlunos = salaEx.Lutacao

                ' ToList copies the taken entries before they are removed; removing from the
                ' dictionary while still enumerating it would throw.
                Dim ListParAlunos As List(Of KeyValuePair(Of Integer, IdentAluno)) = (From ap As KeyValuePair(Of Integer, IdentAluno) In dicInscritosExame Take contadorAlunos).ToList()

                For Each kvAp In ListParAlunos

                    dicInscritosExame.Remove(kvAp.Key)

                Next


                ' A room reached after earlier rooms emptied the pool gets no students and
                ' produces no table.
                If ListParAlunos.Count = 0 Then Continue For

                '2. Turmas dos Alunos a Examinar
                Dim turmasDtb As DataTable = TelsaTraDAL.DAL.DB.Select(
                    "DISTINCT " & Matricula.Columns.Fk_Aluno & " Fk_Aluno",
                    LinhaMatricula.Columns.Fk_SituacaoMatricula,
                    Turma.Columns.Designacao & " Designacao",
                    Turma.Columns.Fk_Ano).
                    From(Matricula.Schema).
                    InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn).
                    InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn).
                    InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).
                    InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).
                    InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn).
                    Where(Turma.Columns.AnoLectivo).IsEqualTo(anolectivo).
                    And(LinhaMatricula.Columns.Fk_SituacaoMatricula).NotIn(2, 3, 5).
                    And(MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(disciplinaSel.Pk_Disciplina).
                    And(Matricula.Columns.Fk_Aluno).In(ListParAlunos.Select(Function(s) s.Key)).ExecuteDataSet().Tables(0)

                ' The enrollment rows for this room's students in the selected discipline and year
                ' come from the single query above. Each student's rows are picked by Fk_Aluno and
                ' only the first is used.
                For Each kvAlunoExameSala In ListParAlunos

                    Dim rows As DataRow() = turmasDtb.Select("Fk_Aluno = " & kvAlunoExameSala.Key)

                    ' A student with no matching enrollment keeps "--##--", which keeps the same
                    ' "class##situation" shape.
                    Dim strTurmaAno = "--##--"

                    If rows.Count > 0 Then

                        Dim fkAno As Integer = rows.First.Try(Turma.Columns.Fk_Ano, 0)

                        ' Unlike ImprimirMapa24, the option group here comes from the
                        ' discipline-name suffix, not from the curriculum row.
                        Dim idSituacaoModulo = SituacaoModuloService.GetSitacao(kvAlunoExameSala.Key, disciplinaSel.Pk_Disciplina, pkGrupoOpcaoDisciplinar, fkAno, periodo)

                        ' A zero module situation falls back to the enrollment's own situation
                        ' description.
                        If idSituacaoModulo = 0 Then
                            Dim idsit = rows(0).Try(LinhaMatricula.Columns.Fk_SituacaoMatricula, 0)

                            strTurmaAno = rows(0).Try("Designacao", "") & "##" & SitaucaoMatriculas.Find(Function(s As SituacaoMatricula)
                                                                                                             Return s.Pk_SituacaoMatricula = idsit
                                                                                                         End Function).Descricao
                        Else
                            strTurmaAno = rows(0).Try("Designacao", "") & "##" & SitaucaoMatriculas.Find(Function(s As SituacaoMatricula)
                                                                                                             Return s.Pk_SituacaoMatricula = idSituacaoModulo
                                                                                                         End Function).Descricao
                        End If

                    End If

                    ' The Sala column receives the room record found for this room.
                    dt.Rows.Add(kvAlunoExameSala.Value.NumeroProcesso, kvAlunoExameSala.Value.Nome, strTurmaAno, salaParaEx)

                Next

                dt.AcceptChanges()

                ' Only tables that hold rows are added to the result.
                If Not dt.Rows.Count = 0 Then lista.Add(dt)

            Next

            Return lista
        End Function

    End Class

End Namespace
