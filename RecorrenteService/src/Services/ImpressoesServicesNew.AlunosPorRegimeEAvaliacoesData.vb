' Builds the data tables behind printed listings of recorrente habilitações records. These are a
' per-year grid of students against subjects with modules whose grade is missing, zero or below
' 10; the subject and module pick lists that narrow a print; the dates on which a module was
' graded; and the per-date grade sheet with absence counts and a legend. The methods share no
' state and each queries through the DB query builders. Two of them append WHERE clauses as text
' to a statement built by BuildSqlStatement and run it with UtilService on the Recorrente
' connection. The subject id, module number and date that the three list methods produce are the
' kinds of values ListaAvaliacoesParaImpresso takes as its filters.
Imports RecorrenteService.DALDTOs
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions.Data
Imports System.Linq.Dynamic
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports SubSonic
Imports GalmelioDal

Namespace Services
    Partial Public Class ImpressoesServicesNew
        ''' <summary>
        ''' Returns one table per block of up to 23 subjects. Each row is a student of year idAno in
        ''' anolectivo who has modules in situation idSituacao with a grade that is null, zero or
        ''' under 10, and each Disc column lists that student's matching module ids for one subject.
        ''' The paired siglas list labels the Disc columns in order.
        ''' </summary>
        Function DaListaAlunosPorRegime(ByVal idSituacao As Integer, ByVal idAno As Integer, ByVal anolectivo As Integer) As List(Of DTOListagemAlunosRegime)
            Dim result As New List(Of DTOListagemAlunosRegime)
            Dim dtBase As DataTable = New DataTable()
            ' Layout shared by every block: two identity columns plus 23 subject slots. The 23
            ' matches the block size used when splitting discList below, so the two must change
            ' together.
            dtBase.Columns.Add("NumInterno", GetType(String))
            dtBase.Columns.Add("Nome", GetType(String))
            For i = 1 To 23
                dtBase.Columns.Add("Disc" & i, GetType(String))
            Next
            dtBase.AcceptChanges()

            'Buscar alunos ao ano
            Dim idAlunos As List(Of Integer)
            Dim SQL As String
            ' Distinct ids of students with any enrolment line in a turma of the given year and
            ' school year, reached by joining Matricula to LinhaMatricula, OfertaTurno,
            ' OfertaCurricular and Turma.
            idAlunos = DataTables.Distinct(DB.Select("DISTINCT " & Matricula.Columns.Fk_Aluno).From(Matricula.Schema) _
                                   .InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
                                   .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
                                   .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                                   .InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
                                   .Where(Turma.Columns.Fk_Ano).IsEqualTo(idAno) _
                                   .And(Turma.Columns.AnoLectivo).IsEqualTo(anolectivo) _
                                   .ExecuteDataSet().Tables(0), Matricula.Columns.Fk_Aluno)


            'Buscar disciplinas com avaliações
            SQL = DB.Select(HabilitacoesRecorrente.Columns.Fk_Aluno,
                            HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina,
                            HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina,
                            HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Modulo) _
                        .From(HabilitacoesRecorrente.Schema) _
                        .InnerJoin(HabilitacoesRecorrenteDisciplina.Fk_HabilitacoesRecorrenteColumn, HabilitacoesRecorrente.Pk_HabilitacoesRecorrenteColumn) _
                        .InnerJoin(HabilitacoesRecorrenteDisciplinasModulo.Fk_HabilitacoesRecorrenteDisciplinasColumn, HabilitacoesRecorrenteDisciplina.Pk_HabilitacoesRecorrenteDisciplinasColumn) _
                        .BuildSqlStatement
            ' The filters are appended as raw text after BuildSqlStatement because the IN list
            ' comes from UtilService.BuildIN rather than the query builder; idSituacao is
            ' concatenated as its integer text.
            SQL &= " WHERE " & HabilitacoesRecorrente.Columns.Fk_Aluno & " IN " & UtilService.BuildIN(idAlunos, "")
            SQL &= " AND " & HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Situacao & " = " & idSituacao
            ' Keeps only modules without a passing grade: NULL, 0 or anything below 10 qualifies,
            ' so a module graded 10 or more never appears in the output.
            SQL &= " AND (" & HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota & " IS NULL OR " & HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota & " = 0 OR " & HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota & " < 10)"
            Dim dtDisciplinasComAvaliacoes As DataTable = (New UtilService).GetDataSet(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, SQL).Tables(0)
            ' ToTable with distinct True reduces the rows to unique (disciplina, grupo) pairs,
            ' e.g. three module rows for subject 5 in group 2 collapse to one pair.
            Dim dtDiscs As DataTable = New DataView(dtDisciplinasComAvaliacoes).ToTable(True, HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina, HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina)
            ' Ids only, used to load the Disciplina records whose Sigla becomes each column
            ' header.
            Dim idDisciplinas As List(Of Integer) = DataTables.Distinct(dtDisciplinasComAvaliacoes, HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina)

            'Ter as disciplinas a trabalhar
            Dim disciplinas As List(Of Disciplina) = DB.Select() _
                .From(Disciplina.Schema) _
                .Where(Disciplina.Columns.Pk_Disciplina).In(idDisciplinas) _
                .ExecuteAsCollection(Of DisciplinaCollection)().ToList()

            'Criar lista Matriz Curricular
            Dim discs As List(Of MatrizCurricular) = New List(Of MatrizCurricular)
            For Each item As DataRow In dtDiscs.Rows

                Dim idDiscip As Integer = item(HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina)
                Dim idGrupo As Integer = item(HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina)
                ' One query per pair. If several matrices match, only the first returned is used,
                ' and a pair with no matrix is dropped, so its modules never reach any column.
                Dim disc As MatrizCurricular = DB.Select() _
                .From(MatrizCurricular.Schema) _
                .Where(MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(idDiscip) _
                .And(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(idGrupo) _
                .ExecuteAsCollection(Of MatrizCurricularCollection)().FirstOrDefault

                If disc IsNot Nothing Then discs.Add(disc)
            Next

            'Ordenar as diciplinas por ordem
            Dim discList As List(Of MatrizCurricular) = discs.OrderBy(Function(x) x.Ordem).ToList

            'Buscar aluno a trabalhar e adicionar à nova tabela
            Dim alunos As List(Of DALIDENT.IdentAluno)
            ' Loads every student enrolled in the year, ordered by name, which becomes the row
            ' order; students without qualifying modules are filtered out per block below.
            alunos = DALIDENT.DB.Select() _
                .From(DALIDENT.IdentAluno.Schema) _
                .Where(DALIDENT.IdentAluno.Columns.Pk_IdentAluno).In(idAlunos) _
                .OrderAsc(DALIDENT.IdentAluno.Columns.Nome) _
                .ExecuteAsCollection(Of DALIDENT.IdentAlunoCollection)().ToList

            ' Real division rounded up so a partial block still counts, and the For loop runs while c <=
            ' totalRegimes. With 30 subjects this gives 1, so c takes 0 and 1 and the result
            ' has blocks of 23 and 7 subjects.
            Dim totalRegimes As Double = Math.Ceiling(discList.Count / 23) - 1
            ' With no qualifying subjects totalRegimes is -1, so the loop never runs and an empty
            ' list is returned.
            For c = 0 To totalRegimes '(regime atual)
                Dim dtSend As DataTable
                Dim disciplinas23 As New List(Of MatrizCurricular)

                ' Take followed by RemoveRange consumes discList from the front, so each pass gets
                ' the next 23 subjects and the last block may be shorter.
                disciplinas23 = discList.Take(Math.Min(23, discList.Count)).ToList
                discList.RemoveRange(0, Math.Min(23, discList.Count))
                ' Copy carries the 25-column schema and no rows, so every block starts empty with
                ' the same layout even when it has fewer than 23 subjects.
                dtSend = dtBase.Copy

                'A. Project columns from disciplinas
                Dim siglas As New List(Of String)
                For Each itemD As MatrizCurricular In disciplinas23
                    ' siglas is filled in the same order as disciplinas23, so siglas(0) labels
                    ' Disc1, siglas(1) labels Disc2, and so on.
                    Dim discEncontrada As Disciplina = disciplinas.Find(Function(d) d.Pk_Disciplina = itemD.Fk_Disciplina)
                    siglas.Add(discEncontrada.Sigla)
                Next

                'B. Project columns from alunos
                For Each itemA As DALIDENT.IdentAluno In alunos
                    ' Rows are filtered per student from the in-memory result rather than queried
                    ' again.
                    Dim dtAvaliacoesAluno As DataRow() = dtDisciplinasComAvaliacoes.Select(HabilitacoesRecorrente.Columns.Fk_Aluno & " = " & itemA.Pk_IdentAluno)

                    ' A nonzero Length converts to True, so students with no qualifying rows are
                    ' left out of every block. A student whose rows all belong to other blocks'
                    ' subjects still gets a row here, with empty cells.
                    If dtAvaliacoesAluno.Length Then
                        Dim lsAluno As New List(Of String)
                        lsAluno.Add(itemA.NumeroProcesso)
                        lsAluno.Add(itemA.Nome)

                        'C. Merge A and B
                        For Each item As MatrizCurricular In disciplinas23
                            Dim idDiscip As Integer = item.Fk_Disciplina
                            Dim idGrupo As Integer = item.Fk_GrupoOpcaoDisciplinar
                            ' Matches on both subject and option group, because dtDiscs can hold
                            ' the same subject under more than one group.
                            Dim linqExp As IEnumerable(Of DataRow) = dtAvaliacoesAluno.Where(Function(r) r(HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina) = idDiscip _
                                                                                                 AndAlso r(HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina) = idGrupo)
                            Dim modulos As String = ""
                            ' Module ids are appended in ascending order directly after one
                            ' another, e.g. modules 3 and 1 give "13".
                            For Each m In linqExp.OrderBy(Function(x) x(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Modulo))
                                modulos &= m.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Modulo)
                            Next
                            lsAluno.Add(modulos)
                        Next

                        ' When the block has fewer than 23 subjects the array is shorter than the
                        ' column count, and the remaining Disc columns keep their default value.
                        dtSend.Rows.Add(lsAluno.ToArray)
                    End If
                Next
                dtSend.AcceptChanges()

                'Add datasets to list
                result.Add(New DTOListagemAlunosRegime(dtSend, siglas))
            Next

            Return result
        End Function

        ''' <summary>
        ''' Lists the distinct subjects (id and full name) offered to turma idTurma. The list is
        ''' narrowed to those the professor teaches there unless idProf is 0 or the professor is the
        ''' turma's director.
        ''' </summary>
        Function DaListaDisciplinasImp(ByVal idTurma As Integer, ByVal idProf As Integer) As DataTable
            Dim dataSet = DB.Select("DISTINCT " & Disciplina.Columns.Pk_Disciplina, Disciplina.Columns.NomeExtenso) _
                            .From(Disciplina.Schema) _
                            .InnerJoin(MatrizCurricular.Fk_DisciplinaColumn, Disciplina.Pk_DisciplinaColumn) _
                            .InnerJoin(OfertaCurricular.Fk_MatrizCurricularColumn, MatrizCurricular.Pk_MatrizCurricularColumn)
            Dim result As DataTable
            ' Loads the turma only to compare idProf with its Fk_ProfessorDirectorTurma.
            Dim turma As New Turma(idTurma)
            Dim isProfCoordTurma As Boolean = idProf = turma.Fk_ProfessorDirectorTurma

            ' For an Integer, comparing with Nothing compares with 0, so idProf 0 applies no
            ' professor filter, and the director also sees every subject. Otherwise the joins
            ' through OfertaTurno and ProfessorTurno keep only offers this professor teaches.
            If idProf <> Nothing And Not isProfCoordTurma Then
                result = dataSet.InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn) _
                                .InnerJoin(ProfessorTurno.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
                                .Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(idTurma) _
                                .And(ProfessorTurno.Columns.Fk_Professor).IsEqualTo(idProf) _
                                .ExecuteDataSet().Tables(0)
            Else
                result = dataSet.Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(idTurma).ExecuteDataSet().Tables(0)
            End If

            Return result
        End Function

        ''' <summary>
        ''' Builds the module pick list for a subject without reading module records: three modules
        ''' are assumed for each distinct curriculum year in which the subject is distributed.
        ''' </summary>
        Function DaListaModulosDisciplina(ByVal idDisciplina As Integer) As DataTable
            Dim anosDist As DataTable = DB.Select("DISTINCT " & DistribuicaoCurricular.Columns.Ano) _
                                        .From(MatrizCurricular.Schema) _
                                        .InnerJoin(DistribuicaoCurricular.Fk_MatrizCurricularColumn, MatrizCurricular.Pk_MatrizCurricularColumn) _
                                        .Where(MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(idDisciplina) _
                                        .ExecuteDataSet().Tables(0)
            Dim dtResult As New DataTable
            dtResult.Columns.Add("IDMod", GetType(Integer))
            dtResult.Columns.Add("Mod", GetType(String))
            dtResult.AcceptChanges()

            ' E.g. a subject spread over two distinct years yields rows 1 to 6 labelled "Mod. 1"
            ' to "Mod. 6"; no years gives an empty table.
            For i = 1 To anosDist.Rows.Count * 3
                dtResult.Rows.Add(i, "Mod. " & i)
            Next

            dtResult.AcceptChanges()
            Return dtResult
        End Function

        ''' <summary>
        ''' Returns the distinct dates, earliest first, on which module idMod of the subject was
        ''' graded across all students. Such a date is what ListaAvaliacoesParaImpresso matches
        ''' exactly.
        ''' </summary>
        Function DaListaDatasComAvaliacoes(ByVal idDisciplina As Integer, ByVal idMod As Integer) As DataTable
            Dim dtDatasComNota As DataTable = DB.Select("DISTINCT " & HabilitacoesRecorrenteDisciplinasModulo.Columns.DataNota) _
                                                .From(HabilitacoesRecorrenteDisciplina.Schema) _
                                                .InnerJoin(HabilitacoesRecorrenteDisciplinasModulo.Fk_HabilitacoesRecorrenteDisciplinasColumn, HabilitacoesRecorrenteDisciplina.Pk_HabilitacoesRecorrenteDisciplinasColumn) _
                                                .Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina).IsEqualTo(idDisciplina) _
                                                .And(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Modulo).IsEqualTo(idMod) _
                                                .OrderAsc(HabilitacoesRecorrenteDisciplinasModulo.Columns.DataNota) _
                                                .ExecuteDataSet().Tables(0)
            Return dtDatasComNota
        End Function

        ''' <summary>
        ''' Grade sheet for one subject module on one evaluation date. It has one row per student
        ''' graded that day, ordered by name, showing the grade or an alinea code, the absence count
        ''' from dataInicioPeriodo to data, and a legend for the codes used.
        ''' </summary>
        Function ListaAvaliacoesParaImpresso(ByVal idDisciplina As Integer,
                                                  ByVal idMod As Integer,
                                                  ByVal [data] As Date,
                                                  ByVal dataInicioPeriodo As Date,
                                                  ByVal idTurma As Integer) As DataTable
            Dim dtResult As New DataTable
            dtResult.Columns.Add("Numero", GetType(Integer))
            dtResult.Columns.Add("Nome", GetType(String))
            dtResult.Columns.Add("Classificacao", GetType(String))
            dtResult.Columns.Add("Faltas", GetType(Integer))
            dtResult.AcceptChanges()

            'Obter alunos que tiveram avaliações nesse modulo para o disciplina
            Dim SQL As String = DB.Select(HabilitacoesRecorrente.Columns.Fk_Aluno, HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina, HabilitacoesRecorrenteDisciplinasModulo.Columns.DataNota, HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Alinea) _
                .From(HabilitacoesRecorrente.Schema) _
                .InnerJoin(HabilitacoesRecorrenteDisciplina.Fk_HabilitacoesRecorrenteColumn, HabilitacoesRecorrente.Pk_HabilitacoesRecorrenteColumn) _
                .InnerJoin(HabilitacoesRecorrenteDisciplinasModulo.Fk_HabilitacoesRecorrenteDisciplinasColumn, HabilitacoesRecorrenteDisciplina.Pk_HabilitacoesRecorrenteDisciplinasColumn) _
                .BuildSqlStatement
            ' Dates are sent as dd-MM-yyyy text, which CONVERT style 105 reads in the same
            ' day-month-year order. The DataNota comparison is an exact equality with that day at
            ' midnight.
            SQL &= " WHERE " & HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina & " = " & idDisciplina _
                   & " AND " & HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Modulo & " = " & idMod _
                   & " AND " & HabilitacoesRecorrenteDisciplinasModulo.Columns.DataNota & " = CONVERT(DATETIME, '" & [data].ToString("dd-MM-yyyy") & "', 105)"
            Dim dtDisciplinasComAvaliacoes As DataTable = (New UtilService).GetDataSet(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, SQL).Tables(0)
            ' Only these students appear on the sheet, so an enrolled student with no grading row
            ' on that date is never listed.
            Dim alunos As List(Of Integer) = DataTables.Distinct(dtDisciplinasComAvaliacoes, HabilitacoesRecorrente.Columns.Fk_Aluno)

            'Alunos e faltas
            SQL = DB.Select(Matricula.Columns.Fk_Aluno, MatrizCurricular.Columns.Fk_Disciplina, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, LinhaMatriculaFaltum.Columns.DataFalta, TempoTipoFaltum.Columns.Fk_TipoFalta) _
            .From(Turma.Schema) _
            .InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn) _
            .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
            .InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn) _
            .InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
            .InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn) _
            .LeftOuterJoin(LinhaMatriculaFaltum.Fk_LinhaMatriculaColumn, LinhaMatricula.Pk_LinhaMatriculaColumn) _
            .LeftOuterJoin(TempoTipoFaltum.Fk_LinhaMatriculaFaltaColumn, LinhaMatriculaFaltum.Pk_LinhaMatriculaFaltaColumn) _
            .BuildSqlStatement
            ' Counts absences of types 1 and 4 in this subject for these students. AND binds
            ' tighter than OR, so inside the parentheses the inclusive date range and the IS NULL
            ' test are alternatives.
            SQL &= " WHERE " & MatrizCurricular.Columns.Fk_Disciplina & " = " & idDisciplina _
                & " AND " & TempoTipoFaltum.Columns.Fk_TipoFalta & " IN (1, 4)" _
                & " AND " & Matricula.Columns.Fk_Aluno & " IN " & UtilService.BuildIN(alunos, "") _
                & " AND (" & LinhaMatriculaFaltum.Columns.DataFalta & " >= CONVERT(DATETIME, '" & dataInicioPeriodo.ToString("dd-MM-yyyy") & "', 105) AND " & LinhaMatriculaFaltum.Columns.DataFalta & " <= CONVERT(DATETIME, '" & [data].ToString("dd-MM-yyyy") & "', 105) " _
                & " OR " & LinhaMatriculaFaltum.Columns.DataFalta & " IS NULL)"
            ' idTurma 0 leaves the turma open, so the student's absences in that subject are
            ' counted across every turma.
            If idTurma <> Nothing Then
                SQL &= " AND " & Turma.Columns.Pk_Turma & " = " & idTurma
            End If
            Dim dtFaltas As DataTable = (New UtilService).GetDataSet(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, SQL).Tables(0)

            'Aluno a trabalhar
            Dim alunosTrab As List(Of DALIDENT.IdentAluno) = DALIDENT.DB.Select() _
                .From(DALIDENT.IdentAluno.Schema) _
                .Where(DALIDENT.IdentAluno.Columns.Pk_IdentAluno).In(alunos) _
                .OrderAsc(DALIDENT.IdentAluno.Columns.Nome) _
                .ExecuteAsCollection(Of DALIDENT.IdentAlunoCollection)().ToList

            'Alineas
            Dim alineas As List(Of Alinea) = (New AlineaCollection).Load.ToList
            Dim alineasImp As New List(Of Alinea)

            For Each it As DALIDENT.IdentAluno In alunosTrab
                ' Every student here came from dtDisciplinasComAvaliacoes, so the array has at
                ' least one row and index 0 exists. With several rows for that date, only the
                ' first is read.
                Dim dtModulos As DataRow() = dtDisciplinasComAvaliacoes.Select(HabilitacoesRecorrente.Columns.Fk_Aluno & " = " & it.Pk_IdentAluno)
                ' Counts joined rows, so each absence-type row for the student within the filters
                ' adds one.
                Dim faltas As Integer = dtFaltas.Select(Matricula.Columns.Fk_Aluno & " = " & it.Pk_IdentAluno).Count
                Dim nota As String = dtModulos(0).Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, "")
                Dim idAlinea As Integer = dtModulos(0).Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Alinea, 0)

                ' If no alinea has that id, the raw "0" or empty value stays as the grade.
                If nota = "0" Or String.IsNullOrEmpty(nota) Then 'If the aluno falta at the avaliacao, display the codigo
                    Dim alineaImp As Alinea = alineas.Find(Function(a) a.Pk_Alinea = idAlinea)
                    If alineaImp IsNot Nothing Then
                        nota = alineaImp.Sigla
                        ' Find returns the element stored in alineas, so an alinea recorded for
                        ' several students is the same object each time, and Distinct below
                        ' collapses the repeats.
                        alineasImp.Add(alineaImp)
                    End If
                End If

                dtResult.Rows.Add(it.NumeroProcesso, it.Nome, nota, faltas)
            Next

            'Legenda Ações
            Dim legenda As String = ""
            ' Each distinct code used becomes "Sigla - Descricao; ", sorted by sigla, giving one
            ' legend string for the whole sheet.
            For Each alin As Alinea In alineasImp.Distinct.OrderBy(Function(x) x.Sigla)
                legenda &= alin.Sigla & " - " & alin.Descricao & "; "
            Next
            ' The legend is attached through AddColumn only after every student row has been
            ' added.
            dtResult.AddColumn("Legenda", legenda)

            Return dtResult
        End Function
    End Class
End Namespace
