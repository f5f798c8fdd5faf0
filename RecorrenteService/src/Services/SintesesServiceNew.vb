' Reads enrolment, curriculum and grade data through SubSonic queries, and reads and writes the
' per-period synthesis texts kept on a LinhaMatricula row. DaAlunosMatriculadosParaSinceses builds
' DTOs for the enrolment lines of an OfertaTurno by loading students and situations in bulk and
' joining them in memory. DaNotaDisciplinaDoAluno resolves an OfertaTurno to its discipline,
' option group and course, picks the module for a period and returns the stored grade.
' DaListaSintesesAluno and GuardaSintese share the period numbering 1 to 3. No state is kept
' between calls; each method loads its own entities.
Imports GalmelioMais.Core.Extensions.Data
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports RecorrenteService.DALDTOs
Imports SubSonic
Imports GalmelioDal
Namespace Services
Public Class SintesesServiceNew

    ''' <summary>
    ''' Produces one DTO per LinhaMatricula row of the OfertaTurno, so a student with several lines
    ''' there appears several times.
    ''' </summary>
    Function DaAlunosMatriculadosParaSinceses(idOfertaTurno As Integer) As List(Of DTOAlunoParaSintesesNew)
        Dim lista As New List(Of DTOAlunoParaSintesesNew)
        ' ot and oc are loaded only to put Pk_OfertaCurricular into every DTO.
        Dim ot As New OfertaTurno(idOfertaTurno)
        Dim oc As New OfertaCurricular(ot.Fk_OfertaCurricular)
        Dim dt As DataTable = DB.Select(Matricula.Columns.Pk_Matricula, Matricula.Columns.Fk_Aluno, Matricula.Columns.NumeroOrdemTurma, LinhaMatricula.Columns.Fk_SituacaoMatricula, LinhaMatricula.Columns.Pk_LinhaMatricula) _
            .From(LinhaMatricula.Schema) _
            .InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn) _
            .Where(LinhaMatricula.Columns.Fk_OfertaTurno).IsEqualTo(idOfertaTurno) _
            .ExecuteDataSet.Tables(0)

        ' Distinct student keys feed the IN clause below, so each student is fetched once however
        ' many lines they have.
        Dim listaPkAlunos As List(Of Integer) = dt.Distinct(Matricula.Columns.Fk_Aluno)

        Dim listaAluno As List(Of DALIDENT.IdentAluno) = DALIDENT.DB.Select().From(DALIDENT.IdentAluno.Schema).Where(DALIDENT.IdentAluno.Columns.Pk_IdentAluno).[In](listaPkAlunos).ExecuteAsCollection(Of DALIDENT.IdentAlunoCollection)().GetList()
        Dim listaSitMat As List(Of SituacaoMatricula) = (New SituacaoMatriculaCollection).Load().ToList
        For Each dr As DataRow In dt.Rows
            Dim pkMat = CInt(dr(Matricula.Columns.Pk_Matricula))
            Dim idAluno = CInt(dr(Matricula.Columns.Fk_Aluno))
            Dim fkSituacao = CInt(dr(LinhaMatricula.Columns.Fk_SituacaoMatricula))
            Dim pkLM = CInt(dr(LinhaMatricula.Columns.Pk_LinhaMatricula))
            Dim ordemTurma = CInt(dr(Matricula.Columns.NumeroOrdemTurma))
            ' Every student key in dt is expected to be found here and every situation below,
            ' because aluno and sitMat are dereferenced without a check.
            Dim aluno As DALIDENT.IdentAluno = listaAluno.Find(Function(x) x.Pk_IdentAluno = idAluno)
            Dim sitMat As SituacaoMatricula = listaSitMat.Find(Function(x) x.Pk_SituacaoMatricula = fkSituacao)
            ' Age is computed against today's date, so the same enrolment yields a different age
            ' as time passes.
            Dim idade As Integer = New UtilService().CalculaIdade(aluno.Nascimento, Now.Date)
            lista.Add(New DTOAlunoParaSintesesNew(pkMat, aluno.Pk_IdentAluno, aluno.Nome, idade, ordemTurma, aluno.NumeroProcesso, fkSituacao, sitMat.Abreviatura, pkLM, oc.Pk_OfertaCurricular))
        Next

        Return lista
    End Function

    ''' <summary>
    ''' Returns 0 in three cases besides a stored zero: no curriculum row for the OfertaTurno, no
    ''' modules for the class's year, or no grade row.
    ''' </summary>
    Function DaNotaDisciplinaDoAluno(idOfertaTurno As Integer, idAluno As Integer, idTurma As Integer, periodo As Integer) As Integer
        Dim t As New Turma(idTurma)
        Dim dt As DataTable = DB.Select(MatrizCurricular.Columns.Fk_Disciplina, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, MatrizCurricular.Columns.Fk_Curso) _
             .From(MatrizCurricular.Schema) _
             .InnerJoin(OfertaCurricular.Fk_MatrizCurricularColumn, MatrizCurricular.Pk_MatrizCurricularColumn) _
             .InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn) _
             .Where(OfertaTurno.Columns.Pk_OfertaTurno).IsEqualTo(idOfertaTurno) _
             .ExecuteDataSet.Tables(0)
        If dt.Rows.Count = 0 Then
            Return 0
        End If
        Dim fkCurso As Integer = CInt(dt.Rows(0)(MatrizCurricular.Columns.Fk_Curso))
        Dim fkDisciplina As Integer = CInt(dt.Rows(0)(MatrizCurricular.Columns.Fk_Disciplina))
        Dim fkGrupo As Integer = CInt(dt.Rows(0)(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar))
        Dim lm As New List(Of Integer)
        ' Modules are taken for the discipline, group and course of the offer, in the year of the
        ' given class (t.Fk_Ano).
        lm = (New TurmaService).DaListaModulosParaAnoMatricula(fkDisciplina, fkGrupo, fkCurso, t.Fk_Ano)
        If lm.Count = 0 Then
            Return 0
        End If

        ' periodo is a zero-based index into the module list and must be below lm.Count; with
        ' three modules, periodo 2 selects lm(2), the third.
        Dim pkModulo As Integer = lm(periodo)

        Dim dtNota As DataTable = DB.Select(HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota) _
              .From(HabilitacoesRecorrente.Schema) _
              .InnerJoin(HabilitacoesRecorrenteDisciplina.Fk_HabilitacoesRecorrenteColumn, HabilitacoesRecorrente.Pk_HabilitacoesRecorrenteColumn) _
              .InnerJoin(HabilitacoesRecorrenteDisciplinasModulo.Fk_HabilitacoesRecorrenteDisciplinasColumn, HabilitacoesRecorrenteDisciplina.Pk_HabilitacoesRecorrenteDisciplinasColumn) _
              .Where(HabilitacoesRecorrente.Columns.Fk_Aluno).IsEqualTo(idAluno) _
              .And(HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina).IsEqualTo(fkDisciplina) _
             .And(HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina).IsEqualTo(fkGrupo) _
             .And(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Modulo).IsEqualTo(pkModulo) _
             .ExecuteDataSet.Tables(0)

        If dtNota.Rows.Count = 0 Then
            Return 0
        End If
        ' Only the first matching row is read, with 0 passed as the default for Nota.
        Return dtNota.Rows(0).Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, 0)
    End Function


    ''' <summary>
    ''' ID packs four keys separated by '#' in the order LinhaMatricula, Disciplina,
    ''' OfertaCurricular, OfertaTurno, e.g. 12#5#7#9; anything splitting it must keep that order.
    ''' Value is the full discipline name.
    ''' </summary>
    Function DaDisciplinasMatriculadas(idMatricula As Integer) As DataTable
        Dim dt As DataTable = DB.Select($"CAST({LinhaMatricula.Columns.Pk_LinhaMatricula} AS Varchar) + '#' + CAST({Disciplina.Columns.Pk_Disciplina} AS Varchar) + '#' + CAST({OfertaCurricular.Columns.Pk_OfertaCurricular} AS Varchar) + '#' + CAST({OfertaTurno.Columns.Pk_OfertaTurno} AS Varchar) AS ID", $"{Disciplina.Columns.NomeExtenso} AS Value ") _
            .From(Disciplina.Schema) _
            .InnerJoin(MatrizCurricular.Fk_DisciplinaColumn, Disciplina.Pk_DisciplinaColumn) _
            .InnerJoin(OfertaCurricular.Fk_MatrizCurricularColumn, MatrizCurricular.Pk_MatrizCurricularColumn) _
            .InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn) _
            .InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
            .Where(LinhaMatricula.Columns.Fk_Matricula).IsEqualTo(idMatricula) _
            .ExecuteDataSet.Tables(0)
        Return dt
    End Function

    Function DaListaSintesesAluno(idLM As Integer) As Dictionary(Of Integer, String)
        Dim lm As New LinhaMatricula(idLM)
        Dim l As New Dictionary(Of Integer, String)
        ' Keys 1 to 3 are the same period numbers GuardaSintese accepts.
        l.Add(1, lm.Sintese1Periodo)
        l.Add(2, lm.Sintese2Periodo)
        l.Add(3, lm.Sintese3Periodo)
        Return l
    End Function

    Sub GuardaSintese(idLM As Integer, txtSintese As String, periodo As Integer)
        Dim lm As New LinhaMatricula(idLM)
        ' A periodo outside 1 to 3 changes no field, yet Save below still runs.
        Select Case periodo
            Case 1
                lm.Sintese1Periodo = txtSintese
            Case 2
                lm.Sintese2Periodo = txtSintese
            Case 3
                lm.Sintese3Periodo = txtSintese
        End Select
        lm.Save()
    End Sub

End Class
End Namespace
