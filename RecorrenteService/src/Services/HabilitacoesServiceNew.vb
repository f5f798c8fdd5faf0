' Reads and writes a student's habilitação records through SubSonic active records and queries.
' The records form a three-level tree: a header row per student and course, subject rows under it,
' and module rows under each subject. Creation methods copy a course's curricular matrix into that
' tree, and each subject's module count comes from the number of its distribution rows. Reader
' methods rebuild the tree as DTOs, joining modules to ModuloCurricular for name and code and
' subjects to the matrix for display order. Save methods take DTOs back and update rows by key;
' every write that needs a parent key runs only after that parent has been saved.
Imports DTO = TelsaTraDAL
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports GalmelioMais
Imports SubSonic
Imports RecorrenteService.DALDTOs
Imports GalmelioMais.Core.Extensions.Collections

Namespace Services
''' <summary>
''' Has no fields, so every method runs its own queries and sees the database as it is at call time;
''' nothing is cached between calls.
''' </summary>
Public Class HabilitacoesServiceNew

    ''' <summary>
    ''' Builds the DTO tree for every habilitação of the student. Subjects and modules come from two
    ''' IN queries over the distinct parent keys and are grouped in memory. The whole
    ''' ModuloCurricular table is read once to supply names and codes. A student with no habilitação
    ''' rows gets an empty list.
    ''' </summary>
    Function DaListaHabilitacoesDoAluno(idAluno As Integer) As List(Of DTOHabilitacaoDoAluno)
        Dim lHabs As HabilitacoesRecorrenteCollection = New HabilitacoesRecorrenteCollection().Where(HabilitacoesRecorrente.Columns.Fk_Aluno, idAluno).Load()
        Dim lIdHabs As IEnumerable(Of Integer) = GalmelioMais.Core.Extensions.Collections.Lists.Distinct(lHabs, HabilitacoesRecorrente.Columns.Pk_HabilitacoesRecorrente)
        ' One IN query over the distinct habilitação keys fetches the subject rows of all this
        ' student's habilitações at once, instead of one query per habilitação.
        Dim lHabDisciplinas As List(Of HabilitacoesRecorrenteDisciplina) = DB.Select().From(HabilitacoesRecorrenteDisciplina.Schema).Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente).In(lIdHabs).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinaCollection)().GetList()
        Dim lIdHabDisciplinas As IEnumerable(Of Integer) = GalmelioMais.Core.Extensions.Collections.Lists.Distinct(lHabDisciplinas, HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas)
        ' The same pattern one level down: all module rows whose parent is any subject just
        ' loaded.
        Dim lHabDisciplinasModulos As List(Of HabilitacoesRecorrenteDisciplinasModulo) = DB.Select().From(HabilitacoesRecorrenteDisciplinasModulo.Schema).Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).In(lIdHabDisciplinas).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection)().GetList()
        Dim lModulos As List(Of ModuloCurricular) = New ModuloCurricularCollection().Load().GetList()
        Dim lHabsAluno As New List(Of DTOHabilitacaoDoAluno)

        For Each hab As HabilitacoesRecorrente In lHabs
            Dim idH As Integer = hab.Pk_HabilitacoesRecorrente
            ' The matrix is queried once per habilitação, because each may belong to a different
            ' course; here it is used only to find each subject's display order.
            Dim lMatriz As List(Of MatrizCurricular) = New MatrizCurricularCollection().Where(MatrizCurricular.Columns.Fk_Curso, hab.Fk_Curso).Load().GetList
            ' Picks this habilitação's subjects out of the batch loaded above, matching on the
            ' parent key.
            Dim lDisciplinasDaHab As List(Of HabilitacoesRecorrenteDisciplina) = lHabDisciplinas.FindAll(Function(x) x.Fk_HabilitacoesRecorrente = idH)

            Dim lDisciplinas As New List(Of DTOHabilitacaoDisciplina)
            For Each disciplina As HabilitacoesRecorrenteDisciplina In lDisciplinasDaHab
                Dim idD As Integer = disciplina.Pk_HabilitacoesRecorrenteDisciplinas
                Dim lDisciplinaModulos As List(Of HabilitacoesRecorrenteDisciplinasModulo) = lHabDisciplinasModulos.FindAll(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = idD)
                Dim lDisciplinasModulos As New List(Of DTOHabilitacaoDisciplinaModulo)
                For Each modulo As HabilitacoesRecorrenteDisciplinasModulo In lDisciplinaModulos

                    Dim idM As Integer = modulo.Fk_Modulo
                    ' A module row whose curricular module is not found in the table is left out
                    ' of the DTO, rather than added without a name and code.
                    Dim mod1 As ModuloCurricular = lModulos.Find(Function(x) x.Pk_ModuloCurricular = idM)
                    If mod1 IsNot Nothing Then
                        lDisciplinasModulos.Add(New DTOHabilitacaoDisciplinaModulo(modulo.Pk_HabilitacoesRecorrenteDisciplinasModulos, modulo.Fk_HabilitacoesRecorrenteDisciplinas, modulo.Fk_Modulo, modulo.Nota, modulo.DataNota, modulo.ProvaRecuperacao, modulo.NotaEquivalencia, mod1.Designacao, mod1.Codigo, modulo.Fk_Situacao, modulo.AprovacaoAdministrativa))
                    End If
                Next
                Dim idMD As Integer = disciplina.Fk_Disciplina
                Dim idG As Integer = disciplina.Fk_GrupoOpcaoDisciplina

                ' Matching uses both subject and option group, because the same subject can appear
                ' in more than one option group of a course's matrix.
                Dim md As MatrizCurricular = lMatriz.Find(Function(x) x.Fk_Disciplina = idMD And x.Fk_GrupoOpcaoDisciplinar = idG)

                ' A subject with no matching matrix row, such as one copied from another course's
                ' matrix, gets order 1000 here. DaHabilitacaoDoAluno uses 0 for the same case.
                Dim ord As Integer = 1000
                If md IsNot Nothing Then
                    ord = md.Ordem
                End If

                lDisciplinas.Add(New DTOHabilitacaoDisciplina(disciplina.Pk_HabilitacoesRecorrenteDisciplinas, disciplina.Fk_HabilitacoesRecorrente, disciplina.Fk_Disciplina, disciplina.Fk_GrupoOpcaoDisciplina, disciplina.NomeDisciplina, disciplina.ClassificacaoFinal, lDisciplinasModulos, disciplina.Fk_Componente, ord))

            Next
            ' The header's Data column is passed as the last argument; GuardaHabilitacao writes it
            ' back from the DTO's DataConclusao.
            lHabsAluno.Add(New DTOHabilitacaoDoAluno(hab.Pk_HabilitacoesRecorrente, hab.Fk_Curso, hab.Fk_Aluno, hab.MediaCurso, hab.DataCartaCurso, hab.MediaAcessoES, hab.TermoLivro, hab.TermoFolha, hab.AnoLectivoConclusao, hab.NomeCurso, lDisciplinas, hab.Data))
        Next

        Return lHabsAluno

    End Function

    ''' <summary>
    ''' Only courses with CursoOficial = 1 are offered as curricula for habilitações.
    ''' </summary>
    Function DaCurriculosParaHabilitacoes() As CursoCollection
        Return New CursoCollection().Where(Curso.Columns.CursoOficial, 1).Load()
    End Function

    ''' <summary>
    ''' Creates a habilitação for the student from every row of the course's matrix. The matrix, all
    ''' curricular modules, the distribution rows and the subject names are loaded before any write.
    ''' Rows are then inserted top-down: the header, then each subject, then that subject's modules.
    ''' </summary>
    Sub CriaCurriculoNasHabilitacoes(idCurso As Integer, idAluno As Integer)
        Dim curso = New Curso(idCurso)
        Dim lMatriz As MatrizCurricularCollection = New MatrizCurricularCollection().Where(MatrizCurricular.Columns.Fk_Curso, curso.Pk_Curso).Load
        Dim lModulos As List(Of ModuloCurricular) = New ModuloCurricularCollection().Load().GetList
        Dim lIdMatriz = GalmelioMais.Core.Extensions.Collections.Lists.Distinct(Of MatrizCurricular)(lMatriz, MatrizCurricular.Columns.Pk_MatrizCurricular)
        ' Distribution rows for all matrix entries are loaded in one query; counting them per
        ' matrix entry later decides how many modules a subject gets.
        Dim lDisMat As List(Of DistribuicaoCurricular) = DB.Select().From(DistribuicaoCurricular.Schema).Where(DistribuicaoCurricular.Columns.Fk_MatrizCurricular).In(lIdMatriz).ExecuteAsCollection(Of DistribuicaoCurricularCollection).GetList
        Dim lIdD = GalmelioMais.Core.Extensions.Collections.Lists.Distinct(Of MatrizCurricular, Integer)(lMatriz, MatrizCurricular.Columns.Fk_Disciplina)
        Dim lDis As List(Of Disciplina) = DB.Select().From(Disciplina.Schema).Where(Disciplina.Columns.Pk_Disciplina).In(lIdD).ExecuteAsCollection(Of DisciplinaCollection).GetList
        'gravar a habilitação com o nome do curso e id do aluno e curso
        Dim hab As New HabilitacoesRecorrente
        hab.Fk_Aluno = idAluno
        hab.Fk_Curso = idCurso
        hab.NomeCurso = curso.Nome
        ' Saved first so that its generated key exists for the subject rows below.
        hab.Save()

        'criar a habilitação com as disciplinas do curso
        For Each disciplina As MatrizCurricular In lMatriz

            Dim habD As New HabilitacoesRecorrenteDisciplina
            habD.Fk_Disciplina = disciplina.Fk_Disciplina
            habD.Fk_GrupoOpcaoDisciplina = disciplina.Fk_GrupoOpcaoDisciplinar
            habD.Fk_HabilitacoesRecorrente = hab.Pk_HabilitacoesRecorrente
            habD.Fk_Componente = disciplina.Fk_ComponenteFormacao

            Dim d As Disciplina = lDis.Find(Function(x) x.Pk_Disciplina = disciplina.Fk_Disciplina)
            ' The subject's full name is copied into the habilitação row, and the readers return
            ' this stored name, not the current one from Disciplina.
            habD.NomeDisciplina = d.NomeExtenso
            ' Saved before its modules, which need its generated key as their parent.
            habD.Save()
            ' One distribution row gives modules numbered 1–3, two give 1–6 and three give 1–9.
            ' Any other count, including zero, leaves the subject without module rows. Modules are
            ' picked from the whole ModuloCurricular table by Numero alone, so every curricular
            ' module with such a number gets a row under this subject.
            Dim ndiv As Integer = lDisMat.FindAll(Function(x) x.Fk_MatrizCurricular = disciplina.Pk_MatrizCurricular).Count
            Select Case ndiv
                'semestral
                Case 1
                    For Each m As ModuloCurricular In lModulos.FindAll(Function(x) GalmelioMais.Core.Extensions.Collections.Lists.IsIn(Of Integer)(x.Numero, New Integer() {1, 2, 3}))
                        Dim habM As New HabilitacoesRecorrenteDisciplinasModulo
                        habM.Fk_HabilitacoesRecorrenteDisciplinas = habD.Pk_HabilitacoesRecorrenteDisciplinas
                        habM.Fk_Modulo = m.Pk_ModuloCurricular
                        habM.Save()
                    Next
                Case 2
                    For Each m As ModuloCurricular In lModulos.FindAll(Function(x) GalmelioMais.Core.Extensions.Collections.Lists.IsIn(Of Integer)(x.Numero, New Integer() {1, 2, 3, 4, 5, 6}))
                        Dim habM As New HabilitacoesRecorrenteDisciplinasModulo
                        habM.Fk_HabilitacoesRecorrenteDisciplinas = habD.Pk_HabilitacoesRecorrenteDisciplinas
                        habM.Fk_Modulo = m.Pk_ModuloCurricular
                        habM.Save()
                    Next

                Case 3
                    For Each m As ModuloCurricular In lModulos.FindAll(Function(x) GalmelioMais.Core.Extensions.Collections.Lists.IsIn(Of Integer)(x.Numero, New Integer() {1, 2, 3, 4, 5, 6, 7, 8, 9}))
                        Dim habM As New HabilitacoesRecorrenteDisciplinasModulo
                        habM.Fk_HabilitacoesRecorrenteDisciplinas = habD.Pk_HabilitacoesRecorrenteDisciplinas
                        habM.Fk_Modulo = m.Pk_ModuloCurricular
                        habM.Save()
                    Next
            End Select

        Next


    End Sub
    ''' <summary>
    ''' Works like CriaCurriculoNasHabilitacoes, but copies only matrix rows whose subject and
    ''' option group both appear in dMatricula. It returns the new habilitação key so the caller can
    ''' load or extend it. The header is saved even when nothing matches, which leaves an empty
    ''' habilitação.
    ''' </summary>
    Function CriaCurriculoNasHabilitacoesComListaDisciplinas(idCurso As Integer, idAluno As Integer, dMatricula As List(Of DTODisciplinasMatriculaNew)) As Integer
        Dim curso = New Curso(idCurso)
        Dim lMatriz As MatrizCurricularCollection = New MatrizCurricularCollection().Where(MatrizCurricular.Columns.Fk_Curso, curso.Pk_Curso).Load
        Dim lModulos As List(Of ModuloCurricular) = New ModuloCurricularCollection().Load().GetList
        Dim lIdMatriz = GalmelioMais.Core.Extensions.Collections.Lists.Distinct(Of MatrizCurricular)(lMatriz, MatrizCurricular.Columns.Pk_MatrizCurricular)
        Dim lDisMat As List(Of DistribuicaoCurricular) = DB.Select().From(DistribuicaoCurricular.Schema).Where(DistribuicaoCurricular.Columns.Fk_MatrizCurricular).In(lIdMatriz).ExecuteAsCollection(Of DistribuicaoCurricularCollection).GetList
        Dim lIdD = GalmelioMais.Core.Extensions.Collections.Lists.Distinct(Of MatrizCurricular, Integer)(lMatriz, MatrizCurricular.Columns.Fk_Disciplina)
        Dim lDis As List(Of Disciplina) = DB.Select().From(Disciplina.Schema).Where(Disciplina.Columns.Pk_Disciplina).In(lIdD).ExecuteAsCollection(Of DisciplinaCollection).GetList
        'gravar a habilitação com o nome do curso e id do aluno e curso
        Dim hab As New HabilitacoesRecorrente
        hab.Fk_Aluno = idAluno
        hab.Fk_Curso = idCurso
        hab.NomeCurso = curso.Nome
        hab.Save()

        'criar a habilitação com as disciplinas do curso de que ele está matriculado
        For Each disciplina As MatrizCurricular In lMatriz
            ' The loop runs over the matrix, so dMatricula entries that match no matrix row are
            ' ignored, and duplicate entries in dMatricula do not create extra subject rows.
            Dim dAddOrNot As DTODisciplinasMatriculaNew = dMatricula.Find(Function(x) x.PK_Disciplina = disciplina.Fk_Disciplina And x.FK_GrupoOpcaoDisciplinar = disciplina.Fk_GrupoOpcaoDisciplinar)
            If dAddOrNot IsNot Nothing Then
                Dim habD As New HabilitacoesRecorrenteDisciplina
                habD.Fk_Disciplina = disciplina.Fk_Disciplina
                habD.Fk_GrupoOpcaoDisciplina = disciplina.Fk_GrupoOpcaoDisciplinar
                habD.Fk_HabilitacoesRecorrente = hab.Pk_HabilitacoesRecorrente
                habD.Fk_Componente = disciplina.Fk_ComponenteFormacao

                Dim d As Disciplina = lDis.Find(Function(x) x.Pk_Disciplina = disciplina.Fk_Disciplina)
                habD.NomeDisciplina = d.NomeExtenso
                habD.Save()
                ' The module count follows the same 1→3, 2→6, 3→9 rule as the method above.
                Dim ndiv As Integer = lDisMat.FindAll(Function(x) x.Fk_MatrizCurricular = disciplina.Pk_MatrizCurricular).Count
                Select Case ndiv
                    'semestral
                    Case 1
                        For Each m As ModuloCurricular In lModulos.FindAll(Function(x) GalmelioMais.Core.Extensions.Collections.Lists.IsIn(Of Integer)(x.Numero, New Integer() {1, 2, 3}))
                            Dim habM As New HabilitacoesRecorrenteDisciplinasModulo
                            habM.Fk_HabilitacoesRecorrenteDisciplinas = habD.Pk_HabilitacoesRecorrenteDisciplinas
                            habM.Fk_Modulo = m.Pk_ModuloCurricular
                            habM.Save()
                        Next
                    Case 2
                        For Each m As ModuloCurricular In lModulos.FindAll(Function(x) GalmelioMais.Core.Extensions.Collections.Lists.IsIn(Of Integer)(x.Numero, New Integer() {1, 2, 3, 4, 5, 6}))
                            Dim habM As New HabilitacoesRecorrenteDisciplinasModulo
                            habM.Fk_HabilitacoesRecorrenteDisciplinas = habD.Pk_HabilitacoesRecorrenteDisciplinas
                            habM.Fk_Modulo = m.Pk_ModuloCurricular
                            habM.Save()
                        Next

                    Case 3
                        For Each m As ModuloCurricular In lModulos.FindAll(Function(x) GalmelioMais.Core.Extensions.Collections.Lists.IsIn(Of Integer)(x.Numero, New Integer() {1, 2, 3, 4, 5, 6, 7, 8, 9}))
                            Dim habM As New HabilitacoesRecorrenteDisciplinasModulo
                            habM.Fk_HabilitacoesRecorrenteDisciplinas = habD.Pk_HabilitacoesRecorrenteDisciplinas
                            habM.Fk_Modulo = m.Pk_ModuloCurricular
                            habM.Save()
                        Next
                End Select
            End If

        Next

        ' The key is available because the header was saved before the loop.
        Return hab.Pk_HabilitacoesRecorrente


    End Function

    ''' <summary>
    ''' Deletes a habilitação and everything under it. Subject keys are collected first, because
    ''' once the subject rows are gone their module rows could no longer be found by parent.
    ''' Deletion then runs modules, subjects, header, so no child row is left pointing at a missing
    ''' parent.
    ''' </summary>
    Sub ApagaCurriculo(idHabilitacao As Integer, user As String)
        Dim lIDS As IEnumerable(Of Integer) = Lists.Distinct(Of HabilitacoesRecorrenteDisciplina)(New HabilitacoesRecorrenteDisciplinaCollection().Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente, idHabilitacao).Load, HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas)
        Dim h As New HabilitacoesRecorrente(idHabilitacao)

        ' The log is written before any delete and uses the header loaded above, which is why the
        ' header is read while its row still exists. Left(user, 50) keeps the user name within 50
        ' characters, as the other user-stamped saves here do.
        Dim l As New Log()
        l.Assuntos = "Habilitação pk_aluno:" & h.Fk_Aluno & "apagada."
        l.Save(Left(user, 50))
        DB.Delete().From(HabilitacoesRecorrenteDisciplinasModulo.Schema).Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).In(lIDS).Execute()
        ActiveRecord(Of HabilitacoesRecorrenteDisciplina).Delete(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente, idHabilitacao)
        ActiveRecord(Of HabilitacoesRecorrente).Delete(idHabilitacao)
    End Sub
    ''' <summary>
    ''' Updates existing module rows, each loaded by the key in its DTO. Only grade, grade date,
    ''' equivalence, situation and administrative approval are written. The parent key, the
    ''' curricular module key and the recovery-exam flag stay as stored.
    ''' </summary>
    Sub GuardaModulos(lModulosParaGuardar As List(Of DTOHabilitacaoDisciplinaModulo), user As String)
        For Each m As DTOHabilitacaoDisciplinaModulo In lModulosParaGuardar
            Dim hM As New HabilitacoesRecorrenteDisciplinasModulo(m.PK_HabilitacaoDisciplinaModulo)
            hM.Nota = m.Nota
            hM.DataNota = m.DataNota
            hM.NotaEquivalencia = m.NotaEquivalencia
            hM.Fk_Situacao = m.FK_Situacao
            hM.AprovacaoAdministrativa = m.AprovacaoAdm

            hM.Save(Left(user, 50))
        Next
    End Sub

    ''' <summary>
    ''' Writes back only the final classification of each subject row; every other field keeps its
    ''' stored value.
    ''' </summary>
    Sub GuardaDisciplinas(lDisciplinasParaGuardar As List(Of DTOHabilitacaoDisciplina), user As String)
        For Each d As DTOHabilitacaoDisciplina In lDisciplinasParaGuardar
            Dim hD As New HabilitacoesRecorrenteDisciplina(d.PK_HabilitacoesREcorrenteDisciplina)
            hD.ClassificacaoFinal = d.ClassificacaoFinal
            hD.Save(Left(user, 50))
        Next
    End Sub
    ''' <summary>
    ''' Changes only the training component of one subject row.
    ''' </summary>
    Sub UpdadteComponente(d As DTOHabilitacaoDisciplina, user As String)
        Dim hD As New HabilitacoesRecorrenteDisciplina(d.PK_HabilitacoesREcorrenteDisciplina)
        hD.Fk_Componente = d.FK_Componente
        hD.Save(Left(user, 50))
    End Sub
    ''' <summary>
    ''' Writes the editable completion fields of the header; course, student and course name are not
    ''' changed. The DTO's DataConclusao is stored in the Data column.
    ''' </summary>
    Sub GuardaHabilitacao(hab As DTOHabilitacaoDoAluno, user As String)
        Dim hBD As New HabilitacoesRecorrente(hab.PK_HabilitacoesRecorrente)
        hBD.MediaCurso = hab.MediaCurso
        hBD.MediaAcessoES = hab.MediaAcessoES
        hBD.TermoLivro = hab.TermoLivro
        hBD.TermoFolha = hab.TermoFolha
        hBD.AnoLectivoConclusao = hab.AnoLectivoConclusao
        hBD.DataCartaCurso = hab.DataCartaCurso
        hBD.Data = hab.DataConclusao
        hBD.Save(Left(user, 50))
    End Sub

    ''' <summary>
    ''' Writes one log row listing the removed subject ids, then deletes each subject row by key and
    ''' then its module rows by parent key.
    ''' </summary>
    Sub RemoveDisciplinaHabilitacao(rDisciplina As List(Of DTOHabilitacaoDisciplina), user As String)
        Dim log As New Log()
        log.Assuntos = "Disciplina Hab. Apagada"
        ' Only the first entry's habilitação key is recorded in the log.
        log.Descricao = "Disciplinas apagadas: " + Lists.ToCsv(rDisciplina.Select(Function(x) x.FK_Disciplina)) + ", IDHab:" & rDisciplina.First.FK_HabilitacoesRecorrente
        log.Data = Now
        log.Save(Left(user, 50))
        For Each d As DTOHabilitacaoDisciplina In rDisciplina
            ActiveRecord(Of HabilitacoesRecorrenteDisciplina).Delete(d.PK_HabilitacoesREcorrenteDisciplina)
            ActiveRecord(Of HabilitacoesRecorrenteDisciplinasModulo).Delete(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas, d.PK_HabilitacoesREcorrenteDisciplina)
        Next

    End Sub

    ''' <summary>
    ''' Lists the course's matrix subjects not yet present in the habilitação, as unsaved DTOs the
    ''' caller can choose from. Presence is checked by subject and option group. Each returned DTO
    ''' has key 0, parent 0, classification 0, placeholder modules and the matrix order, ready for
    ''' GuardaEDevolveDisciplinasAdicionadas.
    ''' </summary>
    Function DaDisciplinasDoCursoForaHab(hab As DTOHabilitacaoDoAluno) As List(Of DTOHabilitacaoDisciplina)
        Dim lMatriz As MatrizCurricularCollection = New MatrizCurricularCollection().Where(MatrizCurricular.Columns.Fk_Curso, hab.FK_Curso).Load
        Dim lModulos As List(Of ModuloCurricular) = New ModuloCurricularCollection().Load().GetList

        Dim lIdD As IEnumerable(Of Integer) = Lists.Distinct(Of MatrizCurricular, Integer)(lMatriz, MatrizCurricular.Columns.Fk_Disciplina)
        Dim lDis As List(Of Disciplina) = DB.Select().From(Disciplina.Schema).Where(Disciplina.Columns.Pk_Disciplina).In(lIdD).ExecuteAsCollection(Of DisciplinaCollection).GetList
        Dim lDisciplinasHab As New List(Of DTOHabilitacaoDisciplina)
        'criar a habilitação com as disciplinas do curso

        For Each disciplina As MatrizCurricular In lMatriz
            Dim idD As Integer = disciplina.Fk_Disciplina
            Dim idG As Integer = disciplina.Fk_GrupoOpcaoDisciplinar
            ' The match uses the DTO tree passed in, not the database, so subjects added since
            ' that tree was loaded still count as missing.
            Dim dFound As DTOHabilitacaoDisciplina = hab.ListaDisciplinasHabilitacao.Find(Function(x) x.FK_Disciplina = idD And x.FK_GrupoOpcaoDisciplinar = idG)
            If dFound Is Nothing Then

                ' Distribution rows are counted with one query per missing subject rather than
                ' preloaded. The count picks the modules with the same 1→3, 2→6, 3→9 rule, and any
                ' other count gives a subject with an empty module list.
                Dim ndiv As Integer = New DistribuicaoCurricularCollection().Where(DistribuicaoCurricular.Columns.Fk_MatrizCurricular, disciplina.Pk_MatrizCurricular).Load().Count
                Dim lhm As New List(Of DTOHabilitacaoDisciplinaModulo)
                Select Case ndiv
                    'semestral
                    Case 1
                        For Each m As ModuloCurricular In lModulos.FindAll(Function(x) GalmelioMais.Core.Extensions.Collections.Lists.IsIn(Of Integer)(x.Numero, New Integer() {1, 2, 3}))
                            ' Placeholder module: no keys yet, grade 0, date 1/1/1900, flags false
                            ' and situation 0. Only the curricular module key, name and code are
                            ' real.
                            lhm.Add(New DTOHabilitacaoDisciplinaModulo(0, 0, m.Pk_ModuloCurricular, 0, #1/1/1900#, False, False, m.Designacao, m.Codigo, 0, False))
                        Next
                    Case 2
                        For Each m As ModuloCurricular In lModulos.FindAll(Function(x) GalmelioMais.Core.Extensions.Collections.Lists.IsIn(Of Integer)(x.Numero, New Integer() {1, 2, 3, 4, 5, 6}))
                            lhm.Add(New DTOHabilitacaoDisciplinaModulo(0, 0, m.Pk_ModuloCurricular, 0, #1/1/1900#, False, False, m.Designacao, m.Codigo, 0, False))

                        Next
                    Case 3
                        ' With three distribution rows modules 1 to 9 are offered, as in the
                        ' methods that create records.
                        For Each m As ModuloCurricular In lModulos.FindAll(Function(x) GalmelioMais.Core.Extensions.Collections.Lists.IsIn(Of Integer)(x.Numero, New Integer() {1, 2, 3, 4, 5, 6, 7, 8, 9}))
                            lhm.Add(New DTOHabilitacaoDisciplinaModulo(0, 0, m.Pk_ModuloCurricular, 0, #1/1/1900#, False, False, m.Designacao, m.Codigo, 0, False))

                        Next
                End Select
                Dim d As Disciplina = lDis.Find(Function(x) x.Pk_Disciplina = idD)
                ' A subject not found among the loaded Disciplina rows has no name to take here.
                lDisciplinasHab.Add(New DTOHabilitacaoDisciplina(0, 0, idD, idG, d.NomeExtenso, 0, lhm, disciplina.Fk_ComponenteFormacao, disciplina.Ordem))
            End If

        Next
        Return lDisciplinasHab
    End Function

    ''' <summary>
    ''' Saves subject DTOs under the given habilitação and returns the same list with keys filled
    ''' in. For each DTO, the subject row is opened by its key and written from the DTO, with the
    ''' name reread from Disciplina. Its modules follow, each attached to the saved subject's key.
    ''' </summary>
    Function GuardaEDevolveDisciplinasAdicionadas(hab As DTOHabilitacaoDoAluno, lista As List(Of DTOHabilitacaoDisciplina), user As String) As List(Of DTOHabilitacaoDisciplina)
        ' Subject names for the whole list are fetched in one IN query over the distinct subject
        ' keys.
        Dim lIdD As IEnumerable(Of Integer) = Lists.Distinct(Of DTOHabilitacaoDisciplina)(lista, "Fk_Disciplina")
        Dim lDis As List(Of Disciplina) = DB.Select().From(Disciplina.Schema).Where(Disciplina.Columns.Pk_Disciplina).In(lIdD).ExecuteAsCollection(Of DisciplinaCollection).GetList
        For Each disciplina As DTOHabilitacaoDisciplina In lista
            Dim idD As Integer = disciplina.FK_Disciplina


            Dim d As Disciplina = lDis.Find(Function(x) x.Pk_Disciplina = idD)
            ' The row is opened by the DTO's key. A DTO that already has a key updates its row; a
            ' DTO with key 0, as produced by DaDisciplinasDoCursoForaHab, becomes a new row on
            ' Save.
            Dim habD As New HabilitacoesRecorrenteDisciplina(disciplina.PK_HabilitacoesREcorrenteDisciplina)
            habD.ClassificacaoFinal = disciplina.ClassificacaoFinal
            habD.Fk_Disciplina = disciplina.FK_Disciplina
            habD.NomeDisciplina = d.NomeExtenso
            habD.Fk_GrupoOpcaoDisciplina = disciplina.FK_GrupoOpcaoDisciplinar
            habD.Fk_HabilitacoesRecorrente = hab.PK_HabilitacoesRecorrente
            habD.Fk_Componente = disciplina.FK_Componente
            habD.Save(Left(user, 50))


            ' Generated keys are copied back into the caller's own DTO objects. The returned list
            ' is the same instance as lista, so it can later be saved by key through GuardaModulos
            ' or GuardaDisciplinas.
            disciplina.PK_HabilitacoesREcorrenteDisciplina = habD.Pk_HabilitacoesRecorrenteDisciplinas
            disciplina.FK_HabilitacoesRecorrente = hab.PK_HabilitacoesRecorrente

            For Each m As DTOHabilitacaoDisciplinaModulo In disciplina.ListaModulos
                ' Only the parent key and the curricular module key are written; grades, dates and
                ' flags in the module DTO are not stored by this method.
                Dim habM As New HabilitacoesRecorrenteDisciplinasModulo(m.PK_HabilitacaoDisciplinaModulo)
                habM.Fk_HabilitacoesRecorrenteDisciplinas = habD.Pk_HabilitacoesRecorrenteDisciplinas
                habM.Fk_Modulo = m.FK_Modulo

                habM.Save(Left(user, 50))
                ' The module DTO gets its new key and parent, as the subject DTO did above.
                m.PK_HabilitacaoDisciplinaModulo = habM.Pk_HabilitacoesRecorrenteDisciplinasModulos
                m.FK_HabilitacoesDisciplinas = habD.Pk_HabilitacoesRecorrenteDisciplinas

            Next
        Next
        Return lista
    End Function


    ''' <summary>
    ''' Builds the DTO tree for one habilitação by key, using the same joins as
    ''' DaListaHabilitacoesDoAluno. Here the course's matrix is read only once, and subjects without
    ''' a matrix match get order 0.
    ''' </summary>
    Function DaHabilitacaoDoAluno(idHabil As Integer) As DTOHabilitacaoDoAluno

        Dim hab As New HabilitacoesRecorrente(idHabil)
        Dim lMatriz As List(Of MatrizCurricular) = New MatrizCurricularCollection().Where(MatrizCurricular.Columns.Fk_Curso, hab.Fk_Curso).Load.GetList()
        ' The subject rows are filtered by this one habilitação key with IsEqualTo instead of an
        ' IN list.
        Dim lHabDisciplinas As List(Of HabilitacoesRecorrenteDisciplina) = DB.Select().From(HabilitacoesRecorrenteDisciplina.Schema).Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente).IsEqualTo(hab.Pk_HabilitacoesRecorrente).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinaCollection)().GetList()

        Dim lIdHabDisciplinas As IEnumerable(Of Integer) = Lists.Distinct(Of HabilitacoesRecorrenteDisciplina)(lHabDisciplinas, HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas)
        Dim lHabDisciplinasModulos As List(Of HabilitacoesRecorrenteDisciplinasModulo) = DB.Select().From(HabilitacoesRecorrenteDisciplinasModulo.Schema).Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).In(lIdHabDisciplinas).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection)().GetList()
        Dim lModulos As List(Of ModuloCurricular) = New ModuloCurricularCollection().Load().GetList
        Dim lDisciplinasDaHab As List(Of HabilitacoesRecorrenteDisciplina) = lHabDisciplinas.FindAll(Function(x) x.Fk_HabilitacoesRecorrente = hab.Pk_HabilitacoesRecorrente)

        Dim lDisciplinas As New List(Of DTOHabilitacaoDisciplina)

        For Each disciplina As HabilitacoesRecorrenteDisciplina In lDisciplinasDaHab
            Dim idD As Integer = disciplina.Pk_HabilitacoesRecorrenteDisciplinas
            Dim lDisciplinaModulos As List(Of HabilitacoesRecorrenteDisciplinasModulo) = lHabDisciplinasModulos.FindAll(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = idD)
            Dim lDisciplinasModulos As New List(Of DTOHabilitacaoDisciplinaModulo)
            ' Unlike DaListaHabilitacoesDoAluno, every module row is added here, without checking
            ' first that its curricular module was found.
            For Each modulo As HabilitacoesRecorrenteDisciplinasModulo In lDisciplinaModulos
                Dim idM As Integer = modulo.Fk_Modulo
                Dim mod1 As ModuloCurricular = lModulos.Find(Function(x) x.Pk_ModuloCurricular = idM)
                lDisciplinasModulos.Add(New DTOHabilitacaoDisciplinaModulo(modulo.Pk_HabilitacoesRecorrenteDisciplinasModulos, modulo.Fk_HabilitacoesRecorrenteDisciplinas, modulo.Fk_Modulo, modulo.Nota, modulo.DataNota, modulo.ProvaRecuperacao, modulo.NotaEquivalencia, mod1.Designacao, mod1.Codigo, modulo.Fk_Situacao, modulo.AprovacaoAdministrativa))
            Next

            Dim idMD As Integer = disciplina.Fk_Disciplina
            Dim idG As Integer = disciplina.Fk_GrupoOpcaoDisciplina

            Dim md As MatrizCurricular = lMatriz.Find(Function(x) x.Fk_Disciplina = idMD And x.Fk_GrupoOpcaoDisciplinar = idG)

            Dim ord As Integer = 0
            If md IsNot Nothing Then
                ord = md.Ordem
            End If
            lDisciplinas.Add(New DTOHabilitacaoDisciplina(disciplina.Pk_HabilitacoesRecorrenteDisciplinas, disciplina.Fk_HabilitacoesRecorrente, disciplina.Fk_Disciplina, disciplina.Fk_GrupoOpcaoDisciplina, disciplina.NomeDisciplina, disciplina.ClassificacaoFinal, lDisciplinasModulos, disciplina.Fk_Componente, ord))

        Next

        Return New DTOHabilitacaoDoAluno(hab.Pk_HabilitacoesRecorrente, hab.Fk_Curso, hab.Fk_Aluno, hab.MediaCurso, hab.DataCartaCurso, hab.MediaAcessoES, hab.TermoLivro, hab.TermoFolha, hab.AnoLectivoConclusao, hab.NomeCurso, lDisciplinas, hab.Data)
    End Function

    ''' <summary>
    ''' Removes a module row from its subject without deleting it: the parent key is negated, so
    ''' queries that match the positive subject key no longer return the row. Negating again would
    ''' restore the link. The log records the row id and the caller's IP.
    ''' </summary>
    Sub ApagaModulo(idModulo As Integer, utilizador As String, ip As String)
        Dim m As New HabilitacoesRecorrenteDisciplinasModulo(idModulo)
        m.Fk_HabilitacoesRecorrenteDisciplinas = m.Fk_HabilitacoesRecorrenteDisciplinas * -1
        m.Save()
        Dim l As Log
        l = New Log()
        l.Assuntos = "Modulo Apagado"
        l.Descricao = "ID Apagado: " & m.Pk_HabilitacoesRecorrenteDisciplinasModulos & ", IP: " & ip
        l.CreatedBy = utilizador
        l.Save(utilizador)
    End Sub
    Function VerificaEquivalenciasDoProgramaDeAlunos(idAluno As Integer) As Object
        Return Nothing
    End Function

    ''' <summary>
    ''' Copies chosen subjects from another course's matrix into an existing habilitação and returns
    ''' the created subject DTOs with their modules. Each entry is looked up in that course's matrix
    ''' by subject and option group. Entries with no match, or whose matrix row has no distribution
    ''' rows, are skipped without creating anything.
    ''' </summary>
    Function AdicionaDisciplinasDeOutroCurso(idHabilitacao As Integer, idCurso As Integer, lDisciplinas As List(Of DTODisciplinasMatriculaNew)) As List(Of DTOHabilitacaoDisciplina)
        Dim dlD As New List(Of DTOHabilitacaoDisciplina)
        Dim lMatriz As List(Of MatrizCurricular) = New MatrizCurricularCollection().Where(MatrizCurricular.Columns.Fk_Curso, idCurso).Load.GetList
        Dim lModulos As List(Of ModuloCurricular) = New ModuloCurricularCollection().Load().GetList
        Dim h As New Habilitacao(idHabilitacao)
        For Each modulo As DTODisciplinasMatriculaNew In lDisciplinas
            Dim m1 As DTODisciplinasMatriculaNew = modulo
            Dim mode As MatrizCurricular = lMatriz.Find(Function(x) x.Fk_Disciplina = m1.PK_Disciplina And x.Fk_GrupoOpcaoDisciplinar = m1.FK_GrupoOpcaoDisciplinar)
            If mode IsNot Nothing Then
                ' Distribution rows are loaded per chosen subject; their count sets both whether
                ' the subject is added and how many modules it gets.
                Dim lDistribuicao As List(Of DistribuicaoCurricular) = New DistribuicaoCurricularCollection().Where(DistribuicaoCurricular.Columns.Fk_MatrizCurricular, mode.Pk_MatrizCurricular).Load.GetList()

                If lDistribuicao.Count = 0 Then
                Else

                    Dim habD As New HabilitacoesRecorrenteDisciplina()
                    habD.Fk_Componente = mode.Fk_ComponenteFormacao
                    habD.Fk_Disciplina = m1.PK_Disciplina
                    habD.Fk_GrupoOpcaoDisciplina = m1.FK_GrupoOpcaoDisciplinar
                    habD.Fk_HabilitacoesRecorrente = idHabilitacao
                    ' The name is read from the Disciplina row by key, one query per added
                    ' subject.
                    Dim d As Disciplina = New Disciplina(m1.PK_Disciplina)
                    habD.NomeDisciplina = d.NomeExtenso

                    habD.Save()
                    ' Each distribution row gives three modules: for example, 2 rows give tot = 6
                    ' and modules numbered 1–6. Counts above 3 are not capped here, so 4 rows give
                    ' modules 1–12.
                    Dim tot As Integer = lDistribuicao.Count * 3
                    Dim lm As List(Of DTOHabilitacaoDisciplinaModulo) = New List(Of DTOHabilitacaoDisciplinaModulo)
                    For Each mc As ModuloCurricular In lModulos.FindAll(Function(x) x.Numero >= 1 And x.Numero <= tot)
                        Dim hm As New HabilitacoesRecorrenteDisciplinasModulo
                        hm.Fk_HabilitacoesRecorrenteDisciplinas = habD.Pk_HabilitacoesRecorrenteDisciplinas
                        ' The curricular module key is stored as Fk_Modulo, and the DTO gets the
                        ' module's name and code.
                        hm.Fk_Modulo = mc.Pk_ModuloCurricular
                        hm.Save()
                        ' The DTO carries the key just generated and placeholder grade values, so
                        ' the caller can display it without reloading.
                        lm.Add(New DTOHabilitacaoDisciplinaModulo(hm.Pk_HabilitacoesRecorrenteDisciplinasModulos, habD.Pk_HabilitacoesRecorrenteDisciplinas, mc.Pk_ModuloCurricular, 0, #1/1/1900#, False, False, mc.Designacao, mc.Codigo, 0, False))
                    Next
                    ' Order and component come from the other course's matrix row, not from the
                    ' habilitação's own course.
                    dlD.Add(New DTOHabilitacaoDisciplina(habD.Pk_HabilitacoesRecorrenteDisciplinas, idHabilitacao, m1.PK_Disciplina, m1.FK_GrupoOpcaoDisciplinar, habD.NomeDisciplina, 0, lm, mode.Fk_ComponenteFormacao, mode.Ordem))
                End If
            End If
        Next

        Return dlD

    End Function

End Class
End Namespace
