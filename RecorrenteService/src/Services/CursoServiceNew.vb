' Manages a course (Curso) and its tree of rows: curricular matrix entries (MatrizCurricular),
' yearly distributions (DistribuicaoCurricular) and module links (ModuloDisciplina), all through
' the SubSonic-style DAL query builder. The copying methods save the course first, then each
' matrix row, and then build children from the keys those saves produced, so a parent Save must
' come before its children. The listing methods use a few IN queries to load flat lists, then
' group them in memory by foreign key into DTO trees. The delete methods remove distributions,
' then matrices, then the course, and the Verifica methods look for OfertaCurricular rows that
' still use those matrices.
Imports System.Web.ApplicationServices
Imports GalmelioDal
Imports GalmelioDal.Dap
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioMais.Core.Extensions.Data
Imports RecorrenteService.DALDTOs
Imports TelsaTraDAL


Namespace Services

''' <summary>
''' Has no fields, so every method works only with its arguments and the database.
''' </summary>
Public Class CursoServiceNew


#Region "Cria Curso no Recorrente"

    ''' <summary>
    ''' Copies the official course with this internal code into a new course flagged CursoOficial =
    ''' 0. Its matrices, distributions and nine module links are copied too. Fk_AreaFormacaoMisi is
    ''' set to 22 instead of being copied, and every copied matrix row is flagged MatrizOficial =
    ''' True.
    ''' </summary>
    Public Function CriaCurso(codigo As String) As DAL.Curso
        Dim nCurso As DAL.Curso = DAL.DB.Select().From(DAL.Curso.Schema).Where(DAL.Curso.Columns.CodigoInterno).IsEqualTo(codigo).And(DAL.Curso.Columns.CursoOficial).IsNotEqualTo(0).ExecuteSingle(Of DAL.Curso)()
        Dim lMatriz = (From j As DAL.MatrizCurricular In (New DAL.MatrizCurricularCollection()).Where(DAL.MatrizCurricular.Columns.Fk_Curso, nCurso.Pk_Curso).Load()).ToList()
        ' The distinct matrix keys become the IN list on the next line.
        Dim lMatrizTratada = lMatriz.Distinct(DAL.MatrizCurricular.Columns.Pk_MatrizCurricular)
        Dim lDistribui = DAL.DB.Select().From(DAL.DistribuicaoCurricular.Schema).Where(DAL.DistribuicaoCurricular.Columns.Fk_MatrizCurricular).In(lMatrizTratada).ExecuteAsCollection(Of DAL.DistribuicaoCurricularCollection)().ToList

        Dim novoCurso As New DAL.Curso With {.Abreviatura = nCurso.Abreviatura,
                                .AnoInicial = nCurso.AnoInicial,
                                .Cod_Me = nCurso.Cod_Me,
                                .CodigoInterno = nCurso.CodigoInterno,
                                .CursoOficial = 0,
                                .DataPortaria = nCurso.DataPortaria,
                                .Duracao = nCurso.Duracao,
                                .FamiliaProfissional = nCurso.FamiliaProfissional,
                                .Fk_AreaFormacao = nCurso.Fk_AreaFormacao,
                                .Fk_AreaFormacaoMisi = 22,
                                .Fk_Escola = nCurso.Fk_Escola,
                                .Fk_NivelEnsino = nCurso.Fk_NivelEnsino,
                                .Fk_SistemaEnsino = nCurso.Fk_SistemaEnsino,
                                .Fk_TipoAvaliacao = nCurso.Fk_TipoAvaliacao,
                                .Fk_TipologiaCurso = nCurso.Fk_TipologiaCurso,
                                .Nome = nCurso.Nome,
                                .Portaria = nCurso.Portaria,
                                .SaidaProfissional = nCurso.SaidaProfissional}
        ' Saved before the loop because novoCurso.Pk_Curso is the foreign key of every copied
        ' matrix row.
        novoCurso.Save()
        ' Distributions and module links are only collected in the loop and written in two batches
        ' after it.
        Dim lDistribuicao As New DAL.DistribuicaoCurricularCollection
        Dim lModulosDisc As New DAL.ModuloDisciplinaCollection
        For Each matriz In lMatriz
            Dim novaMatriz As New DAL.MatrizCurricular With {
                .CargaHorariaTotal = matriz.CargaHorariaTotal,
                .Fk_Curso = novoCurso.Pk_Curso,
                .Fk_Disciplina = matriz.Fk_Disciplina,
                .Fk_GrupoOpcaoDisciplinar = matriz.Fk_GrupoOpcaoDisciplinar,
                .Fk_TipoAvaliacao = matriz.Fk_TipoAvaliacao,
                .Ordem = matriz.Ordem,
                .TemAvaliacaoExterna = matriz.TemAvaliacaoExterna,
                .MatrizOficial = True
            }
            ' Each matrix is saved at once, because its new Pk_MatrizCurricular is needed by the
            ' distributions and modules built just below.
            novaMatriz.Save()
            ' Matches on the source matrix key, while the copies point to novaMatriz.
            Dim distr = lDistribui.FindAll(Function(x) x.Fk_MatrizCurricular = matriz.Pk_MatrizCurricular)
            For Each nd In distr
                Dim novaDist As New DAL.DistribuicaoCurricular With {
                    .Ano = nd.Ano,
                    .CargaHorariaMaxima = nd.CargaHorariaMaxima,
                    .Fk_Escola = nd.Fk_Escola,
                    .Fk_MatrizCurricular = novaMatriz.Pk_MatrizCurricular,
                    .Ordem = nd.Ordem
                }
                lDistribuicao.Add(novaDist)
            Next
            ' Every copied matrix gets module links 1 to 9, whatever modules the source matrix
            ' had.
            For i = 1 To 9 'Modulos
                Dim novaModulo As New DAL.ModuloDisciplina With {
                    .Fk_MatrizCurricular = novaMatriz.Pk_MatrizCurricular,
                    .Fk_ModuloCurricular = i
                }
                lmodulosDisc.Add(novaModulo)
            Next
        Next
        ' Course and matrix rows are already written by now. Only distributions and module links
        ' depend on these two batch calls.
        lDistribuicao.BatchSave()
        lModulosDisc.BatchSave()
        Return novoCurso
    End Function

#End Region

    ''' <summary>
    ''' Builds the DTO tree for all non-official courses, showing only their matrix rows with
    ''' MatrizOficial not 0. It uses four queries: courses, matrices, distributions and disciplines.
    ''' The rest is in-memory grouping by foreign key.
    ''' </summary>
    Public Function DaListaCursos() As List(Of DTOCursoNew)
        Dim lCurso = (New DAL.CursoCollection()).Where(DAL.Curso.Columns.CursoOficial, False).Load()
        Dim lCursoTratada = lCurso.Distinct(DAL.Curso.Columns.Pk_Curso)
        Dim lMatriz = DAL.DB.Select().From(DAL.MatrizCurricular.Schema).Where(DAL.MatrizCurricular.Columns.Fk_Curso).In(lCursoTratada).And(DAL.MatrizCurricular.Columns.MatrizOficial).IsNotEqualTo(0).ExecuteAsCollection(Of DAL.MatrizCurricularCollection)().GetList()
        Dim lMatrizTratada = lMatriz.Distinct(DAL.MatrizCurricular.Columns.Pk_MatrizCurricular)
        Dim lDisciplinaTratada = lMatriz.Distinct(DAL.MatrizCurricular.Columns.Fk_Disciplina)
        Dim lDistribui = DAL.DB.Select().From(DAL.DistribuicaoCurricular.Schema).Where(DAL.DistribuicaoCurricular.Columns.Fk_MatrizCurricular).In(lMatrizTratada).ExecuteAsCollection(Of DAL.DistribuicaoCurricularCollection)().ToList
        Dim lDisciplinas = DAL.DB.Select().From(DAL.Disciplina.Schema).Where(DAL.Disciplina.Columns.Pk_Disciplina).In(lDisciplinaTratada).ExecuteAsCollection(Of DAL.DisciplinaCollection)().ToList

        Dim lDTOCurso As New List(Of DTOCursoNew)
        For Each nCurso As DAL.Curso In lCurso
            ' Orders each course's matrix rows by Ordem. For example, rows with Ordem 2 then 1
            ' come out as 1, 2.
            Dim lMatrizCurso = lMatriz.FindAll(Function(x) x.Fk_Curso = nCurso.Pk_Curso).OrderBy(Function(x) x.Ordem)
            Dim lDtoMatriz As New List(Of DTOMatrizDoCursoNew)
            For Each matriz In lMatrizCurso
                Dim lDist = lDistribui.FindAll(Function(x) x.Fk_MatrizCurricular = matriz.Pk_MatrizCurricular)
                Dim lDtoDistrib As New List(Of DTODistribuicaoDaMatrizNew)
                For Each nd In lDist
                    lDtoDistrib.Add(New DTODistribuicaoDaMatrizNew(nd.Pk_DistribuicaoCurricular, matriz.Pk_MatrizCurricular, nd.Ano, nd.Ordem, nd.CargaHorariaMaxima))
                Next
                ' The discipline name comes from the preloaded list rather than a query per row.
                Dim nDisc = lDisciplinas.Find(Function(x) x.Pk_Disciplina = matriz.Fk_Disciplina)
                ' The last DTO argument is always 0 here.
                lDtoMatriz.Add(New DTOMatrizDoCursoNew(matriz.Pk_MatrizCurricular, nCurso.Pk_Curso, matriz.Ordem, matriz.CargaHorariaTotal, matriz.Fk_Disciplina, matriz.Fk_GrupoOpcaoDisciplinar, matriz.Fk_TipoAvaliacao, lDtoDistrib, nDisc.NomeExtenso, 0))
            Next
            lDTOCurso.Add(New DTOCursoNew(nCurso.Pk_Curso, nCurso.Nome, nCurso.Fk_NivelEnsino, nCurso.CodigoInterno, nCurso.CursoOficial, lDtoMatriz, nCurso.Cod_Me))
        Next
        Return lDTOCurso
    End Function

    ''' <summary>
    ''' Loads the courses flagged as official, unfiltered and unconverted.
    ''' </summary>
    Public Function DaListaCursosOficiais() As DAL.CursoCollection
        Return (New DAL.CursoCollection()).Where(DAL.Curso.Columns.CursoOficial, True).Load
    End Function

    ''' <summary>
    ''' True when no OfertaCurricular row uses any matrix of the course. Because both joins are
    ''' inner joins, a course with no matrix rows also gives zero rows and so returns True.
    ''' </summary>
    Public Function VerificaPodeApagarCurso(idCurso As Integer) As Boolean
        Dim ds As DataSet = DAL.DB.Select().From(DAL.Curso.Schema).
                InnerJoin(DAL.MatrizCurricular.Fk_CursoColumn, DAL.Curso.Pk_CursoColumn).
                InnerJoin(DAL.OfertaCurricular.Fk_MatrizCurricularColumn, DAL.MatrizCurricular.Pk_MatrizCurricularColumn).
                Where(DAL.Curso.Columns.Pk_Curso).IsEqualTo(idCurso).
                ExecuteDataSet()
        Return ds.Tables(0).Rows.Count <= 0
    End Function

    ''' <summary>
    ''' Same test as VerificaPodeApagarCurso, limited to one matrix row.
    ''' </summary>
    Public Function VerificaSePodeApagarDisciplinaCurso(idMatriz As Integer) As Boolean
        Dim ds As DataSet = DAL.DB.Select().From(DAL.MatrizCurricular.Schema).
                InnerJoin(DAL.OfertaCurricular.Fk_MatrizCurricularColumn, DAL.MatrizCurricular.Pk_MatrizCurricularColumn).
                Where(DAL.MatrizCurricular.Columns.Pk_MatrizCurricular).IsEqualTo(idMatriz).
                ExecuteDataSet()
        Return ds.Tables(0).Rows.Count <= 0
    End Function

    ''' <summary>
    ''' Deletes children before parents: distributions, then matrices, then the course. It does not
    ''' call VerificaPodeApagarCurso itself.
    ''' </summary>
    Public Sub ApagaCurso(idCurso As Integer)
        Dim lMatriz = (From j As DAL.MatrizCurricular In (New DAL.MatrizCurricularCollection()).Where(DAL.MatrizCurricular.Columns.Fk_Curso, idCurso).Load()).ToList()
        ' The course's matrix keys, gathered before the matrices are deleted, so their
        ' distributions can be found.
        Dim lMatrizTratada = lMatriz.Distinct(DAL.MatrizCurricular.Columns.Pk_MatrizCurricular)
        ' apagar distribuicao do curso no para cada matriz ainda existente
        DAL.DB.Delete().From(DAL.DistribuicaoCurricular.Schema).
            Where(DAL.DistribuicaoCurricular.Columns.Fk_MatrizCurricular).In(lMatrizTratada).Execute()
        'apaga as matrizes
        DAL.MatrizCurricular.Delete(DAL.MatrizCurricular.Columns.Fk_Curso, idCurso)

        DAL.Curso.Delete(idCurso)
    End Sub


    ''' <summary>
    ''' Removes the matrix row's distributions before the matrix row itself, in the same order as
    ''' ApagaCurso.
    ''' </summary>
    Public Sub ApagaDisciplinaDoCurso(idMatriz As Integer)
        DAL.DistribuicaoCurricular.Delete(DAL.DistribuicaoCurricular.Columns.Fk_MatrizCurricular, idMatriz)
        DAL.MatrizCurricular.Delete(idMatriz)
    End Sub


    ''' <summary>
    ''' Updates only the total hours of each matrix row and the maximum hours of each of its
    ''' distributions. Both are addressed by the DTO keys, and each row is saved on its own.
    ''' </summary>
    Public Sub GuardaCargaHorariaCurso(lMatriz As List(Of DTOMatrizDoCursoNew))
        For Each matriz In lMatriz
            ' The key constructor loads the existing row, so Save updates it instead of inserting
            ' a new row.
            Dim novaM As New DAL.MatrizCurricular(matriz.PK_MatrizCurricular) With {
                .CargaHorariaTotal = matriz.CargaHoraria
            }
            novaM.Save()
            For Each dist In matriz.ListaDistribuicao
                Dim novoD As New DAL.DistribuicaoCurricular(dist.PK_DistribuicaoCurricular) With {
                    .CargaHorariaMaxima = dist.CargaHoraria
                }
                novoD.Save()
            Next

        Next
    End Sub

    ''' <summary>
    ''' Returns the disciplines used by any matrix row of the course, official or not.
    ''' </summary>
    Public Function DaListaDisciplinasCurso(idCurso As Integer) As List(Of DAL.Disciplina)
        Dim lMatriz = (New DAL.MatrizCurricularCollection()).Where(DAL.MatrizCurricular.Columns.Fk_Curso, idCurso).Load().GetList
        Dim lmatrizTratada = lMatriz.Distinct(DAL.MatrizCurricular.Columns.Fk_Disciplina)
        Return (New DAL.DisciplinaCollection()).Where(DAL.Disciplina.Columns.Pk_Disciplina, SubSonic.Comparison.In, lmatrizTratada).Load().GetList
    End Function

    ''' <summary>
    ''' Returns the disciplines that appear in other courses' matrices but not in this course. For
    ''' example, if course 1 has disciplines {10, 11} and course 2 has {11, 12}, then for course 1
    ''' the result is {12}.
    ''' </summary>
    Public Function DaListaDisciplinasParaAdicionarCurso(idCurso As Integer) As List(Of DAL.Disciplina)
        Dim lMatriz = (New DAL.MatrizCurricularCollection()).Where(DAL.MatrizCurricular.Columns.Fk_Curso, idCurso).Load().GetList
        Dim lmatrizTratada = lMatriz.Distinct(DAL.MatrizCurricular.Columns.Fk_Disciplina)
        ' Joins course, matrix and discipline, excludes this course and its disciplines, and
        ' reduces the resulting table to distinct discipline keys.
        Dim lDisciplinas = DAL.DB.Select(DAL.Disciplina.Columns.Pk_Disciplina).From(DAL.Curso.Schema).
                                InnerJoin(DAL.MatrizCurricular.Fk_CursoColumn, DAL.Curso.Pk_CursoColumn).
                                InnerJoin(DAL.Disciplina.Pk_DisciplinaColumn, DAL.MatrizCurricular.Fk_DisciplinaColumn).
                             Where(DAL.Curso.Columns.Pk_Curso).IsNotEqualTo(idCurso).
                              And(DAL.Disciplina.Columns.Pk_Disciplina).NotIn(lmatrizTratada).ExecuteDataSet().Tables(0).Distinct(DAL.Disciplina.Columns.Pk_Disciplina)
        Return DAL.DB.Select().From(DAL.Disciplina.Schema).Where(DAL.Disciplina.Columns.Pk_Disciplina).
             In(lDisciplinas).ExecuteAsCollection(Of DAL.DisciplinaCollection)().ToList()
    End Function
    ''' <summary>
    ''' Lists the matrix entries of the class's course that the class does not have yet. A row
    ''' counts as present only when both discipline and option group match an entry in
    ''' turma.ListaDisciplina.
    ''' </summary>
    Public Function DaListaDisciplinasParaAdicionarDoCurso(turma As DTOTurmaNew) As List(Of DTODisciplinasDaTurma)
        Dim mCurr = (New DAL.MatrizCurricularCollection()).Where(DAL.MatrizCurricular.Columns.Fk_Curso, turma.FK_Curso).Load
        Dim lRet As New List(Of DTODisciplinasDaTurma)
        ' Sorts by Ordem, with the matrix key breaking ties, so rows with equal Ordem keep a
        ' stable order.
        For Each matriz As DAL.MatrizCurricular In mCurr.OrderBy(Function(x) x.Ordem).ThenBy(Function(x) x.Pk_MatrizCurricular)
            Dim nt = turma.ListaDisciplina.Find(Function(m) m.FK_Disciplina = matriz.Fk_Disciplina And m.FK_GrupoOpcaoDisciplinar = matriz.Fk_GrupoOpcaoDisciplinar)
            If nt Is Nothing Then
                ' One Disciplina load per missing row, only to get its name.
                Dim Disciplina = New DAL.Disciplina(matriz.Fk_Disciplina)
                ' New entries carry key 0 and an empty text field, with the matrix row's hours,
                ' key and Ordem.
                lRet.Add(New DTODisciplinasDaTurma(0, matriz.Fk_Disciplina, matriz.Fk_GrupoOpcaoDisciplinar, Disciplina.NomeExtenso, matriz.CargaHorariaTotal, 1, 0, matriz.Pk_MatrizCurricular, matriz.Ordem, "", 0))
            End If
        Next
        Return lRet
    End Function

    ''' <summary>
    ''' Adds the given disciplines to a course as non-official matrix rows with CargaHorariaTotal 3.
    ''' It writes the new keys back into the same DTOs and returns the same list.
    ''' </summary>
    Public Function GuardaNovasDisciplinasCurso(lDisciplinas As List(Of DTOMatrizDoCursoNew)) As List(Of DTOMatrizDoCursoNew)
        For Each disc In lDisciplinas
            ' Ordem is one above the course's current maximum and is queried again for each
            ' discipline after the previous Save. If the maximum is 7, two disciplines get 8 and
            ' 9.
            Dim matriz As New DAL.MatrizCurricular With {
                .CargaHorariaTotal = 3,
                .Fk_Curso = disc.FK_Curso,
                .Fk_Disciplina = disc.FK_Disciplina,
                .Fk_GrupoOpcaoDisciplinar = disc.FK_GrupoOpcaoDisciplinar,
                .Fk_TipoAvaliacao = disc.FK_TipoAvaliacao,
                .Ordem = DaUltimaOrdenacaoDisciplinaCurso(disc.FK_Curso) + 1,
                .TemAvaliacaoExterna = False,
                .MatrizOficial = False
            }
            matriz.Save()
            ' Writes the new key into the caller's DTO so the returned list points at the saved
            ' rows.
            disc.PK_MatrizCurricular = matriz.Pk_MatrizCurricular
            For Each dist As DTODistribuicaoDaMatrizNew In disc.ListaDistribuicao
                Dim novaDist As New DAL.DistribuicaoCurricular With {
                    .Fk_Escola = 0,
                    .Fk_MatrizCurricular = matriz.Pk_MatrizCurricular,
                    .CargaHorariaMaxima = dist.CargaHoraria,
                    .Ano = dist.Ano,
                    .Ordem = dist.Ordem
                }
                ' Saved one at a time, unlike the batch in CriaCurso, so the new key can be copied
                ' back on the next line.
                novaDist.Save()
                dist.PK_DistribuicaoCurricular = novaDist.Pk_DistribuicaoCurricular
                dist.FK_MatrizCurricular = matriz.Pk_MatrizCurricular
            Next
            ' As in CriaCurso, module links 1 to 9 are created for each new matrix row, but here
            ' each is saved on its own.
            For i = 1 To 9
                Dim modu As New DAL.ModuloDisciplina With {.Fk_MatrizCurricular = matriz.Pk_MatrizCurricular, .Fk_ModuloCurricular = i}
                modu.Save()
            Next
        Next
        Return lDisciplinas
    End Function

    ''' <summary>
    ''' Reads MAX(Ordem) over the course's matrix rows as the first cell of the result.
    ''' </summary>
    Private Function DaUltimaOrdenacaoDisciplinaCurso(idCurso As Integer) As Integer
        Dim ret As Integer = DAL.DB.Select("MAX(Ordem)").From(DAL.MatrizCurricular.Schema).
                Where(DAL.MatrizCurricular.Columns.Fk_Curso).IsEqualTo(idCurso).
                ExecuteDataSet().Tables(0).FirstCell(Of Integer)(0)
        Return ret
    End Function

    ''' <summary>
    ''' Uses the same filter as the first query in CriaCurso: matching internal code and
    ''' CursoOficial not 0.
    ''' </summary>
    Public Function DaCursoOficial(codigoInterno As String) As DAL.Curso
        Dim retorno As DAL.Curso
        retorno = DAL.DB.Select().From(DAL.Curso.Schema).
                Where(DAL.Curso.Columns.CodigoInterno).IsEqualTo(codigoInterno).
                And(DAL.Curso.Columns.CursoOficial).IsNotEqualTo(0).
                ExecuteSingle(Of DAL.Curso)
        Return retorno
    End Function

    ''' <summary>
    ''' Reaches the course through offer, matrix and course. A class with several offers returns
    ''' several rows, and only the first is kept. Returns Nothing when the class has no offer.
    ''' </summary>
    Public Function DaCursoDaTurma(idTurma As Integer) As DAL.Curso
        Dim retorno As DAL.Curso
        retorno = DAL.DB.Select().From(DAL.Curso.Schema).
                InnerJoin(DAL.MatrizCurricular.Fk_CursoColumn, DAL.Curso.Pk_CursoColumn).
                InnerJoin(DAL.OfertaCurricular.Fk_MatrizCurricularColumn, DAL.MatrizCurricular.Pk_MatrizCurricularColumn).
                Where(DAL.OfertaCurricular.Columns.Fk_Turma).IsEqualTo(idTurma).
                ExecuteAsCollection(Of DAL.CursoCollection).FirstOrDefault
        Return retorno
    End Function

    ''' <summary>
    ''' Adds up CargaHoraria over the class's offers whose matrix row has this discipline, divides
    ''' by the given factor and rounds up. For example, 45 + 45 = 90 divided by 50 gives 1.8, which
    ''' becomes 2.
    ''' </summary>
    Public Function DaTotalTemposDisciplinaTurma(IDTurma As Integer, IDDisciplina As Integer, ValorFormulaParaMinutosTempoLectivo As Double, TotalFaltasPorAnoLectivo As Boolean, IDEscola As Integer) As Double

        Dim TempoMat As Double = 0
        Dim dsMatrizCurricular As DataSet

        dsMatrizCurricular = DAL.DB.Select(DAL.OfertaCurricular.Columns.CargaHoraria).From(DAL.OfertaCurricular.Schema).
            InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn).
            InnerJoin(DAL.Disciplina.Pk_DisciplinaColumn, DAL.MatrizCurricular.Fk_DisciplinaColumn).
            Where(DAL.OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma).
            And(DAL.MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(IDDisciplina).ExecuteDataSet

        For Each dr As DataRow In dsMatrizCurricular.Tables(0).Rows
            TempoMat = TempoMat + CDbl(dr("CargaHoraria"))
        Next

        ' CInt rounds the sum to a whole number before the division.
        Return Math.Ceiling(CInt(TempoMat) / ValorFormulaParaMinutosTempoLectivo)
    End Function

    ''' <summary>
    ''' Fills the course with key idCurso as a generic non-attendance course, taking CodigoInterno
    ''' from the course whose Cod_Me equals codExp. Each listed discipline gets a matrix row with
    ''' three yearly distributions and nine module links.
    ''' </summary>
    Public Function CriaCursoNP(idCurso As Integer, listaDisciplinas As List(Of DAL.Disciplina), codExp As Integer) As DAL.Curso
        ' Loads a course by the Cod_Me column, not by its key. Only CodigoInterno is used from it.
        Dim nCurso As DAL.Curso = New DAL.Curso(DAL.Curso.Columns.Cod_Me, codExp)
        ' The key constructor loads the existing course, and the fixed values below overwrite its
        ' fields before Save.
        Dim novoCurso As New DAL.Curso(idCurso) With {.Abreviatura = "Curso NP",
                                                     .AnoInicial = Now.Date.Year,
                                                     .Cod_Me = codExp,
                                                     .CodigoInterno = nCurso.CodigoInterno,
                                                     .CursoOficial = 0,
                                                     .DataPortaria = Now.Date.ToShortDateString,
                                                     .Duracao = 3,
                                                     .FamiliaProfissional = "",
                                                     .Fk_AreaFormacao = 0,
                                                     .Fk_AreaFormacaoMisi = 22,
                                                     .Fk_Escola = 1,
                                                     .Fk_NivelEnsino = 5,
                                                     .Fk_SistemaEnsino = 0,
                                                     .Fk_TipoAvaliacao = 3,
                                                     .Fk_TipologiaCurso = 0,
                                                     .Nome = "Curso Não Presencial",
                                                     .Portaria = "",
                                                     .SaidaProfissional = ""}
        novoCurso.Save()
        Dim lDistribuicao As New DAL.DistribuicaoCurricularCollection
        Dim lModulosDisc As New DAL.ModuloDisciplinaCollection
        For Each disc In listaDisciplinas
            ' Ordem is not set on these matrix rows, unlike in CriaCurso and
            ' GuardaNovasDisciplinasCurso.
            Dim novaMatriz As New DAL.MatrizCurricular With {
                .CargaHorariaTotal = 3,
                .Fk_Curso = novoCurso.Pk_Curso,
                .Fk_Disciplina = disc.Pk_Disciplina,
                .Fk_GrupoOpcaoDisciplinar = 0,
                    .Fk_TipoAvaliacao = 3,
                    .TemAvaliacaoExterna = False,
                    .MatrizOficial = True
                }
            novaMatriz.Save()
            ' Years 1 to 3 match Duracao = 3 above. Each year has maximum hours 1, and its Ordem
            ' equals the year.
            For i = 1 To 3 'ano de distribuição
                Dim novaDist As New DAL.DistribuicaoCurricular With {
                    .Ano = i,
                    .CargaHorariaMaxima = 1,
                    .Fk_Escola = 1,
                    .Fk_MatrizCurricular = novaMatriz.Pk_MatrizCurricular,
                    .Ordem = i
                }
                lDistribuicao.Add(novaDist)
            Next
            For i = 1 To 9 'Modulos
                Dim novaModulo As New DAL.ModuloDisciplina With {
                    .Fk_MatrizCurricular = novaMatriz.Pk_MatrizCurricular,
                    .Fk_ModuloCurricular = i
                }
                lmodulosDisc.Add(novaModulo)
            Next
        Next
        lDistribuicao.BatchSave()
        lModulosDisc.BatchSave()
        Return novoCurso
    End Function

    ''' <summary>
    ''' Returns one DTO per matrix row of the course, in load order. A discipline used in two option
    ''' groups therefore appears twice. Names come from a single IN query.
    ''' </summary>
    Public Function DaListaDisciplinasParaHabilitacao(idCurso As Integer) As List(Of DTODisciplinasMatriculaNew)
        Dim lDisc As New List(Of DTODisciplinasMatriculaNew)
        Dim lMatriz As List(Of DAL.MatrizCurricular)
        lMatriz = (New DAL.MatrizCurricularCollection()).Where(DAL.MatrizCurricular.Columns.Fk_Curso, idCurso).Load.GetList
        ' Distinct here is plain LINQ over integer keys, so each discipline is queried once.
        Dim lIdsDisc = lMatriz.Select(Function(x) x.Fk_Disciplina).Distinct
        Dim lDiscEfet = (New DAL.DisciplinaCollection()).Where(DAL.Disciplina.Columns.Pk_Disciplina, SubSonic.Comparison.In, lIdsDisc).Load.GetList
        For Each matriz In lMatriz
            Dim ndisc = lDiscEfet.Find(Function(x) x.Pk_Disciplina = matriz.Fk_Disciplina)
            ' Only discipline, option group, name, Ordem and Fk_ComponenteFormacao come from data.
            ' The remaining arguments are zeros and Nothing.
            lDisc.Add(New DTODisciplinasMatriculaNew(matriz.Fk_Disciplina, matriz.Fk_GrupoOpcaoDisciplinar, 0, 0, 0, Nothing, 0, ndisc.NomeExtenso, matriz.Ordem, matriz.Fk_ComponenteFormacao))
        Next
        Return lDisc
    End Function


End Class

End Namespace
