' Manages registrations of students in recovery-period exams (época de recuperação): it reads
' registrations into per-student DTOs, writes the choices back, and answers yes/no registration
' checks. Each exam is identified by its period, discipline, option group and a module code
' string: "1" to "9" for single modules, or "123", "456", "789" for a whole year's block.
' DaIncricoesExames builds the rows from four sources: exam registrations, the student's recurrent
' habilitation modules (grades below 10 raise a module flag), enrolment lines, and the
' module-situation service. GuardaInscricao takes the same row shape back. It deletes deselected
' registrations at once, then inserts selected ones through DaExame and GravaInscricao. Option
' groups 21, 24 and 43 travel inside the discipline display name as suffixes, and the write path
' parses them back.
Imports RecorrenteService.DALDTOs
Imports GalmelioDal.DALIDENT
Imports TelsaTraDAL.DAL
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioMais.Core.Extensions.Data
Imports SubSonic
Imports System.ServiceModel

Namespace Services
''' <summary>
''' Holds no fields. Every call looks up the period again by year and name and queries the database
''' afresh, so calls do not depend on each other's order.
''' </summary>
Public Class InscricaoEpocaRecuperacaoService
    Implements IInscricoesEpocaRecup

    ''' <summary>
    ''' Builds one DTO per student who has at least one registration in exams of the given period.
    ''' The list of students comes only from registrations, so a student with habilitations but no
    ''' registration is not returned. Within each student, rows from exam registrations are added
    ''' first. Habilitation disciplines that have no exam are then appended with all exam flags
    ''' False.
    ''' </summary>
    Public Function DaIncricoesExames(nomeEpoca As String, ano As Integer, periodo As Integer, Optional idProfDT As Integer = 0) As List(Of DTOInscricaoAlunoExame) Implements IInscricoesEpocaRecup.DaIncricoesExames
        Dim res As New List(Of DTOInscricaoAlunoExame)
        ' If no period matches, id stays 0 and the exam query filters on foreign key 0.
        Dim epoca = TelsaTraDAL.DAL.DB.Select.From(EpocaRecuperacao.Schema).Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(ano).And(EpocaRecuperacao.Columns.NomeEpoca).IsEqualTo(nomeEpoca).ExecuteAsCollection(Of EpocaRecuperacaoCollection).FirstOrDefault
        Dim id As Integer = 0
        If epoca IsNot Nothing Then id = epoca.Pk_EpocaRecuperacao
        Dim lExames = (New ExameRecuperacaoCollection).Where(ExameRecuperacao.Columns.Fk_EpocaRecuperacao, id).Load.GetList
        ' The list is seeded with -99 so the IN clause below always has at least one element, even
        ' when the period has no exams.
        Dim lIdsExames As New List(Of Integer) From {-99}
        lIdsExames.AddRange(lExames.Distinct(Of Integer)(ExameRecuperacao.Columns.Pk_ExameRecuperacao))
        ' These are the registrations of every student in any exam of this period. They are
        ' filtered per student inside the loop.
        Dim lInscricoesExames = TelsaTraDAL.DAL.DB.Select.From(InscricaoExame.Schema).Where(InscricaoExame.Columns.Fk_ExameRecuperacao).In(lIdsExames).ExecuteAsCollection(Of InscricaoExameCollection).GetList
        Dim lIdsAlunos As New List(Of Integer) From {-99}
        lIdsAlunos.AddRange(lInscricoesExames.Distinct(Of Integer)(InscricaoExame.Columns.Fk_Aluno))
        ' Students are read from the identification database, while the other tables come from the
        ' main DAL connection.
        Dim lAluno = GalmelioDal.DALIDENT.DB.Select.From(IdentAluno.Schema).Where(IdentAluno.Columns.Pk_IdentAluno).In(lIdsAlunos).ExecuteAsCollection(Of IdentAlunoCollection).GetList

        'Nota: enquanto não há um Exame marcado para os alunos do 10, ano 11 ou 12, nunca traz habilitações, logo não aparecem no DataGrid != Escolher Inscição -> Depois de fixado o exame aparece.
        ' Situação Temporária.

        Dim SQLsitmatricula As SqlQuery
        ' Returns one distinct row per student, enrolment situation, discipline, option group and
        ' curricular year, for the given school year. Later, DataTable.Select on discipline, group
        ' and student picks from this in-memory table without issuing more queries.
        SQLsitmatricula = TelsaTraDAL.DAL.DB.Select("DISTINCT " & Matricula.Columns.Fk_Aluno, LinhaMatricula.Columns.Fk_SituacaoMatricula, MatrizCurricular.Columns.Fk_Disciplina, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, Turma.Columns.Fk_Ano).From(Matricula.Schema).InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn).InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn).InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn).InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).Where(Matricula.Columns.Fk_Aluno).In(lIdsAlunos).And(Turma.Columns.AnoLectivo).IsEqualTo(ano)
        ' A value of 0 means no class-director filter. With a director given, only this table is
        ' narrowed. Students from other classes are still listed, but they get an empty situation
        ' string.
        If idProfDT <> 0 Then SQLsitmatricula.And(Turma.Columns.Fk_ProfessorDirectorTurma).IsEqualTo(idProfDT)
        Dim dtH = SQLsitmatricula.ExecuteDataSet.Tables(0)
        ' All enrolment situations are loaded once so that abbreviations can be resolved in memory
        ' for every row.
        Dim lSituMat = New SituacaoMatriculaCollection().Load.GetList
        For Each aluno In lAluno
            Dim lInscricoesExamesAluno = lInscricoesExames.FindAll(Function(x) x.Fk_Aluno = aluno.Pk_IdentAluno)
            ' The student's recurrent habilitation record. Its disciplines, and those disciplines'
            ' modules, supply the module count and the below-10 module flags.
            Dim habilitacao = New HabilitacoesRecorrente(HabilitacoesRecorrente.Columns.Fk_Aluno, aluno.Pk_IdentAluno)
            Dim lHabilitacoesRecDisciplina = (New HabilitacoesRecorrenteDisciplinaCollection).Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente, habilitacao.Pk_HabilitacoesRecorrente).Load.GetList
            ' Same -99 seed as above, so the module query's IN list is never empty for a student
            ' without habilitation disciplines.
            Dim lIdsHabRecDisciplinas As New List(Of Integer) From {-99}
            lIdsHabRecDisciplinas.AddRange(lHabilitacoesRecDisciplina.Distinct(Of Integer)(HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas))
            Dim lMods = TelsaTraDAL.DAL.DB.Select.From(HabilitacoesRecorrenteDisciplinasModulo.Schema).Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).In(lIdsHabRecDisciplinas).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection).GetList
            Dim lExamesAluno As New List(Of DTOExamesDoAluno)
            ' These are the exam ids this student is registered in, taken by column name. Only
            ' exams of this period are considered, because the registrations were filtered by
            ' these exams.
            Dim lIdsExamesAluno = lInscricoesExamesAluno.Distinct("Fk_ExameRecuperacao")
            Dim l = lExames.FindAll(Function(x) lIdsExamesAluno.Contains(x.Pk_ExameRecuperacao))
            If l IsNot Nothing Then
                For Each e In l
                    Dim fkDisc As Integer = e.Fk_Disciplina
                    Dim fkGrupoDisc As Integer = e.Fk_GrupoOpcaoDisciplinar
                    ' The option group is appended to the discipline name so that one discipline
                    ' taught in groups 21, 24 or 43 yields separate rows. DaExame and
                    ' ApagaInscricao strip these exact suffixes to recover the group, so the
                    ' strings must stay identical in all places.
                    Dim nomeDisciplina = New TelsaTraDAL.DAL.Disciplina(fkDisc).NomeExtenso
                    'Alt Coerência - 2017-10-12
                    Select Case fkGrupoDisc
                        Case 21
                            nomeDisciplina = nomeDisciplina & " (Geral 10/11)"
                        Case 24
                            nomeDisciplina = nomeDisciplina & " (Esp. 10/11)"
                        Case 43
                            nomeDisciplina = nomeDisciplina & " (Esp. 12)"

                    End Select
                    ' Collects the module codes of every exam this student holds for the same
                    ' discipline and group. For example, if the student is registered in exams "2"
                    ' and "456", the result is {"2","456"}.
                    Dim lCodsMods = lExames.FindAll(Function(x) lIdsExamesAluno.Contains(x.Pk_ExameRecuperacao) And x.Fk_Disciplina = fkDisc And x.Fk_GrupoOpcaoDisciplinar = fkGrupoDisc).Distinct(Of String)("IDsModulos").ToList

                    ' The habilitation discipline is matched on discipline and group first. If
                    ' that fails, it falls back to the discipline alone, taking the first match.
                    Dim habRecDisc = lHabilitacoesRecDisciplina.Find(Function(x) x.Fk_Disciplina = fkDisc And x.Fk_GrupoOpcaoDisciplina = fkGrupoDisc)
                    If habRecDisc Is Nothing Then habRecDisc = lHabilitacoesRecDisciplina.Find(Function(x) x.Fk_Disciplina = fkDisc)
                    ' Each registered code is its own exam, so the same discipline name appears
                    ' once per code. Only the first one creates a row, and lCodsMods already
                    ' covers all its codes.
                    If lExamesAluno.Find(Function(x) x.NomeDisciplina = nomeDisciplina) Is Nothing Then
                        If habRecDisc Is Nothing Then
                            ' There is no habilitation for this discipline, so the row is marked
                            ' SemHab with module count 0 and no below-10 flags. Exam flags use
                            ' ContainsExame's substring test. With codes {"456"}, flags 4, 5 and 6
                            ' are True along with the 456 block flag.
                            lExamesAluno.Add(New DTOExamesDoAluno(nomeDisciplina, "", ContainsExame("1", lCodsMods), ContainsExame("2", lCodsMods), ContainsExame("3", lCodsMods), ContainsExame("4", lCodsMods), ContainsExame("5", lCodsMods), ContainsExame("6", lCodsMods), ContainsExame("7", lCodsMods), ContainsExame("8", lCodsMods), ContainsExame("9", lCodsMods), 0, False, False, False, False, False, False, False, False, False, lCodsMods.Contains("123"), lCodsMods.Contains("456"), lCodsMods.Contains("789")) With {.SemHab = True})
                        Else
                            Dim lHabMods = lMods.FindAll(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = habRecDisc.Pk_HabilitacoesRecorrenteDisciplinas)

                            Dim f1, f2, f3, f4, f5, f6, f7, f8, f9, f123, f456, f789 As Boolean
                            Dim fm1, fm2, fm3, fm4, fm5, fm6, fm7, fm8, fm9 As Boolean
                            f1 = False : f2 = False : f3 = False : f4 = False : f5 = False : f6 = False : f7 = False : f8 = False : f9 = False : f123 = False : f456 = False : f789 = False
                            fm1 = False : fm2 = False : fm3 = False : fm4 = False : fm5 = False : fm6 = False : fm7 = False : fm8 = False : fm9 = False
                            ' The habilitation module count selects the layout: 3 modules, or 6 or
                            ' 9 modules. Any other count leaves every flag False but still stores
                            ' the count in the row.
                            Select Case lHabMods.Count
                                Case 3 'Ano 10
                                    ' Discipline 810 keeps its three modules in positions 1 to 3
                                    ' and its block under 123. Every other 3-module discipline is
                                    ' shifted into positions 7 to 9. Codes "1", "2", "3" and "123"
                                    ' then set f7, f8, f9 and f789. GuardaInscricao applies the
                                    ' reverse mapping.
                                    If fkDisc = 810 Then
                                        ' A module flag is raised when the habilitation has that
                                        ' module with a grade below 10.
                                        fm1 = lHabMods.Find(Function(x) x.Fk_Modulo = 1 And x.Nota < 10) IsNot Nothing
                                        fm2 = lHabMods.Find(Function(x) x.Fk_Modulo = 2 And x.Nota < 10) IsNot Nothing
                                        fm3 = lHabMods.Find(Function(x) x.Fk_Modulo = 3 And x.Nota < 10) IsNot Nothing
                                        fm4 = False : fm5 = False : fm6 = False : fm7 = False : fm8 = False : fm9 = False
                                        f1 = ContainsExame("1", lCodsMods)
                                        f2 = ContainsExame("2", lCodsMods)
                                        f3 = ContainsExame("3", lCodsMods)
                                        f123 = lCodsMods.Contains("123")
                                    Else
                                        fm1 = False : fm2 = False : fm3 = False : fm4 = False : fm5 = False : fm6 = False
                                        'ciclo 13
                                        fm7 = lHabMods.Find(Function(x) x.Fk_Modulo = 1 And x.Nota < 10) IsNot Nothing
                                        ' These read habilitation modules 1 to 3 even though they
                                        ' fill positions 7 to 9, matching the shift described
                                        ' above.
                                        fm8 = lHabMods.Find(Function(x) x.Fk_Modulo = 2 And x.Nota < 10) IsNot Nothing
                                        fm9 = lHabMods.Find(Function(x) x.Fk_Modulo = 3 And x.Nota < 10) IsNot Nothing

                                        f7 = ContainsExame("1", lCodsMods)
                                        f8 = ContainsExame("2", lCodsMods)
                                        f9 = ContainsExame("3", lCodsMods)
                                        f789 = lCodsMods.Contains("123")
                                    End If
                                ' Six or nine modules map one-to-one onto positions 1 to 9. The
                                ' year blocks are read from the exact codes "123", "456" and
                                ' "789".
                                Case 6, 9 'Ano 11 e 12
                                    fm1 = lHabMods.Find(Function(x) x.Fk_Modulo = 1 And x.Nota < 10) IsNot Nothing
                                    fm2 = lHabMods.Find(Function(x) x.Fk_Modulo = 2 And x.Nota < 10) IsNot Nothing
                                    fm3 = lHabMods.Find(Function(x) x.Fk_Modulo = 3 And x.Nota < 10) IsNot Nothing
                                    fm4 = lHabMods.Find(Function(x) x.Fk_Modulo = 4 And x.Nota < 10) IsNot Nothing
                                    fm5 = lHabMods.Find(Function(x) x.Fk_Modulo = 5 And x.Nota < 10) IsNot Nothing
                                    fm6 = lHabMods.Find(Function(x) x.Fk_Modulo = 6 And x.Nota < 10) IsNot Nothing
                                    fm7 = lHabMods.Find(Function(x) x.Fk_Modulo = 7 And x.Nota < 10) IsNot Nothing
                                    fm8 = lHabMods.Find(Function(x) x.Fk_Modulo = 8 And x.Nota < 10) IsNot Nothing
                                    fm9 = lHabMods.Find(Function(x) x.Fk_Modulo = 9 And x.Nota < 10) IsNot Nothing
                                    f123 = lCodsMods.Contains("123")
                                    f456 = lCodsMods.Contains("456")
                                    f789 = lCodsMods.Contains("789")
                                    f1 = ContainsExame("1", lCodsMods)
                                    f2 = ContainsExame("2", lCodsMods)
                                    f3 = ContainsExame("3", lCodsMods)
                                    f4 = ContainsExame("4", lCodsMods)
                                    f5 = ContainsExame("5", lCodsMods)
                                    f6 = ContainsExame("6", lCodsMods)
                                    f7 = ContainsExame("7", lCodsMods)
                                    f8 = ContainsExame("8", lCodsMods)
                                    f9 = ContainsExame("9", lCodsMods)
                            End Select
                            ' The filter string is built from integer ids, for example
                            ' "Fk_Disciplina = 5 AND Fk_GrupoOpcaoDisciplinar = 24 AND Fk_Aluno =
                            ' 7" (using the real column names).
                            Dim rBA() As DataRow = dtH.Select(MatrizCurricular.Columns.Fk_Disciplina & " = " & fkDisc & " AND " & MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar & " = " & fkGrupoDisc & " AND " & Matricula.Columns.Fk_Aluno & " = " & aluno.Pk_IdentAluno)
                            Dim sitMatrString As String = ""
                            If rBA.Length > 0 Then
                                ' The curricular year of the first matching enrolment row,
                                ' defaulting to 0. It is passed to the module-situation lookup.
                                Dim anoMat = DataRows.Try(rBA.First, Turma.Columns.Fk_Ano, 0)
                                ' A result of 0 means no module-level situation, so the enrolment
                                ' line's own situation is used. Any other result is treated
                                ' directly as a SituacaoMatricula primary key. If no situation
                                ' matches, the string stays empty.
                                Dim SituModulos = SituacaoModuloService.GetSitacao(aluno.Pk_IdentAluno, fkDisc, fkGrupoDisc, anoMat, periodo)

                                If SituModulos = 0 Then
                                    Dim idSitMat = DataRows.Try(rBA(0), LinhaMatricula.Columns.Fk_SituacaoMatricula, 0)
                                    Dim sitMat = lSituMat.Find(Function(x) x.Pk_SituacaoMatricula = idSitMat)
                                    If sitMat IsNot Nothing Then sitMatrString = sitMat.Abreviatura
                                Else
                                    Dim sitMat = lSituMat.Find(Function(x) x.Pk_SituacaoMatricula = SituModulos)
                                    If sitMat IsNot Nothing Then sitMatrString = sitMat.Abreviatura
                                End If
                            End If
                            ' Argument order: display name, situation abbreviation, nine exam
                            ' flags, module count, nine below-10 flags, then the 123, 456 and 789
                            ' block flags.
                            lExamesAluno.Add(New DTOExamesDoAluno(nomeDisciplina, sitMatrString, f1, f2, f3, f4, f5, f6, f7, f8, f9, lHabMods.Count, fm1, fm2, fm3, fm4, fm5, fm6, fm7, fm8, fm9, f123, f456, f789))
                        End If
                    End If
                Next
            End If



            ' Ciclos de avaliacao 10,11 e 12 
            For Each HabDis In lHabilitacoesRecDisciplina
                Dim fkDisc As Integer = HabDis.Fk_Disciplina
                Dim fkGrupoDisc As Integer = HabDis.Fk_GrupoOpcaoDisciplina
                Dim nomeDisciplina = New TelsaTraDAL.DAL.Disciplina(HabDis.Fk_Disciplina).NomeExtenso
                'Alt Coerência - 2017-10-12
                Select Case HabDis.Fk_GrupoOpcaoDisciplina
                    Case 21
                        nomeDisciplina = nomeDisciplina & " (Geral 10/11)"
                    Case 24
                        nomeDisciplina = nomeDisciplina & " (Esp. 10/11)"
                    Case 43
                        nomeDisciplina = nomeDisciplina & " (Esp. 12)"
                End Select
                ' Adds habilitation disciplines that the first loop did not cover, matching on
                ' display name. Their exam flags are all False because the student holds no exam
                ' for them.
                If lExamesAluno.Find(Function(x) x.NomeDisciplina = nomeDisciplina) Is Nothing Then
                    Dim lHabMods = lMods.FindAll(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = HabDis.Pk_HabilitacoesRecorrenteDisciplinas)
                    Dim fm1, fm2, fm3, fm4, fm5, fm6, fm7, fm8, fm9 As Boolean

                    fm1 = False : fm2 = False : fm3 = False : fm4 = False : fm5 = False : fm6 = False : fm7 = False : fm8 = False : fm9 = False

                    ' This is the same module-count mapping as in the registration loop, including
                    ' the shift to positions 7 to 9 for 3-module disciplines other than 810.
                    Select Case lHabMods.Count

                        Case 3 'Ano 10

                            If HabDis.Fk_Disciplina = 810 Then

                                fm1 = lHabMods.Find(Function(x) x.Fk_Modulo = 1 And x.Nota < 10) IsNot Nothing
                                fm2 = lHabMods.Find(Function(x) x.Fk_Modulo = 2 And x.Nota < 10) IsNot Nothing
                                fm3 = lHabMods.Find(Function(x) x.Fk_Modulo = 3 And x.Nota < 10) IsNot Nothing

                                fm4 = False : fm5 = False : fm6 = False : fm7 = False : fm8 = False : fm9 = False

                            Else

                                fm1 = False : fm2 = False : fm3 = False : fm4 = False : fm5 = False : fm6 = False

                                'ciclo 13
                                fm7 = lHabMods.Find(Function(x) x.Fk_Modulo = 1 And x.Nota < 10) IsNot Nothing
                                fm8 = lHabMods.Find(Function(x) x.Fk_Modulo = 2 And x.Nota < 10) IsNot Nothing
                                fm9 = lHabMods.Find(Function(x) x.Fk_Modulo = 3 And x.Nota < 10) IsNot Nothing

                            End If

                        Case 6, 9 'Ano 11 e 12

                            fm1 = lHabMods.Find(Function(x) x.Fk_Modulo = 1 And x.Nota < 10) IsNot Nothing
                            fm2 = lHabMods.Find(Function(x) x.Fk_Modulo = 2 And x.Nota < 10) IsNot Nothing
                            fm3 = lHabMods.Find(Function(x) x.Fk_Modulo = 3 And x.Nota < 10) IsNot Nothing
                            fm4 = lHabMods.Find(Function(x) x.Fk_Modulo = 4 And x.Nota < 10) IsNot Nothing
                            fm5 = lHabMods.Find(Function(x) x.Fk_Modulo = 5 And x.Nota < 10) IsNot Nothing
                            fm6 = lHabMods.Find(Function(x) x.Fk_Modulo = 6 And x.Nota < 10) IsNot Nothing
                            fm7 = lHabMods.Find(Function(x) x.Fk_Modulo = 7 And x.Nota < 10) IsNot Nothing
                            fm8 = lHabMods.Find(Function(x) x.Fk_Modulo = 8 And x.Nota < 10) IsNot Nothing
                            fm9 = lHabMods.Find(Function(x) x.Fk_Modulo = 9 And x.Nota < 10) IsNot Nothing

                    End Select

                    Dim sitMatrString As String = ""

                    ' The situation comes only from the enrolment line here. The module-situation
                    ' service is not consulted.
                    Dim rBA() As DataRow = dtH.Select(MatrizCurricular.Columns.Fk_Disciplina & " = " & fkDisc & " AND " & MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar & " = " & fkGrupoDisc & " AND " & Matricula.Columns.Fk_Aluno & " = " & aluno.Pk_IdentAluno)

                    If rBA.Length > 0 Then
                        ' Não é necessário obter o ano dos módulos porque sendo o ciclo de avaliação o sistema identificaria que o aluno não esta inscrito em nenhum módulo

                        Dim idSitMat = DataRows.Try(rBA(0), LinhaMatricula.Columns.Fk_SituacaoMatricula, 0)
                        Dim sitMat = lSituMat.Find(Function(x) x.Pk_SituacaoMatricula = idSitMat)
                        sitMatrString = sitMat.Abreviatura

                    End If

                    ' Exam and block flags are passed as False, while module count and the
                    ' below-10 flags are kept.
                    lExamesAluno.Add(New DTOExamesDoAluno(nomeDisciplina, sitMatrString, False, False, False, False, False, False, False, False, False, lHabMods.Count, fm1, fm2, fm3, fm4, fm5, fm6, fm7, fm8, fm9, False, False, False))
                End If
            Next


            ' The student's process number, name, rows and identifier make up the returned entry.
            res.Add(New DTOInscricaoAlunoExame(aluno.NumeroProcesso, aluno.Nome, lExamesAluno, aluno.Pk_IdentAluno))
        Next
        Return res
    End Function

    ''' <summary>
    ''' Returns True only when a student with this process number loads as an existing record with a
    ''' non-zero key.
    ''' </summary>
    Public Function VerificaSeProcessoValido(proc As Integer) As Boolean Implements IInscricoesEpocaRecup.VerificaSeProcessoValido
        Dim aluno = New IdentAluno(IdentAluno.Columns.NumeroProcesso, proc)
        If aluno Is Nothing OrElse aluno.Pk_IdentAluno = 0 OrElse aluno.IsNew Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Builds an entry for one student from habilitations alone, with no exam registrations, so a
    ''' student can be shown before any registration is saved. It uses the enrolment lines of the
    ''' given school year, with no class-director filter.
    ''' </summary>
    Public Function ConstroiObjectoTemporarioParaAluno(proc As Integer, anoLectivo As Integer) As DTOInscricaoAlunoExame Implements IInscricoesEpocaRecup.ConstroiObjectoTemporarioParaAluno
        Dim aluno = New IdentAluno(IdentAluno.Columns.NumeroProcesso, proc)
        Dim habilitacao = New HabilitacoesRecorrente(HabilitacoesRecorrente.Columns.Fk_Aluno, aluno.Pk_IdentAluno)
        Dim lHabilitacoesRecDisciplina = (New HabilitacoesRecorrenteDisciplinaCollection).Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente, habilitacao.Pk_HabilitacoesRecorrente).Load.GetList
        Dim lIdsHabRecDisciplinas As New List(Of Integer) From {-99}
        lIdsHabRecDisciplinas.AddRange(lHabilitacoesRecDisciplina.Distinct(Of Integer)(HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas))
        Dim lMods = TelsaTraDAL.DAL.DB.Select.From(HabilitacoesRecorrenteDisciplinasModulo.Schema).Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).In(lIdsHabRecDisciplinas).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection).GetList
        ' Unlike the list query, this one has no curricular-year column, because the
        ' module-situation service is not used here.
        Dim dtH = TelsaTraDAL.DAL.DB.Select("DISTINCT " & Matricula.Columns.Fk_Aluno, LinhaMatricula.Columns.Fk_SituacaoMatricula, MatrizCurricular.Columns.Fk_Disciplina, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar).From(Matricula.Schema).InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn).InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn).InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn).InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).Where(Matricula.Columns.Fk_Aluno).IsEqualTo(aluno.Pk_IdentAluno).And(Turma.Columns.AnoLectivo).IsEqualTo(anoLectivo).ExecuteDataSet.Tables(0)
        Dim lSituMat = New SituacaoMatriculaCollection().Load.GetList
        Dim lExamesAluno As New List(Of DTOExamesDoAluno)

        For Each HabDis In lHabilitacoesRecDisciplina
            Dim fkDisc As Integer = HabDis.Fk_Disciplina
            Dim fkGrupoDisc As Integer = HabDis.Fk_GrupoOpcaoDisciplina
            Dim disciplina = New TelsaTraDAL.DAL.Disciplina(fkDisc)
            Dim lHabMods = lMods.FindAll(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = HabDis.Pk_HabilitacoesRecorrenteDisciplinas)
            Dim fm1, fm2, fm3, fm4, fm5, fm6, fm7, fm8, fm9, ano10, ano11, ano12 As Boolean
            ' ano10, ano11 and ano12 are never set after this line. As a result, every exam flag
            ' in the rows built here is False.
            fm1 = False : fm2 = False : fm3 = False : fm4 = False : fm5 = False : fm6 = False : fm7 = False : fm8 = False : fm9 = False : ano10 = False : ano11 = False : ano12 = False

            Dim rBA() As DataRow = dtH.Select(MatrizCurricular.Columns.Fk_Disciplina & " = " & fkDisc & " AND " & MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar & " = " & fkGrupoDisc & " AND " & Matricula.Columns.Fk_Aluno & " = " & aluno.Pk_IdentAluno)
            ' This is the same module-count mapping as in DaIncricoesExames, so rows built here
            ' line up with the positions that GuardaInscricao reads.
            Select Case lHabMods.Count
                Case 3 'Ano 10
                    If fkDisc = 810 Then
                        fm1 = lHabMods.Find(Function(x) x.Fk_Modulo = 1 And x.Nota < 10) IsNot Nothing
                        fm2 = lHabMods.Find(Function(x) x.Fk_Modulo = 2 And x.Nota < 10) IsNot Nothing
                        fm3 = lHabMods.Find(Function(x) x.Fk_Modulo = 3 And x.Nota < 10) IsNot Nothing
                    Else
                        'ciclo 13
                        fm7 = lHabMods.Find(Function(x) x.Fk_Modulo = 1 And x.Nota < 10) IsNot Nothing
                        fm8 = lHabMods.Find(Function(x) x.Fk_Modulo = 2 And x.Nota < 10) IsNot Nothing
                        fm9 = lHabMods.Find(Function(x) x.Fk_Modulo = 3 And x.Nota < 10) IsNot Nothing
                    End If
                Case 6, 9 'Ano 11 e 12
                    fm1 = lHabMods.Find(Function(x) x.Fk_Modulo = 1 And x.Nota < 10) IsNot Nothing
                    fm2 = lHabMods.Find(Function(x) x.Fk_Modulo = 2 And x.Nota < 10) IsNot Nothing
                    fm3 = lHabMods.Find(Function(x) x.Fk_Modulo = 3 And x.Nota < 10) IsNot Nothing
                    fm4 = lHabMods.Find(Function(x) x.Fk_Modulo = 4 And x.Nota < 10) IsNot Nothing
                    fm5 = lHabMods.Find(Function(x) x.Fk_Modulo = 5 And x.Nota < 10) IsNot Nothing
                    fm6 = lHabMods.Find(Function(x) x.Fk_Modulo = 6 And x.Nota < 10) IsNot Nothing
                    fm7 = lHabMods.Find(Function(x) x.Fk_Modulo = 7 And x.Nota < 10) IsNot Nothing
                    fm8 = lHabMods.Find(Function(x) x.Fk_Modulo = 8 And x.Nota < 10) IsNot Nothing
                    fm9 = lHabMods.Find(Function(x) x.Fk_Modulo = 9 And x.Nota < 10) IsNot Nothing
            End Select
            Dim sitMatrString As String = ""

            If rBA.Length > 0 Then
                Dim idSitMat = DataRows.Try(rBA(0), LinhaMatricula.Columns.Fk_SituacaoMatricula, 0)
                Dim sitMat = lSituMat.Find(Function(x) x.Pk_SituacaoMatricula = idSitMat)
                sitMatrString = sitMat.Abreviatura
            End If
            Dim nomeDisciplina = disciplina.NomeExtenso
            'Alt Coerência - 2017-10-12
            Select Case HabDis.Fk_GrupoOpcaoDisciplina
                Case 21
                    nomeDisciplina = nomeDisciplina & " (Geral 10/11)"
                Case 24
                    nomeDisciplina = nomeDisciplina & " (Esp. 10/11)"
                Case 43
                    nomeDisciplina = nomeDisciplina & " (Esp. 12)"
            End Select
            lExamesAluno.Add(New DTOExamesDoAluno(nomeDisciplina, sitMatrString, ano10, ano11, ano12, False, False, False, False, False, False, lHabMods.Count, fm1, fm2, fm3, fm4, fm5, fm6, fm7, fm8, fm9, False, False, False))
        Next
        Return New DTOInscricaoAlunoExame(aluno.NumeroProcesso, aluno.Nome, lExamesAluno, aluno.Pk_IdentAluno)
    End Function

    ''' <summary>
    ''' Saves one student's choices. For each row, exams whose flag is cleared are deleted
    ''' immediately through ApagaInscricao. Selected exams are resolved or created by DaExame,
    ''' collected, and inserted by GravaInscricao at the end of that row. The layout decision
    ''' mirrors the read side: a module count of 3 uses the single-block layout, and every other
    ''' count uses the nine-module layout.
    ''' </summary>
    Public Sub GuardaInscricao(inscricao As DTOInscricaoAlunoExame, nomeEpoca As String, ano As Integer) Implements IInscricoesEpocaRecup.GuardaInscricao
        Dim lExames As List(Of DTOExamesDoAluno) = inscricao.ListaExames
        For Each ea In lExames
            Dim lExamesEscolhidos As New List(Of ExameRecuperacao)
            If ea.NumeroModulos = 3 Then
                ' Discipline 810 is identified by looking up the discipline whose long name equals
                ' the row's display name.
                If New TelsaTraDAL.DAL.Disciplina(TelsaTraDAL.DAL.Disciplina.Columns.NomeExtenso, ea.NomeDisciplina).Pk_Disciplina = 810 Then
                    If ea.exameAno10 Then
                        lExamesEscolhidos.Add(DaExame("123", ea.NomeDisciplina, nomeEpoca, ano))
                    Else
                        ApagaInscricao("123", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)
                    End If
                    ' A single module is registered only when its flag is set and the year block
                    ' is not. Choosing the block therefore removes single-module registrations.
                    ' For example, Mod1=True with exameAno10=True registers "123" and deletes "1".
                    If ea.Mod1 And ea.exameAno10 = False Then lExamesEscolhidos.Add(DaExame("1", ea.NomeDisciplina, nomeEpoca, ano)) Else ApagaInscricao("1", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)
                    If ea.Mod2 And ea.exameAno10 = False Then lExamesEscolhidos.Add(DaExame("2", ea.NomeDisciplina, nomeEpoca, ano)) Else ApagaInscricao("2", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)
                    If ea.Mod3 And ea.exameAno10 = False Then lExamesEscolhidos.Add(DaExame("3", ea.NomeDisciplina, nomeEpoca, ano)) Else ApagaInscricao("3", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)

                Else
                    ' Other 3-module disciplines read the year-12 block flag and positions 7 to 9,
                    ' and write them as codes "123", "1", "2" and "3". This reverses the shift
                    ' done when reading.
                    If ea.exameAno12 Then
                        lExamesEscolhidos.Add(DaExame("123", ea.NomeDisciplina, nomeEpoca, ano))
                    Else
                        ApagaInscricao("123", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)
                    End If

                    If ea.Mod7 And ea.exameAno12 = False Then lExamesEscolhidos.Add(DaExame("1", ea.NomeDisciplina, nomeEpoca, ano)) Else ApagaInscricao("1", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)
                    If ea.Mod8 And ea.exameAno12 = False Then lExamesEscolhidos.Add(DaExame("2", ea.NomeDisciplina, nomeEpoca, ano)) Else ApagaInscricao("2", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)
                    If ea.Mod9 And ea.exameAno12 = False Then lExamesEscolhidos.Add(DaExame("3", ea.NomeDisciplina, nomeEpoca, ano)) Else ApagaInscricao("3", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)

                End If
            Else
                ' Nine-module layout: each year block is written or deleted independently.
                If ea.exameAno10 Then
                    lExamesEscolhidos.Add(DaExame("123", ea.NomeDisciplina, nomeEpoca, ano))
                Else
                    ApagaInscricao("123", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)
                End If
                If ea.exameAno11 Then
                    lExamesEscolhidos.Add(DaExame("456", ea.NomeDisciplina, nomeEpoca, ano))
                Else
                    ApagaInscricao("456", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)
                End If
                If ea.exameAno12 Then
                    lExamesEscolhidos.Add(DaExame("789", ea.NomeDisciplina, nomeEpoca, ano))
                Else
                    ApagaInscricao("789", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)
                End If
                'Se estiver selecionado é porque está Inscrito
                If ea.Mod1 And ea.exameAno10 = False Then lExamesEscolhidos.Add(DaExame("1", ea.NomeDisciplina, nomeEpoca, ano)) Else ApagaInscricao("1", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)
                ' Each module is paired with its own year's block: modules 1 to 3 with year 10, 4
                ' to 6 with year 11, and 7 to 9 with year 12.
                If ea.Mod2 And ea.exameAno10 = False Then lExamesEscolhidos.Add(DaExame("2", ea.NomeDisciplina, nomeEpoca, ano)) Else ApagaInscricao("2", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)
                If ea.Mod3 And ea.exameAno10 = False Then lExamesEscolhidos.Add(DaExame("3", ea.NomeDisciplina, nomeEpoca, ano)) Else ApagaInscricao("3", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)
                If ea.Mod4 And ea.exameAno11 = False Then lExamesEscolhidos.Add(DaExame("4", ea.NomeDisciplina, nomeEpoca, ano)) Else ApagaInscricao("4", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)
                If ea.Mod5 And ea.exameAno11 = False Then lExamesEscolhidos.Add(DaExame("5", ea.NomeDisciplina, nomeEpoca, ano)) Else ApagaInscricao("5", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)
                If ea.Mod6 And ea.exameAno11 = False Then lExamesEscolhidos.Add(DaExame("6", ea.NomeDisciplina, nomeEpoca, ano)) Else ApagaInscricao("6", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)
                If ea.Mod7 And ea.exameAno12 = False Then lExamesEscolhidos.Add(DaExame("7", ea.NomeDisciplina, nomeEpoca, ano)) Else ApagaInscricao("7", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)
                If ea.Mod8 And ea.exameAno12 = False Then lExamesEscolhidos.Add(DaExame("8", ea.NomeDisciplina, nomeEpoca, ano)) Else ApagaInscricao("8", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)
                If ea.Mod9 And ea.exameAno12 = False Then lExamesEscolhidos.Add(DaExame("9", ea.NomeDisciplina, nomeEpoca, ano)) Else ApagaInscricao("9", ea.NomeDisciplina, nomeEpoca, inscricao.Processo, ano)

            End If

            ' Inserts run after all deletions for this row, and GravaInscricao skips registrations
            ' that already exist.
            GravaInscricao(lExamesEscolhidos, inscricao.Processo)
        Next
    End Sub

    ''' <summary>
    ''' Finds the exam for a code, discipline display name and period, creating and saving it when
    ''' none exists. Returns Nothing when the period is not found.
    ''' </summary>
    Private Function DaExame(codModulos As String, nomeDisciplina As String, nomeEpoca As String, ano As Integer) As ExameRecuperacao
        Dim epoca = TelsaTraDAL.DAL.DB.Select.From(EpocaRecuperacao.Schema).Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(ano).And(EpocaRecuperacao.Columns.NomeEpoca).IsEqualTo(nomeEpoca).ExecuteAsCollection(Of EpocaRecuperacaoCollection).FirstOrDefault
        If epoca Is Nothing Then
            Return Nothing
        End If
        ' The oral-exam flag is true only when the name exactly equals one of these names. It is
        ' set only when a new exam is created here.
        Dim sujeitoExameOral = nomeDisciplina.IsIn("Português", "Alemão (continuação)", "Alemão (iniciação)", "Espanhol (continuação)", "Espanhol (iniciação)", "Francês (continuação)", "Francês (iniciação)", "Inglês (continuação)", "Inglês (iniciação)")
        'Alt Coerência - 2017-10-12
        Dim FnameDisciplina As String = nomeDisciplina
        Dim fkGrupo As Integer = 0
        ' The suffix is removed and the option group recovered. For example, a name ending in "
        ' (Esp. 12)" gives group 43 and the bare discipline name. A name without any suffix keeps
        ' group 0.
        If nomeDisciplina.Contains(" (Geral 10/11)") Then
            fkGrupo = 21 ' Eng técnica
            FnameDisciplina = nomeDisciplina.Replace(" (Geral 10/11)", "")
        End If
        If nomeDisciplina.Contains(" (Esp. 10/11)") Then
            fkGrupo = 24 ' Arte
            FnameDisciplina = nomeDisciplina.Replace(" (Esp. 10/11)", "")
        End If
        If nomeDisciplina.Contains(" (Esp. 12)") Then
            fkGrupo = 43 ' Bio 12
            FnameDisciplina = nomeDisciplina.Replace(" (Esp. 12)", "")
        End If
        Dim disciplina = New TelsaTraDAL.DAL.Disciplina(TelsaTraDAL.DAL.Disciplina.Columns.NomeExtenso, FnameDisciplina)
        ' The lookup matches discipline, module code, period and group, so the same code in
        ' another group is a different exam.
        Dim exame = TelsaTraDAL.DAL.DB.Select.From(ExameRecuperacao.Schema).Where(ExameRecuperacao.Columns.Fk_Disciplina).IsEqualTo(disciplina.Pk_Disciplina).And(ExameRecuperacao.Columns.IDsModulos).IsEqualTo(codModulos).And(ExameRecuperacao.Columns.Fk_EpocaRecuperacao).IsEqualTo(epoca.Pk_EpocaRecuperacao).And(ExameRecuperacao.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(fkGrupo).ExecuteAsCollection(Of ExameRecuperacaoCollection)
        If exame.Count > 0 Then
            Return exame(0)
        End If
        ' The new exam is saved before it is returned, so GravaInscricao can use its generated
        ' key.
        Dim newExame As New ExameRecuperacao With {.Fk_Disciplina = disciplina.Pk_Disciplina, .Fk_GrupoOpcaoDisciplinar = fkGrupo, .Fk_EpocaRecuperacao = epoca.Pk_EpocaRecuperacao, .IDsModulos = codModulos, .SujeitoExameOral = sujeitoExameOral}
        newExame.Save()
        Return newExame
    End Function

    ''' <summary>
    ''' Removes the student's registration in a single exam. It never creates an exam, so it does
    ''' nothing when the period or the exam does not exist.
    ''' </summary>
    Private Sub ApagaInscricao(codModulos As String, nomeDisciplina As String, nomeEpoca As String, processo As Integer, ano As Integer)
        Dim epoca = TelsaTraDAL.DAL.DB.Select.From(EpocaRecuperacao.Schema).Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(ano).And(EpocaRecuperacao.Columns.NomeEpoca).IsEqualTo(nomeEpoca).ExecuteAsCollection(Of EpocaRecuperacaoCollection).FirstOrDefault
        If epoca IsNot Nothing Then

            'Alt Coerência - 2017-10-12
            Dim FnameDisciplina As String = nomeDisciplina
            Dim fkGrupo As Integer = 0
            If nomeDisciplina.Contains(" (Geral 10/11)") Then
                fkGrupo = 21 ' Eng técnica
                FnameDisciplina = nomeDisciplina.Replace(" (Geral 10/11)", "")
            End If
            If nomeDisciplina.Contains(" (Esp. 10/11)") Then
                fkGrupo = 24 ' Arte
                FnameDisciplina = nomeDisciplina.Replace(" (Esp. 10/11)", "")
            End If
            If nomeDisciplina.Contains(" (Esp. 12)") Then
                fkGrupo = 43 ' Bio 12
                FnameDisciplina = nomeDisciplina.Replace(" (Esp. 12)", "")
            End If

            ' The name is trimmed before the lookup here, unlike in DaExame.
            Dim disciplina = New TelsaTraDAL.DAL.Disciplina(TelsaTraDAL.DAL.Disciplina.Columns.NomeExtenso, FnameDisciplina.Trim)
            Dim exame = TelsaTraDAL.DAL.DB.Select.From(ExameRecuperacao.Schema).Where(ExameRecuperacao.Columns.Fk_Disciplina).IsEqualTo(disciplina.Pk_Disciplina).And(ExameRecuperacao.Columns.IDsModulos).IsEqualTo(codModulos).And(ExameRecuperacao.Columns.Fk_EpocaRecuperacao).IsEqualTo(epoca.Pk_EpocaRecuperacao).And(ExameRecuperacao.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(fkGrupo).ExecuteAsCollection(Of ExameRecuperacaoCollection).FirstOrDefault
            If exame IsNot Nothing Then
                Dim aluno = New IdentAluno(IdentAluno.Columns.NumeroProcesso, processo)
                ' Deletes every registration row of this student for this exam.
                TelsaTraDAL.DAL.DB.Delete.From(InscricaoExame.Schema).Where(InscricaoExame.Columns.Fk_Aluno).IsEqualTo(aluno.Pk_IdentAluno).And(InscricaoExame.Columns.Fk_ExameRecuperacao).IsEqualTo(exame.Pk_ExameRecuperacao).Execute()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes all of a student's registrations in every exam of a period, then writes a log entry
    ''' attributed to the given user address.
    ''' </summary>
    Public Sub ApagaInscricao(nomeEpoca As String, processo As Integer, ano As Integer, UtilizadorIP As String)
        Dim epoca = TelsaTraDAL.DAL.DB.Select.From(EpocaRecuperacao.Schema).Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(ano).And(EpocaRecuperacao.Columns.NomeEpoca).IsEqualTo(nomeEpoca).ExecuteAsCollection(Of EpocaRecuperacaoCollection).FirstOrDefault
        If epoca IsNot Nothing Then
            Dim lPkInscExames As New List(Of Integer)
            ' The -99 seed keeps the IN list valid when the period has no exams.
            lPkInscExames.Add(-99)
            Dim dt = TelsaTraDAL.DAL.DB.Select.From(ExameRecuperacao.Schema).Where(ExameRecuperacao.Columns.Fk_EpocaRecuperacao).IsEqualTo(epoca.Pk_EpocaRecuperacao).ExecuteDataSet.Tables(0)
            If dt.Rows.Count <> 0 Then
                lPkInscExames.AddRange(dt.Distinct(ExameRecuperacao.Columns.Pk_ExameRecuperacao).ToList)
            End If
            Dim aluno = New IdentAluno(IdentAluno.Columns.NumeroProcesso, processo)
            ' The student is looked up by process number. The delete is limited to exams of this
            ' period.
            TelsaTraDAL.DAL.DB.Delete.From(InscricaoExame.Schema).Where(InscricaoExame.Columns.Fk_Aluno).IsEqualTo(aluno.Pk_IdentAluno).And(InscricaoExame.Columns.Fk_ExameRecuperacao).In(lPkInscExames).Execute()

            ' The description lists the collected exam ids joined with ";", including the seed.
            ' For example, with exams 5 and 7 the list reads "-99;5;7".
            Dim log = New Log With {.Assuntos = "APAGOU INSCRIÇÃO EXAME RECUPERAÇÃO",
                        .Descricao = "Apagou O processo: " & processo & " da Época: " & nomeEpoca & " do Ano: " & ano & " PK_InscricaoExame: " & String.Join(";", lPkInscExames) & " "}
            log.Save(UtilizadorIP)
        End If
    End Sub

    ''' <summary>
    ''' Inserts one registration per exam unless the student already has it, so repeated saves do
    ''' not create duplicates.
    ''' </summary>
    Private Sub GravaInscricao(lExames As List(Of ExameRecuperacao), processo As Integer)
        Dim aluno = New IdentAluno(IdentAluno.Columns.NumeroProcesso, processo)
        For Each ex In lExames
            Dim inscricao = TelsaTraDAL.DAL.DB.Select.From(InscricaoExame.Schema).Where(InscricaoExame.Columns.Fk_Aluno).IsEqualTo(aluno.Pk_IdentAluno).And(InscricaoExame.Columns.Fk_ExameRecuperacao).IsEqualTo(ex.Pk_ExameRecuperacao).ExecuteAsCollection(Of InscricaoExameCollection)
            If inscricao.Count <= 0 Then
                Dim newInsc As New InscricaoExame With {.Fk_Aluno = aluno.Pk_IdentAluno, .Fk_ExameRecuperacao = ex.Pk_ExameRecuperacao}
                newInsc.Save()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks for an exact match first, then a substring match. For example, "1" is found in
    ''' {"123"}, so being registered for a year block also sets that year's single-module flags when
    ''' reading.
    ''' </summary>
    Private Function ContainsExame(val As String, lVal As List(Of String)) As Boolean
        If lVal.Contains(val) Then Return True
        For Each l In lVal
            If l.Contains(val) Then Return True
        Next
        Return False
    End Function


    ''' <summary>
    ''' Returns False for an unknown process number. Otherwise it returns True when any enrolment
    ''' line of the student belongs to a class in that school year directed by the given teacher.
    ''' </summary>
    Public Shared Function VerificaAlunoNaDirecaoTurma(processo As Integer, idProf As Integer, anoLetivo As Integer) As Boolean
        Dim aluno = New IdentAluno(IdentAluno.Columns.NumeroProcesso, processo)
        If aluno.IsNew Then Return False
        Return TelsaTraDAL.DAL.DB.Select.From(Turma.Schema).InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn).InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn).InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn).InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn).Where(Turma.Columns.Fk_ProfessorDirectorTurma).IsEqualTo(idProf).And(Turma.Columns.AnoLectivo).IsEqualTo(anoLetivo).And(Matricula.Columns.Fk_Aluno).IsEqualTo(aluno.Pk_IdentAluno).ExecuteDataSet.Tables(0).Rows.Count > 0
    End Function

    Public Shared Function VerificaAlunoInscritoAExameDisciplina(idAluno As Integer, idDisciplina As Integer, idGrupoOpcaoDisciplinar As Integer) As Boolean

        ' A discipline id of 0 returns False here. Without this guard, the shared query would
        ' count registrations in every discipline.
        If idDisciplina = 0 Then
            Return False
        End If

        Return VerificaAlunoInscritoAExame(idAluno, idDisciplina, idGrupoOpcaoDisciplinar)
    End Function


    Public Shared Function VerificaAlunoInscritoAExameDisciplinaModulo(idAluno As Integer, idDisciplina As Integer, idGrupoOpcaoDisciplinar As Integer, idModulo As Integer) As Boolean

        ' Both ids must be non-zero, so that the discipline and module filters are really applied.
        If idDisciplina = 0 OrElse idModulo = 0 Then
            Return False
        End If

        Return VerificaAlunoInscritoAExame(idAluno, idDisciplina, idGrupoOpcaoDisciplinar, idModulo)
    End Function

    ''' <summary>
    ''' Counts the student's registrations, joined to their exams. Discipline and group are filtered
    ''' only when a discipline is given, and the module only inside that branch. A student id of 0
    ''' returns False.
    ''' </summary>
    Private Shared Function VerificaAlunoInscritoAExame(idAluno As Integer, Optional idDisciplina As Integer = 0, Optional idGrupoOpcaoDisciplinar As Integer = 0, Optional idModulo As Integer = 0) As Boolean

        If idAluno = 0 Then
            Return False
        End If

        Dim query As SqlQuery
        query = TelsaTraDAL.DAL.DB.Select(New Aggregate(InscricaoExame.Columns.Pk_InscricaoExame, "Total", AggregateFunction.Count)).From(InscricaoExame.Schema).InnerJoin(ExameRecuperacao.Pk_ExameRecuperacaoColumn, InscricaoExame.Fk_ExameRecuperacaoColumn).Where(InscricaoExame.Columns.Fk_Aluno).IsEqualTo(idAluno)

        If idDisciplina > 0 Then
            ' The group is always compared, so group 0 matches only exams stored with group 0.
            query.And(ExameRecuperacao.Columns.Fk_Disciplina).IsEqualTo(idDisciplina).And(ExameRecuperacao.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(idGrupoOpcaoDisciplinar)

            If idModulo > 0 Then
                ' The module number is compared for equality with the whole module-code column,
                ' unlike the substring test in ContainsExame.
                query.And(ExameRecuperacao.Columns.IDsModulos).IsEqualTo(idModulo)
            End If

        End If

        ' Returns True when the count is at least one.
        Return query.ExecuteScalar(Of Integer) > 0

    End Function
End Class
End Namespace
