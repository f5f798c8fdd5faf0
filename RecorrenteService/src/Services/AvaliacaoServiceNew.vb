' Reads and saves module grades for the students of one OfertaTurno.
' DaModulosAvaliarNaTurmaDisciplina follows the turn to its MatrizCurricular to list the modules
' that can be graded. DaRegistoParaAvaliacao builds one DTOAvaliacaoNew per active or suspended
' enrolment line that has a matching HabilitacoesRecorrente module row, and it creates any missing
' LinhaMatriculaModulo rows along the way. GuardaAvaliacoes takes those DTOs back, reloads the
' rows by the primary keys they carry, writes the grades and then recomputes discipline final
' grades. Student identity comes from GalmelioDal.DALIDENT and all other data from TelsaTraDAL.
Imports TelsaTraDAL.DAL
Imports GalmelioDal.DALIDENT
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioMais.Core.Extensions.Data
Imports RecorrenteService.PortalService

Namespace Services
Public Class AvaliacaoServiceNew
    ''' <summary>
    ''' Goes from the turn to its OfertaCurricular and then to its MatrizCurricular, which supplies
    ''' the discipline, option group and course used for the module lookup.
    ''' </summary>
    Public Function DaModulosAvaliarNaTurmaDisciplina(idTurma As Integer, idOTurno As Integer) As IList(Of Integer)
        Dim tSvc = New TurmaService
        Dim oTurma = New Turma(idTurma)
        Dim oTurno = New OfertaTurno(idOTurno)
        Dim oOferta = New OfertaCurricular(oTurno.Fk_OfertaCurricular)
        Dim oMatriz = New MatrizCurricular(oOferta.Fk_MatrizCurricular)

        ' A GlobalX turma takes the modules of years X, XI and XII together, in that order; any
        ' other turma takes only the modules of its own Fk_Ano.
        If oTurma.GlobalX Then
            Dim listModulos = tSvc.DaListaModulosParaAnoMatricula(oMatriz.Fk_Disciplina, oMatriz.Fk_GrupoOpcaoDisciplinar, oMatriz.Fk_Curso, AnosMatricula.X)
            listModulos.AddRange(tSvc.DaListaModulosParaAnoMatricula(oMatriz.Fk_Disciplina, oMatriz.Fk_GrupoOpcaoDisciplinar, oMatriz.Fk_Curso, AnosMatricula.XI))
            listModulos.AddRange(tSvc.DaListaModulosParaAnoMatricula(oMatriz.Fk_Disciplina, oMatriz.Fk_GrupoOpcaoDisciplinar, oMatriz.Fk_Curso, AnosMatricula.XII))
            Return listModulos
        Else
            Return tSvc.DaListaModulosParaAnoMatricula(oMatriz.Fk_Disciplina, oMatriz.Fk_GrupoOpcaoDisciplinar, oMatriz.Fk_Curso, oTurma.Fk_Ano)
        End If
    End Function

    ''' <summary>
    ''' Returns Nothing when the turn has no curriculum row. Otherwise it returns a list that may be
    ''' empty. As a side effect it saves new LinhaMatriculaModulo rows.
    ''' </summary>
    Public Function DaRegistoParaAvaliacao(idOfertaTurno As Integer, nModulo As Integer) As List(Of DALDTOs.DTOAvaliacaoNew)
        Dim list = New List(Of DALDTOs.DTOAvaliacaoNew)
        Dim listaLinhas = (New LinhaMatriculaCollection).Where(LinhaMatricula.Columns.Fk_OfertaTurno, idOfertaTurno).Load.GetList()
        ' Only Ativo and Suspenso enrolment lines are graded, and each later step works from this
        ' filtered list.
        Dim listaLinhasAtivos = listaLinhas.FindAll(Function(x) {SituacaoMatricula.Ativo,
           SituacaoMatricula.Suspenso}.Contains(x.Fk_SituacaoMatricula))

        ' Loads the existing module rows for nModulo, so that each enrolment line can be matched
        ' to its module row in the loop below.
        Dim listaLinhasModulo = TelsaTraDAL.DAL.DB.Select().From(LinhaMatriculaModulo.Schema).Where(LinhaMatriculaModulo.Columns.Fk_LinhaMatricula).
        In((From l In listaLinhasAtivos Select l.Pk_LinhaMatricula).Distinct).And(LinhaMatriculaModulo.Columns.Fk_Modulo).IsEqualTo(nModulo).
        ExecuteAsCollection(Of LinhaMatriculaModuloCollection).GetList()

        ' Joins OfertaTurno to OfertaCurricular and then to MatrizCurricular to get the discipline
        ' and option group of this turn.
        Dim dt = TelsaTraDAL.DAL.DB.Select(MatrizCurricular.Columns.Pk_MatrizCurricular, MatrizCurricular.Columns.Fk_Disciplina, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar).
                From(OfertaTurno.Schema).
                InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).
                InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).
                Where(OfertaTurno.Columns.Pk_OfertaTurno).IsEqualTo(idOfertaTurno).
                ExecuteDataSet.Tables(0)

        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Despite its name, matriz holds the Fk_Disciplina value, and it is matched against
        ' HabilitacoesRecorrenteDisciplina.Fk_Disciplina below.
        Dim matriz As Integer = dt.Rows(0)(MatrizCurricular.Columns.Fk_Disciplina)
        ' A missing option group falls back to 0, so the habilitação query then matches group 0.
        Dim grupo As Integer = dt.Rows.Item(0).Try(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, 0)
        Dim idMatriz As Integer = dt.Rows(0)(MatrizCurricular.Columns.Pk_MatrizCurricular)

        Dim colMatriculas = listaLinhasAtivos.Distinct(LinhaMatricula.Columns.Fk_Matricula)
        Dim matriculas = TelsaTraDAL.DAL.DB.Select().From(Matricula.Schema).Where(Matricula.Columns.Pk_Matricula).In(colMatriculas).ExecuteAsCollection(Of MatriculaCollection).GetList()

        Dim colAlunos = matriculas.Distinct(Matricula.Columns.Fk_Aluno)

        ' Fetches the habilitação module rows for this module, discipline and group, only for the
        ' students enrolled in the turn, so the loop can read them without a query per student.
        Dim dtHabs = TelsaTraDAL.DAL.DB.Select(HabilitacoesRecorrente.Columns.Fk_Aluno,
                               HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas,
                               HabilitacoesRecorrenteDisciplinasModulo.Columns.Pk_HabilitacoesRecorrenteDisciplinasModulos,
                               HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota,
                               HabilitacoesRecorrenteDisciplinasModulo.Columns.DataNota,
                               HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Alinea).
            From(HabilitacoesRecorrente.Schema).
        InnerJoin(HabilitacoesRecorrenteDisciplina.Fk_HabilitacoesRecorrenteColumn, HabilitacoesRecorrente.Pk_HabilitacoesRecorrenteColumn).
        InnerJoin(HabilitacoesRecorrenteDisciplinasModulo.Fk_HabilitacoesRecorrenteDisciplinasColumn, HabilitacoesRecorrenteDisciplina.Pk_HabilitacoesRecorrenteDisciplinasColumn).
        Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Modulo).IsEqualTo(nModulo).
        And(HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina).IsEqualTo(matriz).
        And(HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina).IsEqualTo(grupo).
        And(HabilitacoesRecorrente.Columns.Fk_Aluno).In(colAlunos).
        ExecuteDataSet.Tables(0)

        ' The names and process numbers come from the separate identity database and are keyed by
        ' the same student id.
        Dim listaAlunos = GalmelioDal.DALIDENT.DB.Select().From(IdentAluno.Schema).Where(IdentAluno.Columns.Pk_IdentAluno).In(colAlunos).
        ExecuteAsCollection(Of IdentAlunoCollection).GetList()

        For Each lin In listaLinhasAtivos
            Dim matricula = matriculas.Find(Function(x) x.Pk_Matricula = lin.Fk_Matricula)
            Dim idAluno As Integer = matricula.Fk_Aluno

            ' DataTable.Select filters the preloaded rows with a filter expression. For example, a
            ' student id of 42 gives the filter "Fk_Aluno = 42".
            Dim arrayHabs = dtHabs.Select(HabilitacoesRecorrente.Columns.Fk_Aluno & " = " & idAluno)

            ' Students with no habilitação row for this module are left out, and no module row is
            ' created for them.
            If arrayHabs.Length = 0 Then
                Continue For
            End If

            Dim aluno = listaAlunos.Find(Function(x) x.Pk_IdentAluno = idAluno)
            Dim oLinModulo = listaLinhasModulo.Find(Function(x) x.Fk_LinhaMatricula = lin.Pk_LinhaMatricula)
            ' A missing module row is created with Nota 0 and saved at once, so that its
            ' Pk_LinhaMatriculaModulo can go into the DTO and GuardaAvaliacoes can reload it
            ' later.
            If IsNothing(oLinModulo) Then
                oLinModulo = New LinhaMatriculaModulo
                oLinModulo.Fk_LinhaMatricula = lin.Pk_LinhaMatricula
                oLinModulo.Nota = 0
                oLinModulo.Fk_Modulo = nModulo
                oLinModulo.Save()
            End If


            ' When a student has several matching rows, only the first one is used.
            Dim idHabModulo As Integer = arrayHabs(0)(HabilitacoesRecorrenteDisciplinasModulo.Columns.Pk_HabilitacoesRecorrenteDisciplinasModulos)
            Dim idHabDisciplina As Integer = arrayHabs(0)(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas)
            Dim nota As Integer = arrayHabs(0).Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, 0)

            ' A null or non-date DataNota becomes 1900-01-01. GuardaAvaliacoes treats this value
            ' as meaning there is no date.
            Dim dataNota As Date = If(IsDate(arrayHabs(0)(HabilitacoesRecorrenteDisciplinasModulo.Columns.DataNota)), arrayHabs(0)(HabilitacoesRecorrenteDisciplinasModulo.Columns.DataNota), New Date(1900, 1, 1))
            Dim alinea As Integer = arrayHabs(0).Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Alinea, 0)

            ' A student missing from the identity database gets no DTO, but a module row created
            ' above stays saved.
            If Not IsNothing(aluno) Then
                list.Add(New DALDTOs.DTOAvaliacaoNew(idHabModulo, idAluno, aluno.Nome, aluno.NumeroProcesso, matricula.NumeroOrdemTurma, oLinModulo.Nota, oLinModulo.Data, idHabDisciplina, alinea, oLinModulo.Pk_LinhaMatriculaModulo, nota, dataNota))
            End If
        Next

        Return list
    End Function

    ''' <summary>
    ''' Expects DTOs that carry the keys built by DaRegistoParaAvaliacao. Each key reloads its
    ''' record before it is changed.
    ''' </summary>
    Public Sub GuardaAvaliacoes(lista As List(Of DALDTOs.DTOAvaliacaoNew), utilizador As String)
        ' The rows are grouped by the name of the DTO property. These ids select the disciplines
        ' whose final grade is recomputed after saving.
        Dim idHabsDisciplinas = lista.Distinct("Fk_HabDisciplina")

        Dim colHabModulo = New HabilitacoesRecorrenteDisciplinasModuloCollection
        Dim colLinhaModulo = New LinhaMatriculaModuloCollection

        For Each dto In lista
            Dim oHabModulo = New HabilitacoesRecorrenteDisciplinasModulo(dto.Pk_HabilitacaoModulo)
            ' The habilitação grade only rises, and only to a passing value. With a stored 12, a
            ' grade of 14 replaces it, while 11 or 8 does not. With a stored 0, a grade of 10 is
            ' written.
            If dto.Nota > 9 And dto.Nota > oHabModulo.Nota Then
                oHabModulo.Nota = dto.Nota
                If dto.DataNota <> New Date(1900, 1, 1) Then
                    oHabModulo.DataNota = dto.DataNota
                End If
            End If

            ' The alínea is copied from the DTO whenever it differs, whatever the grade.
            If dto.Fk_Alinea <> oHabModulo.Fk_Alinea Then
                oHabModulo.Fk_Alinea = dto.Fk_Alinea
            End If

            colHabModulo.Add(oHabModulo)

            ' The enrolment line module row always takes the DTO grade and date as they are, even
            ' a lower grade or the 1900-01-01 date.
            Dim oLinModulo = New LinhaMatriculaModulo(dto.Fk_LinhaMatriculaModulo)
            oLinModulo.Data = dto.DataNota
            oLinModulo.Nota = dto.Nota

            colLinhaModulo.Add(oLinModulo)
        Next

        ' These saves must run before the reload below, so that the recomputed average sees the
        ' grades just written.
        colHabModulo.BatchSave(utilizador)
        colLinhaModulo.BatchSave(utilizador)
        colLinhaModulo.BatchSave()


        ' Reloads every module of the affected habilitação disciplines, not just the modules in
        ' the list, because the average covers all of them.
        Dim listModulos = TelsaTraDAL.DAL.DB.Select().From(HabilitacoesRecorrenteDisciplinasModulo.Schema).Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).
            In(idHabsDisciplinas).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection).GetList()

        Dim colHabsDisc = New HabilitacoesRecorrenteDisciplinaCollection

        For Each id In idHabsDisciplinas
            Dim listMods = listModulos.FindAll(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = id)
            Dim totalMods = listMods.FindAll(Function(x) x.Nota <> 0).Count
            ' A final grade is set only when every module has a nonzero grade. Grades of 12 and 0,
            ' for example, leave the discipline unchanged.
            If listMods.Count = totalMods Then
                ' The average is rounded half away from zero. Grades of 10 and 11 average 10.5,
                ' which becomes 11.
                Dim media As Double = Math.Round(listMods.Sum(Function(x) x.Nota) / listMods.Count, 0, MidpointRounding.AwayFromZero)
                Dim oHabDisc = New HabilitacoesRecorrenteDisciplina(id)
                oHabDisc.ClassificacaoFinal = media
                colHabsDisc.Add(oHabDisc)
            End If
        Next

        ' Only the disciplines whose modules are all graded are saved. A discipline with any grade
        ' of 0 keeps its earlier ClassificacaoFinal.
        colHabsDisc.BatchSave(utilizador)
    End Sub
End Class
End Namespace
