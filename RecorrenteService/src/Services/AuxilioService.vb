' Provides helper operations over school classes (turmas), lesson summaries and recurring
' habilitation records: it lists a class's disciplines and students, builds a class list for a
' school year, moves students and summaries from one class to another, creates missing
' habilitation records for a year, and merges a student's habilitation records into one. All data
' access goes through SubSonic query builders and generated DAL collections, and each save and
' delete is issued on its own. FazMudanca fills the shared dadosDE and dadosPARA tables before it
' calls the two private transfer helpers, which read them without reloading. It moves summaries
' first and then enrolment lines. The bulk routines load candidate rows once, match them in
' memory, and then write row by row.
Imports TelsaTraDAL.DAL
Imports GalmelioDal
Imports SubSonic
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core.Extensions.Collections
Imports System.Data.SqlClient

Namespace Services
Public Class AuxilioService


    ''' <summary>
    ''' Discipline, offer and teacher rows of the source class, loaded by FazMudanca through
    ''' DaDTDisciplinas and read by both transfer helpers; together with dadosPARA this is instance
    ''' state, so the helpers give correct results only after FazMudanca has set it for the current
    ''' pair of classes.
    ''' </summary>
    Dim dadosDE As DataTable
    Dim dadosPARA As DataTable


    ''' <summary>
    ''' Returns one row per distinct curricular matrix that has an offer in the class, with the
    ''' matrix id as "ID" and the discipline's full name as "Disciplina"; the inner joins leave out
    ''' any matrix without an offer in this class or without a matching discipline.
    ''' </summary>
    Public Function DaListaDisciplinasDaTurma(idTurma As Integer) As DataTable
        Return DB.Select("DISTINCT " & MatrizCurricular.Columns.Pk_MatrizCurricular & " AS ID", Disciplina.Columns.NomeExtenso & " AS Disciplina").From(MatrizCurricular.Schema).InnerJoin(OfertaCurricular.Fk_MatrizCurricularColumn, MatrizCurricular.Pk_MatrizCurricularColumn).InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn).Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(idTurma).ExecuteDataSet().Tables(0)
    End Function

    ''' <summary>
    ''' Builds a Key/Value table with one row per class of the given school year, where Key is the
    ''' class id and Value is the text to display; the rows follow the order of the loaded
    ''' collection.
    ''' </summary>
    Public Function DaTurmaParaAuxilioMT(anoLectivo As Integer) As DataTable
        Dim col As TurmaCollection = New TurmaCollection().Where(Turma.Columns.AnoLectivo, anoLectivo).Load
        Dim dTable As New DataTable
        dTable.Columns.Add("Key", GetType(Integer))
        dTable.Columns.Add("Value", GetType(String))
        dTable.AcceptChanges()

        For Each turma As Turma In col
            Dim designacao As String = ""

            ' Only Fk_Ano values 14, 15 and 16 add a prefix. For example, a class with Fk_Ano 15
            ' and Designacao "B" becomes "11º B", while any other Fk_Ano leaves the designation as
            ' it is, because designacao stays "".
            Select Case turma.Fk_Ano
                Case 14
                    designacao = "10º "
                Case 15
                    designacao = "11º "
                Case 16
                    designacao = "12º "
            End Select

            dTable.Rows.Add(turma.Pk_Turma, designacao & turma.Designacao)
        Next

        Return dTable
    End Function

    ''' <summary>
    ''' Lists each enrolment that has at least one enrolment line in an offer of the class, paired
    ''' with the student's name; the names come from the separate DALIDENT identity source, not from
    ''' the enrolment tables.
    ''' </summary>
    Public Function DaListaAlunos(idTurma As Integer) As DataTable
        Dim dTable As DataTable = New DataTable
        dTable.Columns.Add("IDMatricula", GetType(Integer))
        dTable.Columns.Add("Nome", GetType(String))
        dTable.AcceptChanges()

        ' An enrolment has one line per offer it takes, so the DISTINCT over enrolment id and
        ' student id collapses those lines into one row per enrolment.
        Dim dt As DataTable = DB.Select("DISTINCT " & Matricula.Columns.Pk_Matricula, Matricula.Columns.Fk_Aluno).From(Matricula.Schema).InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn).InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn).InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(idTurma).ExecuteDataSet().Tables(0)
        ' The distinct student ids feed a single IN query, so all names are fetched in one round
        ' trip rather than one query per row.
        Dim lIdents As List(Of Integer) = dt.Distinct(Of Integer)(Matricula.Columns.Fk_Aluno)

        Dim lAlunos As List(Of GalmelioDal.DALIDENT.IdentAluno) = DALIDENT.DB.Select.From(DALIDENT.IdentAluno.Schema).Where(DALIDENT.IdentAluno.Columns.Pk_IdentAluno).In(lIdents).ExecuteAsCollection(Of DALIDENT.IdentAlunoCollection).GetList
        For Each dr As DataRow In dt.Rows
            Dim _iden As Integer = dr(Matricula.Columns.Fk_Aluno)
            ' The lookup runs in memory against the preloaded identities, matching Pk_IdentAluno
            ' to the row's Fk_Aluno.
            Dim ia As DALIDENT.IdentAluno = lAlunos.Find(Function(x) x.Pk_IdentAluno = _iden)
            dTable.Rows.Add(dr(Matricula.Columns.Pk_Matricula), ia.Nome)
        Next

        dTable.AcceptChanges()

        Return dTable
    End Function

    ''' <summary>
    ''' Moves students from class idTurmaDe to idTurmaPara: lMatrizes selects which summaries move,
    ''' and lMatriculas selects which enrolments have their lines re-pointed. A Log row holding both
    ''' class ids and the current time is saved with user before any data changes.
    ''' </summary>
    Public Sub FazMudanca(lMatriculas As List(Of Integer), idTurmaDe As Integer, idTurmaPara As Integer, lMatrizes As List(Of Integer), user As String)

        Dim l As New Log
        l.Assuntos = "Mudança de Turma de:" & idTurmaDe & " para " & idTurmaPara
        l.Data = Date.Now

        l.Save(user)

        ' Both tables must be loaded before either helper runs, because the helpers match source
        ' rows to target rows only through these two fields.
        dadosDE = DaDTDisciplinas(idTurmaDe)
        dadosPARA = DaDTDisciplinas(idTurmaPara)

        'os sumários
        PassaSumariosDeUmaTurmaParaOutra(idTurmaDe, idTurmaPara, lMatrizes)
        'as matrículas
        PassaMatriculasDeUmaTurmaParaOutra(lMatriculas)

    End Sub

    ''' <summary>
    ''' For each source row whose matrix id is in lMatrizes, finds the target row with the same
    ''' discipline and option group (the target matrix id is not compared). Each summary of the
    ''' source offer is then copied to the target offer and class, and the original is deleted.
    ''' </summary>
    Private Sub PassaSumariosDeUmaTurmaParaOutra(idTurmaDe As Integer, idTurmaPara As Integer, lMatrizes As List(Of Integer))

        ' All summaries of the source class are loaded in one query and later split per offer in
        ' memory.
        Dim lSumarios As List(Of ProfessorSumario) = New ProfessorSumarioCollection().Where(ProfessorSumario.Columns.Fk_Turma, idTurmaDe).Load.GetList

        For Each dr As DataRow In dadosDE.Rows
            Dim idDisciplina As Integer = dr(MatrizCurricular.Columns.Fk_Disciplina)
            Dim idGrupo As Integer = dr(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar)
            Dim idOfertaTurno As Integer = dr(OfertaTurno.Columns.Pk_OfertaTurno)
            Dim idProfessore As Integer = dr(ProfessorTurno.Columns.Fk_Professor)
            Dim idMatriz As Integer = dr(MatrizCurricular.Columns.Pk_MatrizCurricular)

            'só quero as listadas para passar
            If lMatrizes.Contains(idMatriz) Then
                'agora vou ver se o sumário está na turma para a qual quero passar os sumários
                Dim dadosDisc As DataRow() = dadosPARA.Select(MatrizCurricular.Columns.Fk_Disciplina & " = " & idDisciplina & " AND " & MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar & " = " & idGrupo)
                ' In VB a non-zero Integer in an If counts as True, so any match goes ahead. When
                ' several target rows match, for example one per active teacher of the same offer,
                ' only the first supplies the offer and teacher.
                If dadosDisc.Length Then
                    Dim idDisciplinaTurmaPara As Integer = dadosDisc(0)(MatrizCurricular.Columns.Fk_Disciplina)
                    Dim idGrupoTurmaPara As Integer = dadosDisc(0)(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar)

                    Dim idOfertaTurnoPara As Integer = dadosDisc(0)(OfertaTurno.Columns.Pk_OfertaTurno)
                    Dim idProfessoreTurnoPara As Integer = dadosDisc(0)(ProfessorTurno.Columns.Fk_Professor)

                    'só se passam os sumários se, na turma para a qual são para passar, já houver professor ( o que dá mais jeito para não estar com novos sumários a fazer)
                    If idProfessoreTurnoPara Then
                        'tenho de ver pelo id da oferta na turma originária
                        Dim lSumariosLocal As List(Of ProfessorSumario) = lSumarios.FindAll(Function(x) x.Fk_OfertaTurno = idOfertaTurno)
                        ' Each summary is copied field by field into a new row rather than
                        ' re-pointed. The copy gets Fk_DistribuicaoModulo 0 and the target offer
                        ' and class, and keeps the source's dates, times, number and text.
                        For Each sum As ProfessorSumario In lSumariosLocal
                            Dim nSum As New ProfessorSumario
                            nSum.DataGravacao = sum.DataGravacao
                            nSum.DataSumario = sum.DataSumario
                            nSum.DescricaoSumario = sum.DescricaoSumario
                            nSum.Fk_Disciplina = sum.Fk_Disciplina
                            nSum.Fk_DistribuicaoModulo = 0
                            nSum.Fk_OfertaTurno = idOfertaTurnoPara
                            nSum.Fk_TempoLectivo = sum.Fk_TempoLectivo
                            nSum.Fk_Turma = idTurmaPara
                            nSum.HoraFim = sum.HoraFim
                            nSum.HoraInicio = sum.HoraInicio
                            nSum.NumeroSumario = sum.NumeroSumario
                            nSum.SumarioAulasConjuntas = sum.SumarioAulasConjuntas


                            If Not idProfessore = idProfessoreTurnoPara Then
                                'se o professoor não é igual nas duas turmas é porque ou é de substituição ou é porque houve mudança de professor na cadeira
                                'se for de substituiçaão põe o original
                                'Se for porque houve mudança, deve ser o da turma original
                                'seja como for é o da turma original

                                If dadosDisc.Where(Function(row) row.Try(ProfessorTurno.Columns.Fk_Professor, 0) = idProfessore).Count = 0 Then Exit For
                                ' This is reached only if some target row for this discipline and
                                ' group carries the source teacher (a missing value is read as 0
                                ' by Try). Otherwise Exit For leaves the loop for this offer, so
                                ' its remaining summaries are neither copied nor deleted.
                                nSum.Fk_Professor = idProfessore
                            Else
                                ' The teachers are equal here, so the target's teacher is also the
                                ' source's.
                                nSum.Fk_Professor = idProfessoreTurnoPara
                            End If

                            ' The copy is saved before the original is deleted, so a failure
                            ' between the two calls leaves the summary in both classes rather than
                            ' in neither.
                            nSum.Save()

                            'depois apaga-se o original deste
                            ProfessorSumario.Delete(sum.Pk_ProfessorSumario)
                            ' Removing from lSumarios does not disturb this loop, which walks
                            ' lSumariosLocal, a separate list built by FindAll. It stops a later
                            ' dadosDE row for the same offer (for example one per teacher) from
                            ' finding this summary again.
                            lSumarios.Remove(sum)
                        Next
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' For each listed enrolment, re-points its lines from source-class offers to the target-class
    ''' offer with the same discipline and option group. A line whose offer is not in dadosDE, or
    ''' that has no counterpart in dadosPARA, keeps its offer.
    ''' </summary>
    Private Sub PassaMatriculasDeUmaTurmaParaOutra(lMatriculas As List(Of Integer))
        'as matrículas
        Dim lLinhas As List(Of LinhaMatricula) = DB.Select.From(LinhaMatricula.Schema).Where(LinhaMatricula.Columns.Fk_Matricula).In(lMatriculas).ExecuteAsCollection(Of LinhaMatriculaCollection).GetList
        For Each idMatricula As Integer In lMatriculas
            Dim lLinhasLocal As List(Of LinhaMatricula) = lLinhas.FindAll((Function(x) x.Fk_Matricula = idMatricula))
            'vou buscar as da turmaParaOndeVou
            Dim lParaAlterar As LinhaMatriculaCollection = New LinhaMatriculaCollection
            For Each lm As LinhaMatricula In lLinhasLocal
                ' Several dadosDE rows can share one offer (one per teacher), but they all carry
                ' the same discipline and group, so the first is enough.
                Dim dadosDisc As DataRow() = dadosDE.Select(OfertaTurno.Columns.Pk_OfertaTurno & " = " & lm.Fk_OfertaTurno)
                If dadosDisc.Length Then
                    Dim idDisciplina As Integer = dadosDisc(0)(MatrizCurricular.Columns.Fk_Disciplina)
                    Dim idGrupo As Integer = dadosDisc(0)(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar)

                    Dim dadosDiscTurmaPara As DataRow() = dadosPARA.Select(MatrizCurricular.Columns.Fk_Disciplina & " = " & idDisciplina & " AND " & MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar & " = " & idGrupo)
                    If dadosDiscTurmaPara.Length Then
                        ' Example: a line in source offer 501 with discipline 7 and group 2 takes
                        ' the offer of the first dadosPARA row with discipline 7 and group 2, say
                        ' 812.
                        Dim newOT As Integer = dadosDiscTurmaPara(0)(OfertaTurno.Columns.Pk_OfertaTurno)
                        lm.Fk_OfertaTurno = newOT
                        lParaAlterar.Add(lm)
                    End If
                End If
            Next
            ' Only the changed lines of this enrolment are in the collection; when nothing
            ' matched, the collection is empty.
            lParaAlterar.BatchSave()
        Next
    End Sub

    ''' <summary>
    ''' Builds the lookup table for one class, with one row per distinct combination of discipline,
    ''' option group, offer, teacher and matrix. The left join keeps offers without a teacher row,
    ''' and the bracketed filter keeps teacher rows whose Activo is non-zero or null, which includes
    ''' offers with no teacher at all.
    ''' </summary>
    Private Function DaDTDisciplinas(idTurma As Integer) As DataTable
        Dim dt As DataTable = DB.Select("DISTINCT " & MatrizCurricular.Columns.Fk_Disciplina, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, OfertaTurno.Columns.Pk_OfertaTurno, ProfessorTurno.Columns.Fk_Professor, MatrizCurricular.Columns.Pk_MatrizCurricular).From(MatrizCurricular.Schema).InnerJoin(OfertaCurricular.Fk_MatrizCurricularColumn, MatrizCurricular.Pk_MatrizCurricularColumn).InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn).LeftOuterJoin(ProfessorTurno.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn).Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(idTurma).AndExpression(ProfessorTurno.Columns.Activo).IsNotEqualTo(0).Or(ProfessorTurno.Columns.Activo).IsNull().CloseExpression().ExecuteDataSet().Tables(0)
        ' Callers cast each column straight to Integer, including Fk_Professor, which the left
        ' join leaves null for offers without a teacher; this call runs on the table before they
        ' read it.
        dt.UnNullify()
        Return dt
    End Function

