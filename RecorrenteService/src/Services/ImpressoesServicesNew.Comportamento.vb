' Builds report tables of student behaviour notes and of a teacher's class list, for printing.
' Each behaviour method runs one SubSonic query, chosen by which ID argument is non-zero. It then
' loads every referenced teacher in a single IN query and matches names in memory, adding a row
' only when that teacher is found. The student name and process number come from an IdentAluno
' built for each row from FK_Aluno. The list method copies rows from ProfessorService without
' querying itself, and every method returns its table after AcceptChanges, so all rows are in
' Unchanged state.
Imports System.Drawing.Printing
Imports System.Web.Hosting
Imports System.Web.UI.WebControls
Imports GalmelioDal.DALIDENT
Imports GalmelioDal.DALRecorrente
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports TelsaTraDAL.DAL
Imports RecorrenteService.DALDTOs
Imports SubSonic

Namespace Services
    Partial Public Class ImpressoesServicesNew

#Region "Declarações"

#Region "Comportamento"

        ''' <summary>
        ''' Returns one row per behaviour note for an enrolment, or for a whole class when
        ''' IDMatricula is 0, with student, date, teacher short name, discipline, note text and
        ''' process number.
        ''' </summary>
        Public Function ImprimirComportamentoAluno(ByVal IDMatricula As Integer, ByVal IDTurma As Integer) As DataTable

            ' The column order here is the order the object array passed to Rows.Add must follow
            ' further down.
            Dim dtComportamento As New DataTable
            dtComportamento.Columns.Add("Aluno", GetType(String))
            dtComportamento.Columns.Add("Data", GetType(Date))
            dtComportamento.Columns.Add("Docente", GetType(String))
            dtComportamento.Columns.Add("Disciplina", GetType(String))
            dtComportamento.Columns.Add("TextoComportamento", GetType(String))
            dtComportamento.Columns.Add("NumProcesso", GetType(Integer))

            dtComportamento.AcceptChanges()

            Dim ds As New DataSet
            ' IDMatricula is an Integer used as the condition, so any non-zero value picks the
            ' enrolment filter and 0 picks the class filter. IDTurma is ignored whenever
            ' IDMatricula is non-zero.
            If IDMatricula Then
                ds = DB.Select(Matricula.Columns.Fk_Aluno, MatriculaComportamentoAluno.Columns.Data, Disciplina.Columns.NomeExtenso, MatriculaComportamentoAluno.Columns.Comportamento, MatriculaComportamentoAluno.Columns.Fk_Professor) _
                  .From(Matricula.Schema) _
                  .InnerJoin(MatriculaComportamentoAluno.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
                  .InnerJoin(Disciplina.Pk_DisciplinaColumn, MatriculaComportamentoAluno.Fk_DisciplinaColumn) _
                  .Where(MatriculaComportamentoAluno.Columns.Fk_Matricula).IsEqualTo(IDMatricula) _
                  .ExecuteDataSet
            Else
                ds = DB.Select(Matricula.Columns.Fk_Aluno, MatriculaComportamentoAluno.Columns.Data, Disciplina.Columns.NomeExtenso, MatriculaComportamentoAluno.Columns.Comportamento, MatriculaComportamentoAluno.Columns.Fk_Professor) _
                    .From(Matricula.Schema) _
                    .InnerJoin(MatriculaComportamentoAluno.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
                    .InnerJoin(Disciplina.Pk_DisciplinaColumn, MatriculaComportamentoAluno.Fk_DisciplinaColumn) _
                    .Where(MatriculaComportamentoAluno.Columns.Fk_Turma).IsEqualTo(IDTurma) _
                    .ExecuteDataSet
            End If

            ' Collecting the distinct teacher IDs first lets the next statement load all needed
            ' teachers with one IN query instead of one lookup per note.
            Dim lID As List(Of Integer) = ds.Tables(0).Distinct(MatriculaComportamentoAluno.Columns.Fk_Professor)

            Dim lProfes As List(Of Professor) = New ProfessorCollection().Where(Professor.Columns.Pk_Professor, Comparison.In, lID).Load().GetList()

            For Each row As DataRow In ds.Tables(0).Rows
                Dim al As IdentAluno = New IdentAluno(CType(row("FK_Aluno"), Integer))
                ' A note whose teacher ID is not found in lProfes is skipped by the check below,
                ' so such notes are left out of the report rather than shown without a teacher.
                Dim idProfessor As Integer = row.Try(MatriculaComportamentoAluno.Columns.Fk_Professor, 0)
                Dim professor As Professor = lProfes.Find(Function(f) CBool(f.Pk_Professor = idProfessor))
                If professor IsNot Nothing Then
                    ' Values follow the table's column order: Aluno, Data, Docente, Disciplina,
                    ' TextoComportamento, NumProcesso. The teacher column uses NomeReduzido, while
                    ' the docente report uses Nome.
                    dtComportamento.Rows.Add(New Object() {al.Nome, row("Data"), professor.NomeReduzido, row("NomeExtenso"), row("Comportamento"), al.NumeroProcesso})
                End If
            Next

            dtComportamento.AcceptChanges()

            Return dtComportamento

        End Function
        ''' <summary>
        ''' Returns behaviour notes with the recording teacher's full name, date, a class label
        ''' built from year and designation, the student's process number and the note text.
        ''' </summary>
        Public Function ImprimirComportamentoDocente(ByVal IDProfessor As Integer, ByVal AnoLectivo As Integer, ByVal IDMatricula As Integer, ByVal IDTurma As Integer) As DataTable

            Dim dtComportamento As New DataTable
            dtComportamento.Columns.Add("Docente", GetType(String))
            dtComportamento.Columns.Add("Data", GetType(Date))
            dtComportamento.Columns.Add("Turma", GetType(String))
            dtComportamento.Columns.Add("NumAluno", GetType(Integer))
            dtComportamento.Columns.Add("TextoComportamento", GetType(String))

            dtComportamento.AcceptChanges()

            Dim ds As New DataSet
            ' Select Case True tests the cases in order and the first true one wins. IDProfessor
            ' therefore takes precedence over IDMatricula, which takes precedence over IDTurma,
            ' and AnoLectivo is used only in the teacher branch.
            Select Case True
                Case IDProfessor <> 0

                    ' Every selected column is a GroupBy aggregate, so the query groups on all of
                    ' them and collapses the duplicates that the joins through LinhaMatricula and
                    ' ProfessorTurno can produce. For example, a note on an enrolment with two
                    ' shift lines, both taught by IDProfessor, comes back once rather than twice.
                    ds = DB.Select(New Aggregate(Matricula.Fk_AlunoColumn, "FK_Aluno", AggregateFunction.GroupBy),
                                           New Aggregate(MatriculaComportamentoAluno.DataColumn, "Data", AggregateFunction.GroupBy),
                                           New Aggregate(MatriculaComportamentoAluno.ComportamentoColumn, "Comportamento", AggregateFunction.GroupBy),
                                           New Aggregate(Turma.Fk_AnoColumn, "FK_Ano", AggregateFunction.GroupBy),
                                           New Aggregate(Turma.DesignacaoColumn, "NomeTurma", AggregateFunction.GroupBy),
                                           New Aggregate(MatriculaComportamentoAluno.Fk_ProfessorColumn, "FK_Professor", AggregateFunction.GroupBy),
                                           New Aggregate(Turma.AnoLectivoColumn, AggregateFunction.GroupBy)) _
                      .From(Matricula.Schema) _
                      .InnerJoin(MatriculaComportamentoAluno.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
                      .InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
                      .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
                      .InnerJoin(ProfessorTurno.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
                      .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                      .InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
                      .Where(ProfessorTurno.Columns.Fk_Professor).IsEqualTo(IDProfessor).And(Turma.Columns.AnoLectivo).IsEqualTo(AnoLectivo) _
                      .ExecuteDataSet

                Case IDMatricula <> 0
                    ' Pk_Matricula is added to the grouping, but because the Where fixes it to a
                    ' single value it never splits a group. Fk_Professor is grouped twice, once
                    ' under the FK_Professor alias.
                    ds = DB.Select(New Aggregate(Matricula.Fk_AlunoColumn, "FK_Aluno", AggregateFunction.GroupBy),
                                           New Aggregate(MatriculaComportamentoAluno.DataColumn, "Data", AggregateFunction.GroupBy),
                                           New Aggregate(MatriculaComportamentoAluno.ComportamentoColumn, "Comportamento", AggregateFunction.GroupBy),
                                           New Aggregate(Turma.Fk_AnoColumn, "FK_Ano", AggregateFunction.GroupBy),
                                           New Aggregate(Turma.DesignacaoColumn, "NomeTurma", AggregateFunction.GroupBy),
                                           New Aggregate(Matricula.Pk_MatriculaColumn, AggregateFunction.GroupBy),
                                           New Aggregate(MatriculaComportamentoAluno.Fk_ProfessorColumn, "FK_Professor", AggregateFunction.GroupBy),
                                           New Aggregate(MatriculaComportamentoAluno.Fk_ProfessorColumn, AggregateFunction.GroupBy)) _
                      .From(Matricula.Schema) _
                      .InnerJoin(MatriculaComportamentoAluno.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
                      .InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
                      .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
                      .InnerJoin(ProfessorTurno.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
                      .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                      .InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
                      .Where(Matricula.Columns.Pk_Matricula).IsEqualTo(IDMatricula) _
                      .ExecuteDataSet

                Case IDTurma <> 0
                    ' As in the enrolment branch, Pk_Turma is grouped but fixed by the Where. No
                    ' teacher or school-year filter applies here, so notes from any teacher
                    ' reached through the joins are returned.
                    ds = DB.Select(New Aggregate(Matricula.Fk_AlunoColumn, "FK_Aluno", AggregateFunction.GroupBy),
                                           New Aggregate(MatriculaComportamentoAluno.DataColumn, "Data", AggregateFunction.GroupBy),
                                           New Aggregate(MatriculaComportamentoAluno.ComportamentoColumn, "Comportamento", AggregateFunction.GroupBy),
                                           New Aggregate(Turma.Fk_AnoColumn, "FK_Ano", AggregateFunction.GroupBy),
                                           New Aggregate(Turma.DesignacaoColumn, "NomeTurma", AggregateFunction.GroupBy),
                                           New Aggregate(Turma.Pk_TurmaColumn, AggregateFunction.GroupBy),
                                           New Aggregate(MatriculaComportamentoAluno.Fk_ProfessorColumn, "FK_Professor", AggregateFunction.GroupBy),
                                           New Aggregate(MatriculaComportamentoAluno.Fk_ProfessorColumn, AggregateFunction.GroupBy)) _
                      .From(Matricula.Schema) _
                      .InnerJoin(MatriculaComportamentoAluno.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
                      .InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
                      .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
                      .InnerJoin(ProfessorTurno.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
                      .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                      .InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
                      .Where(Turma.Columns.Pk_Turma).IsEqualTo(IDTurma) _
                      .ExecuteDataSet

            End Select

            ' Reads the teacher IDs from the aliased column, which holds the teacher who recorded
            ' each note, not the ProfessorTurno teacher used to filter the first branch.
            Dim lID = ds.Tables(0).Distinct("Fk_Professor")
            Dim lProfes As List(Of Professor) = New ProfessorCollection().Where(Professor.Columns.Pk_Professor, Comparison.In, lID).Load().GetList()

            For Each row As DataRow In ds.Tables(0).Rows
                Dim al As IdentAluno = New IdentAluno(CType(row("FK_Aluno"), Integer))
                Dim turma As String = ""
                ' Only FK_Ano 14, 15 and 16 produce a label, prefixed to NomeTurma. For example,
                ' 15 with NomeTurma "B" gives "2(11) B". Any other value leaves turma as an empty
                ' string, and the row is still added.
                Select Case CType(row("FK_Ano"), Integer)
                    Case 14
                        turma = "1(10) " & CType(row.Item("NomeTurma"), String)
                    Case 15
                        turma = "2(11) " & CType(row.Item("NomeTurma"), String)
                    Case 16
                        turma = "3(12) " & CType(row.Item("NomeTurma"), String)
                End Select
                ' FK_Professor is the alias of MatriculaComportamentoAluno.Fk_Professor, so the
                ' name shown is the teacher who recorded the note.
                Dim idProfessorLinha As Integer = row.Try("Fk_Professor", 0)
                Dim professor As Professor = lProfes.Find(Function(f) CBool(f.Pk_Professor = idProfessorLinha))
                ' NumAluno is filled with the student's NumeroProcesso, and the row is only added
                ' when the recording teacher was loaded.
                If professor IsNot Nothing Then dtComportamento.Rows.Add(New Object() {professor.Nome, row("Data"), turma, al.NumeroProcesso, row("Comportamento")})
            Next

            dtComportamento.AcceptChanges()

            Return dtComportamento

        End Function

#End Region

#Region "Apresentação Listas"

        ''' <summary>
        ''' Returns the list of students of a teacher's class, discipline, shift and period, as
        ''' produced by ProfessorService.DaListaAlunosProfessor, with Nothing passed as its last
        ''' argument.
        ''' </summary>
        Public Function ImprimirMapa065(IDTurma As Integer, IDProfessor As Integer, IDDisciplina As Integer, IDOfertaTurno As Integer, periodo As Integer) As DataTable

            Dim dt As New DataTable

            dt.Columns.Add("NumMatricula", GetType(Integer))
            dt.Columns.Add("NumProcesso", GetType(Integer))
            dt.Columns.Add("NomeAluno", GetType(String))
            dt.Columns.Add("Turno", GetType(Integer))

            dt.AcceptChanges()

            Dim servProfessor As New ProfessorService
            ' The order of the returned list is kept as the row order of the table.
            Dim alunos As List(Of DTOAlunosDaDisciplinaDoProfessor) = servProfessor.DaListaAlunosProfessor(IDProfessor, IDTurma, IDDisciplina, IDOfertaTurno, periodo, Nothing)

            For Each apa In alunos

                ' NumOrdem fills the NumMatricula column and Numero_Turno fills Turno, so the
                ' table's column names differ from the DTO's property names.
                dt.Rows.Add(New Object() {apa.NumOrdem, apa.Processo, apa.NomeAluno, apa.Numero_Turno})

                ' Calling AcceptChanges on every iteration leaves each row in Unchanged state, the
                ' same end result as a single call after the loop.
                dt.AcceptChanges()

            Next

            Return dt

        End Function

#End Region

#End Region

    End Class

End Namespace