#Region "Auxílio para colocar habilitações de disciplinas"

    ''' <summary>
    ''' For every enrolment line in any class of the school year, looks up the official course
    ''' (CursoOficial non-zero) with the same internal code. When the student has no habilitation
    ''' record for that course, it creates the curriculum and fills the record's disciplines from
    ''' the enrolment's lines.
    ''' </summary>
    Public Sub CriaHabilitacoesDisciplinas(anoLectivo As Integer, user As String)

        ' There is no DISTINCT here, so one enrolment appears once per enrolment line it has in
        ' the year.
        Dim dt As DataTable = DB.Select(Matricula.Columns.Pk_Matricula, Matricula.Columns.Fk_Aluno, Curso.Columns.CodigoInterno).
            From(Matricula.Schema).
            InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn).
            InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn).
            InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).
            InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn).
            InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).
            InnerJoin(Curso.Pk_CursoColumn, MatrizCurricular.Fk_CursoColumn).
            Where(Turma.Columns.AnoLectivo).IsEqualTo(anoLectivo).ExecuteDataSet.Tables(0)

        ' The habilitation records of every student in dt are loaded once, before the loop, and
        ' matched in memory.
        Dim listaHabilAlunos As List(Of HabilitacoesRecorrente) = DB.Select.From(HabilitacoesRecorrente.Schema).Where(HabilitacoesRecorrente.Columns.Fk_Aluno).In(dt.Distinct(Matricula.Columns.Fk_Aluno)).ExecuteAsCollection(Of HabilitacoesRecorrenteCollection).GetList

        For Each dr As DataRow In dt.Rows

            Dim idAlunoAtual As Integer = dr(Matricula.Columns.Fk_Aluno)
            Dim idMatriculaAtual As Integer = dr(Matricula.Columns.Pk_Matricula)
            Dim codigoInterno As Integer = dr(Curso.Columns.CodigoInterno)
            'ver se já existe o aluno
            Dim cursoOficial As Curso = DB.Select.From(Curso.Schema).Where(Curso.Columns.CodigoInterno).IsEqualTo(codigoInterno).And(Curso.Columns.CursoOficial).IsNotEqualTo(0).ExecuteSingle(Of Curso)()
            If cursoOficial Is Nothing Then Continue For

            Dim idCurso As Integer = cursoOficial.Pk_Curso
            ' A match needs both the same student and the official course's id, not the enrolled
            ' course's id.
            Dim habilAluno As HabilitacoesRecorrente = listaHabilAlunos.Find(Function(x) x.Fk_Aluno = idAlunoAtual And x.Fk_Curso = idCurso)

            If habilAluno Is Nothing Then
                'se não existe então temos de criar
                Dim dtAlunos As DataTable = DB.Select(Curso.Columns.CodigoInterno, MatrizCurricular.Columns.Fk_Disciplina, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, MatrizCurricular.Columns.Fk_ComponenteFormacao, LinhaMatricula.Columns.Pk_LinhaMatricula, OfertaTurno.Columns.Pk_OfertaTurno, LinhaMatricula.Columns.Fk_SituacaoMatricula, LinhaMatricula.Columns.ClassificacaoFinal, Turma.Columns.Fk_Ano).
                        From(LinhaMatricula.Schema).
                        InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn).
                        InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).
                        InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).
                        InnerJoin(Curso.Pk_CursoColumn, MatrizCurricular.Fk_CursoColumn).
                        InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn).
                        Where(LinhaMatricula.Columns.Fk_Matricula).IsEqualTo(dr(Matricula.Columns.Pk_Matricula)).ExecuteDataSet.Tables(0)

                ' dt was built through the same joins from this enrolment's lines, so dtAlunos has
                ' at least one row to read the course code and Fk_Ano from.
                Dim codCurso As Integer = dtAlunos.Rows(0)(Curso.Columns.CodigoInterno)
                Dim anoAluno As Integer = dtAlunos.Rows(0)(Turma.Columns.Fk_Ano)

                ' The curriculum is created from the course's internal code and the student id,
                ' before the record is looked up by student just below.
                Dim habilSvc As New HabilitacoesServiceNew
                habilSvc.CriaCurriculoNasHabilitacoes(codCurso, idAlunoAtual)

                Dim lDisciplinas As List(Of DALDTOs.DTODisciplinasMatriculaNew) = New List(Of DALDTOs.DTODisciplinasMatriculaNew)

                For Each dra As DataRow In dtAlunos.Rows
                    Dim idDisc As Integer = dra(MatrizCurricular.Columns.Fk_Disciplina)
                    Dim idGrupo As Integer = dra(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar)
                    Dim lm As Integer = dra(LinhaMatricula.Columns.Pk_LinhaMatricula)
                    Dim ofert As Integer = dra(OfertaTurno.Columns.Pk_OfertaTurno)
                    Dim situ As Integer = dra(LinhaMatricula.Columns.Fk_SituacaoMatricula)
                    Dim classif As Integer = dra(LinhaMatricula.Columns.ClassificacaoFinal)
                    Dim comp As Integer = dra(MatrizCurricular.Columns.Fk_ComponenteFormacao)
                    ' Each enrolment line becomes one DTO holding its discipline, group, line,
                    ' offer, situation, final grade and component; the fixed date 1900-01-01, the
                    ' empty string and the 0 fill the remaining positional arguments.
                    lDisciplinas.Add(New DALDTOs.DTODisciplinasMatriculaNew(idDisc, idGrupo, lm, ofert, situ, New Date(1900, 1, 1), classif, "", 0, comp))
                Next

                'vamos à matrícula, à criação das disciplinas
                Dim hab As New HabilitacoesRecorrente(HabilitacoesRecorrente.Columns.Fk_Aluno, idAlunoAtual)
                ' The record is loaded by Fk_Aluno alone, and its id is passed with the DTOs, the
                ' class year and user so the disciplines are written under it.
                Dim mSvc As New MatriculaService
                mSvc.ActualizaHabilitacoes(idAlunoAtual, hab.Pk_HabilitacoesRecorrente, lDisciplinas, anoAluno, user)

            End If
        Next
    End Sub

    ''' <summary>
    ''' For each student enrolled in classes 38, 39 or 40, takes their Fk_Curso 20 record as the
    ''' target (or0) and merges into it each of their other Fk_Curso 3 records. Disciplines match on
    ''' discipline, option group and component, and modules match on module id. The higher grade
    ''' wins, and the merged source rows are deleted.
    ''' </summary>
    Public Sub Unificacao()

        Dim tPassar As DataTable = DB.Select("DISTINCT " & Matricula.Columns.Fk_Aluno).
            From(Matricula.Schema).
            InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn).
            InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn).
            InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).
            Where(OfertaCurricular.Columns.Fk_Turma).In(38, 39, 40).ExecuteDataSet.Tables(0)

        ' All Fk_Curso 20 records, their disciplines and their modules are preloaded once, so each
        ' student's target data is found in memory.
        Dim lHabils As List(Of HabilitacoesRecorrente) = New HabilitacoesRecorrenteCollection().Where(HabilitacoesRecorrente.Columns.Fk_Curso, 20).Load.GetList
        Dim lIdHabilsDemente As IEnumerable(Of Integer) = lHabils.Distinct(HabilitacoesRecorrente.Columns.Pk_HabilitacoesRecorrente)
        Dim lMats As List(Of HabilitacoesRecorrenteDisciplina) = DB.Select.From(HabilitacoesRecorrenteDisciplina.Schema).Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente).In(lIdHabilsDemente).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinaCollection).GetList
        Dim ids As List(Of Integer) = lMats.Distinct(HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas).ToList
        Dim lMods As New List(Of HabilitacoesRecorrenteDisciplinasModulo)
        If ids.Count > 1000 Then
            'Temos de fazer por bocados de 1000 pois é o limite do SQL (o timeout estava a dar)
            Dim max As Double = Math.Ceiling(ids.Count / 1000)
            For g As Double = 1 To max
                Dim lMax As Integer = 1000
                If ids.Count < 1000 Then lMax = ids.Count
                Dim l As New List(Of Integer)
                l.AddRange(ids.Take(lMax))
                ids.RemoveRange(0, lMax)
                lMods.AddRange(DB.Select.From(HabilitacoesRecorrenteDisciplinasModulo.Schema).Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).In(l).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection).GetList)
            Next
        Else
            ' With 1000 ids or fewer, one query loads all the modules.
            lMods = DB.Select.From(HabilitacoesRecorrenteDisciplinasModulo.Schema).Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).In(ids).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection).GetList
        End If

        For Each dr As DataRow In tPassar.Rows
            Dim iden As Integer = dr(Matricula.Columns.Fk_Aluno)
            ' The student's first Fk_Curso 20 record is the target; students without one are
            ' skipped.
            Dim or0 As HabilitacoesRecorrente = lHabils.FindAll(Function(x) x.Fk_Aluno = iden).FirstOrDefault
            If or0 Is Nothing Then Continue For
            Dim lMat As List(Of HabilitacoesRecorrenteDisciplina) = lMats.FindAll(Function(x) x.Fk_HabilitacoesRecorrente = or0.Pk_HabilitacoesRecorrente)
            Dim lIds As IEnumerable(Of Integer) = lMat.Distinct(HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas)
            ' The target's disciplines and modules are narrowed once per student and reused for
            ' every source record.
            Dim lMods0 As List(Of HabilitacoesRecorrenteDisciplinasModulo) = lMods.FindAll(Function(x) lIds.Contains(x.Fk_HabilitacoesRecorrenteDisciplinas))
            'agora vamos buscar os alunos que são demente
            Dim dbbs As HabilitacoesRecorrenteCollection = DB.Select.From(HabilitacoesRecorrente.Schema).Where(HabilitacoesRecorrente.Columns.Fk_Aluno).IsEqualTo(iden).And(HabilitacoesRecorrente.Columns.Pk_HabilitacoesRecorrente).IsNotEqualTo(or0.Pk_HabilitacoesRecorrente).And(HabilitacoesRecorrente.Columns.Fk_Curso).IsEqualTo(3).ExecuteAsCollection(Of HabilitacoesRecorrenteCollection)
            ' The source records are loaded per student: same student, Fk_Curso 3, and any id
            ' other than or0's.
            For Each hs As HabilitacoesRecorrente In dbbs
                'vou pedindo as disciplinas
                Dim lMatDebb As HabilitacoesRecorrenteDisciplinaCollection = New HabilitacoesRecorrenteDisciplinaCollection().Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente, hs.Pk_HabilitacoesRecorrente).Load
                For Each mt As HabilitacoesRecorrenteDisciplina In lMatDebb
                    Dim idD As Integer = mt.Fk_Disciplina
                    Dim idGo As Integer = mt.Fk_GrupoOpcaoDisciplina
                    Dim idC As Integer = mt.Fk_Componente
                    ' The modules of the source discipline are read from the database here, since
                    ' lMods holds only modules of Fk_Curso 20 records.
                    Dim lModsLocal As HabilitacoesRecorrenteDisciplinasModuloCollection = DB.Select.From(HabilitacoesRecorrenteDisciplinasModulo.Schema).Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).IsEqualTo(mt.Pk_HabilitacoesRecorrenteDisciplinas).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection)
                    Dim mt0 As HabilitacoesRecorrenteDisciplina = lMat.Find(Function(x) x.Fk_Disciplina = idD And x.Fk_GrupoOpcaoDisciplina = idGo And x.Fk_Componente = idC)
                    ' The grades are distinct, so Remove(0) drops the only zero, and a non-empty
                    ' list means some module has a non-zero grade. For example, grades 0, 0 and 12
                    ' give {0, 12} and then {12}.
                    Dim listaNotas As List(Of Double) = Lists.Distinct(Of HabilitacoesRecorrenteDisciplinasModulo, Double)(lModsLocal, HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota).ToList
                    listaNotas.Remove(0)
                    If mt0 Is Nothing Then
                        ' A discipline with no counterpart in or0 is cloned only if it carries
                        ' some non-zero grade. Otherwise its modules and the discipline row are deleted.
                        If mt.ClassificacaoFinal <> 0 Or listaNotas.Count > 0 Then
                            'Faz-se o clone(mas só a classificação)
                            Dim clone As New HabilitacoesRecorrenteDisciplina
                            ' The clone takes only the identifying fields, the name and the final
                            ' grade, and is re-parented to or0.
                            clone.Fk_Componente = mt.Fk_Componente
                            clone.Fk_Disciplina = mt.Fk_Disciplina
                            clone.Fk_GrupoOpcaoDisciplina = mt.Fk_GrupoOpcaoDisciplina
                            clone.Fk_HabilitacoesRecorrente = or0.Pk_HabilitacoesRecorrente
                            clone.NomeDisciplina = mt.NomeDisciplina
                            clone.ClassificacaoFinal = mt.ClassificacaoFinal
                            clone.Save()
                            For Each mdd As HabilitacoesRecorrenteDisciplinasModulo In lModsLocal
                                'Fazer os clones dos módulos desta disciplina e mudar o idDiscId
                                Dim clone1 As New HabilitacoesRecorrenteDisciplinasModulo
                                clone1.DataNota = mdd.DataNota
                                ' The clone was saved just above, and its key is read here as the
                                ' parent of each module copy.
                                clone1.Fk_HabilitacoesRecorrenteDisciplinas = clone.Pk_HabilitacoesRecorrenteDisciplinas
                                clone1.Fk_Modulo = mdd.Fk_Modulo
                                clone1.Fk_Situacao = mdd.Fk_Situacao
                                clone1.Nota = mdd.Nota
                                clone1.NotaEquivalencia = mdd.NotaEquivalencia
                                clone1.ProvaRecuperacao = mdd.ProvaRecuperacao
                                clone1.Save()
                                'Depois de fazer os clones, as originais já se podem apagar
                                HabilitacoesRecorrenteDisciplinasModulo.Delete(mdd.Pk_HabilitacoesRecorrenteDisciplinasModulos)
                            Next
                        Else
                            ' A discipline with no grade anywhere loses its modules without
                            ' copying them, and its own row is deleted after the If.
                            For Each mdd As HabilitacoesRecorrenteDisciplinasModulo In lModsLocal
                                HabilitacoesRecorrenteDisciplinasModulo.Delete(mdd.Pk_HabilitacoesRecorrenteDisciplinasModulos)
                            Next
                        End If
                    Else
                        'aqui há duas opções, ou tem já este módulo, ou não o tem
                        'começa-se pelas notas dos módulos
                        Dim lMds As List(Of HabilitacoesRecorrenteDisciplinasModulo) = lMods0.FindAll(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = mt0.Pk_HabilitacoesRecorrenteDisciplinas)
                        ' Each source module is compared with the target discipline's module of
                        ' the same Fk_Modulo.
                        For Each md As HabilitacoesRecorrenteDisciplinasModulo In lModsLocal
                            'modulos
                            Dim idMd As Integer = md.Fk_Modulo
                            Dim mdd As HabilitacoesRecorrenteDisciplinasModulo = lMds.Find(Function(x) x.Fk_Modulo = idMd)
                            If Not mdd Is Nothing Then
                                'não vou ver nada, só altero se a que tenho está "pior".
                                If md.Nota > mdd.Nota Then
                                    ' Only a strictly higher grade replaces the target's. For
                                    ' example, a source grade of 14 against a target of 12 gives
                                    ' the target 14, with the source's date, equivalence grade and
                                    ' situation, while its ProvaRecuperacao stays as it was; on a
                                    ' tie the target is kept.
                                    mdd.Nota = md.Nota
                                    mdd.DataNota = md.DataNota
                                    mdd.NotaEquivalencia = md.NotaEquivalencia
                                    mdd.Fk_Situacao = md.Fk_Situacao
                                    mdd.Save()
                                End If
                            Else
                                ' A module that the target discipline lacks is copied under mt0
                                ' with all its grade fields.
                                Dim clone2 As New HabilitacoesRecorrenteDisciplinasModulo
                                clone2.DataNota = md.DataNota
                                clone2.Fk_HabilitacoesRecorrenteDisciplinas = mt0.Pk_HabilitacoesRecorrenteDisciplinas
                                clone2.Fk_Modulo = md.Fk_Modulo
                                clone2.Fk_Situacao = md.Fk_Situacao
                                clone2.Nota = md.Nota
                                clone2.NotaEquivalencia = md.NotaEquivalencia
                                clone2.ProvaRecuperacao = md.ProvaRecuperacao
                                clone2.Save()
                            End If
                            ' The source module is deleted whether or not it improved a grade or
                            ' had a counterpart. A module missing from or0's discipline is first
                            ' copied to it.
                            HabilitacoesRecorrenteDisciplinasModulo.Delete(md.Pk_HabilitacoesRecorrenteDisciplinasModulos)
                        Next
                        'Vamos agora à classificação. Ou altero, ou apago o aluno debb
                        If mt.ClassificacaoFinal > mt0.ClassificacaoFinal Then
                            ' The final grade follows the same rule: the source's replaces the
                            ' target's only when it is strictly higher.
                            mt0.ClassificacaoFinal = mt.ClassificacaoFinal
                            mt0.Save()
                        End If
                        'depois de mexer, e como tem de apagar, vamos apagar esta
                    End If
                    ' Both branches reach this point, so the source discipline row is deleted once
                    ' its modules have been copied, merged or deleted.
                    HabilitacoesRecorrenteDisciplina.Delete(mt.Pk_HabilitacoesRecorrenteDisciplinas)
                Next
                'depois de mexer nesta matéria, apaga-se
                HabilitacoesRecorrente.Delete(hs.Pk_HabilitacoesRecorrente)
            Next
        Next


    End Sub

#End Region

End Class
End Namespace
