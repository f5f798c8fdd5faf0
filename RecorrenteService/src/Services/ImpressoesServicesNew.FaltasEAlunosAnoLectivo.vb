' Builds two report tables from class, enrolment and absence data, reading student identity
' records from a second data store. The absence report loads every enrolment line and absence type
' of one class in a single query. It then filters those rows in memory per enrolment, discipline
' and period, and tallies the absence counts into DTO objects. Finally it flattens the DTOs into a
' string table with four columns per discipline. The student list joins classes to enrolments for
' one school year and emits one row per student and class, in name order.
Imports System.ServiceModel

Imports System.Data
Imports System.Data.SqlClient
Imports System.Globalization

Imports GalmelioDal.DALIDENT
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL

Imports RecorrenteService.DALDTOs

Imports ServiceStack.Text

Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioMais.Core.Extensions.Data
Imports RecorrenteService.IServiceRecorrente
Imports SubSonic
Imports SubSonic.Extensions

Namespace Services
    Partial Public Class ImpressoesServicesNew


        ''' <summary>
        ''' Output has one row per student, ordered by name, and one group of four count columns per
        ''' entry of lDisciplinas, in that list's order.
        ''' </summary>
        Public Function DaListaFaltasAlunoTurma(lDisciplinas As List(Of DTODisciplinasDaTurma), idTurma As Integer, inicio As DateTime, fim As DateTime) As DataTable


            Dim u As New UtilService
            Dim lDtoFaltasAlun As New List(Of DTOFaltasAluno)


            ' The left joins keep enrolment lines with no absence. Such rows carry no absence date
            ' and no absence type.
            Dim query As String = TelsaTraDAL.DAL.DB.Select(LinhaMatricula.Columns.Fk_Matricula, MatrizCurricular.Columns.Fk_Disciplina, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, LinhaMatriculaFaltum.Columns.DataFalta, TempoTipoFaltum.Columns.Fk_TipoFalta _
                ).From(Turma.Schema _
                ).InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn _
                ).InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn _
                ).InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn _
                ).InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn _
                ).LeftOuterJoin(LinhaMatriculaFaltum.Fk_LinhaMatriculaColumn, LinhaMatricula.Pk_LinhaMatriculaColumn _
                ).LeftOuterJoin(TempoTipoFaltum.Fk_LinhaMatriculaFaltaColumn, LinhaMatriculaFaltum.Pk_LinhaMatriculaFaltaColumn _
                ).BuildSqlStatement

            ' Only the class is filtered here. The period is applied per discipline below, so
            ' students with no absences in the period still appear.
            query += " WHERE " + Turma.Columns.Pk_Turma + " = " & idTurma

            ' idTurma is an Integer, so the WHERE text built above can only hold a number.
            Dim dt As DataTable = New UtilService().GetDataSet(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, query).Tables(0)

            dt.UnNullify()


            ' Gives one id for each enrolment found among the class rows. These ids drive both the
            ' enrolment lookup and the outer loop below.
            Dim lIdMatriculasUnicas As List(Of Integer) = dt.Distinct(LinhaMatricula.Columns.Fk_Matricula)

            Dim lMatriculas As List(Of Matricula) = TelsaTraDAL.DAL.DB.Select() _
                .From(Matricula.Schema) _
                .Where(Matricula.Columns.Pk_Matricula).In(lIdMatriculasUnicas) _
                .ExecuteAsCollection(Of MatriculaCollection).GetList

            Dim lIdAlunoUnicos = lMatriculas.Distinct(Matricula.Columns.Fk_Aluno)

            ' Student records come from a separate data store, keyed by the Fk_Aluno values of the
            ' enrolments. The name ordering set here decides the row order of the output table.
            Dim lAlunos As List(Of IdentAluno) = GalmelioDal.DALIDENT.DB.Select() _
                .From(IdentAluno.Schema) _
                .Where(IdentAluno.Columns.Pk_IdentAluno).In(lIdAlunoUnicos) _
                .OrderAsc(IdentAluno.Columns.Nome) _
                .ExecuteAsCollection(Of IdentAlunoCollection).GetList


            ' An entry is built for every enrolment, even when none of its disciplines has
            ' absences in the period. In that case its discipline list stays empty.
            For Each tMatr In lIdMatriculasUnicas

                Dim matr = lMatriculas.Find(Function(xX) xX.Pk_Matricula = tMatr)

                If matr Is Nothing Then Continue For

                Dim aluno = lAlunos.Find(Function(xX) xX.Pk_IdentAluno = matr.Fk_Aluno)

                Dim lDtoFaltasDisp As New List(Of DTOFaltaAlunoDisciplina)

                For Each dtoDisp As DTODisciplinasDaTurma In lDisciplinas

                    ' A row matches one discipline and option group for this enrolment, with an
                    ' absence date in the period. If nothing matches, no entry is added, and the
                    ' output shows dashes for that discipline.
                    Dim rows As DataRow() = dt.Select(MatrizCurricular.Columns.Fk_Disciplina & " = " & dtoDisp.FK_Disciplina & " AND " & MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar & " = " & dtoDisp.FK_GrupoOpcaoDisciplinar & " AND " & LinhaMatricula.Columns.Fk_Matricula & " = " & tMatr & " AND " & LinhaMatriculaFaltum.Columns.DataFalta & " >= #" & inicio.Date.ToString("MM/dd/yyyy", CultureInfo.InvariantCulture) & "# AND " & LinhaMatriculaFaltum.Columns.DataFalta & " <= #" & fim.Date.ToString("MM/dd/yyyy", CultureInfo.InvariantCulture) & "#")

                    If rows.Length <> 0 Then

                        ' Each row is counted by its TipoFalta code: I 1, J 4, M 2, D 3. Rows with any
                        ' other code, including those without an absence, add to none of the four counts.
                        Dim faltasIn As Integer = rows.Where(Function(x) (CType(x(TempoTipoFaltum.Columns.Fk_TipoFalta), Integer) = 1)).Count
                        Dim faltasJust As Integer = rows.Where(Function(x) (CType(x(TempoTipoFaltum.Columns.Fk_TipoFalta), Integer) = 4)).Count
                        Dim faltasMat As Integer = rows.Where(Function(x) (CType(x(TempoTipoFaltum.Columns.Fk_TipoFalta), Integer) = 2)).Count
                        Dim faltasDiss As Integer = rows.Where(Function(x) (CType(x(TempoTipoFaltum.Columns.Fk_TipoFalta), Integer) = 3)).Count

                        ' The constructor takes the counts in the order material, disciplinary,
                        ' unjustified, justified. This differs from the order in which they are
                        ' computed above.
                        lDtoFaltasDisp.Add(New DTOFaltaAlunoDisciplina(dtoDisp.FK_Disciplina, dtoDisp.FK_GrupoOpcaoDisciplinar, faltasMat, faltasDiss, faltasIn, faltasJust))

                    End If

                Next

                lDtoFaltasAlun.Add(New DTOFaltasAluno(aluno.Nome, lDtoFaltasDisp, aluno.NumeroProcesso, matr.NumeroOrdemTurma, aluno.Pk_IdentAluno))

            Next

            ' Column count is 2 + 4 × the number of disciplines + 1. For example, 3 disciplines
            ' give 15 columns: Num_Ordem, Nome, FI1..FD3, then Num_Processo.
            Dim res As New DataTable

            res.Columns.Add("Num_Ordem", GetType(String))
            res.Columns.Add("Nome", GetType(String))

            ' The suffix i is 1-based and follows the order of lDisciplinas. The fill loop below
            ' must add the values in the same order so each value lands under its header.
            For i = 1 To lDisciplinas.Count
                res.Columns.Add("FI" & i, GetType(String))
                res.Columns.Add("FJ" & i, GetType(String))
                res.Columns.Add("FM" & i, GetType(String))
                res.Columns.Add("FD" & i, GetType(String))
            Next

            res.Columns.Add("Num_Processo", GetType(String))

            res.AcceptChanges()


            ' Find returns the first DTO whose student id matches. A student with more than one
            ' enrolment in the class therefore gets a single row.
            For Each tAluno In lAlunos

                Dim faltasAluno = lDtoFaltasAlun.Find(Function(xX) xX.IdAluno = tAluno.Pk_IdentAluno)

                If faltasAluno IsNot Nothing Then

                    Dim row As New List(Of String)

                    row.Add(faltasAluno.NumeroOrdem)
                    row.Add(faltasAluno.Nome)

                    For Each dtoDisp As DTODisciplinasDaTurma In lDisciplinas

                        Dim faltas = faltasAluno.ListaFaltasPorDisciplina.Find(Function(xX) xX.FK_Disciplina = dtoDisp.FK_Disciplina AndAlso xX.FK_GrupoOpcaoDisciplinar = dtoDisp.FK_GrupoOpcaoDisciplinar)
                        ' A discipline with no entry still gets four dashes. This keeps every row
                        ' the same width as the header, which Rows.Add relies on when it maps
                        ' array items to columns by position.
                        If faltas IsNot Nothing Then

                            row.Add(u.IfZeroReturnVal(faltas.NFaltasInjustificadas, "-"))
                            row.Add(u.IfZeroReturnVal(faltas.NFaltasJustifucadas, "-"))
                            row.Add(u.IfZeroReturnVal(faltas.NFaltasMaterial, "-"))
                            row.Add(u.IfZeroReturnVal(faltas.NFaltasDisciplinar, "-"))

                        Else

                            row.Add("-")
                            row.Add("-")
                            row.Add("-")
                            row.Add("-")

                        End If

                    Next

                    row.Add(faltasAluno.Processo)

                    ' The array order is Num_Ordem, Nome, the FI/FJ/FM/FD values per discipline,
                    ' then Num_Processo. This matches the column order defined above.
                    res.Rows.Add(row.ToArray)

                End If

            Next

            Return res

        End Function


        ''' <summary>
        ''' Returns one row per student and class in the school year. The rows come out alphabetical
        ''' by name, taken from the identity store ordering.
        ''' </summary>
        Public Function DaListaAlunosAnoLectivoComTurma(anoLectivo As Integer, ordemAlfabetica As Boolean) As DataTable

            Dim u As New UtilService

            Dim lPesquisa As New DataTable
            lPesquisa.Columns.Add("Processo", GetType(Integer))
            lPesquisa.Columns.Add("Nome", GetType(String))
            ' The column name includes a trailing space, so any lookup by name must use "Idade "
            ' exactly.
            lPesquisa.Columns.Add("Idade ", GetType(Integer))
            lPesquisa.Columns.Add("Ano", GetType(String))
            lPesquisa.Columns.Add("Turma", GetType(String))

            lPesquisa.AcceptChanges()

            ' DISTINCT over student, year id and class designation collapses the many enrolment
            ' lines of one class into one row. A student in two classes of the same year still
            ' yields two rows.
            Dim man As DataTable = TelsaTraDAL.DAL.DB.Select("DISTINCT " & Matricula.Columns.Fk_Aluno, Turma.Columns.Fk_Ano, Turma.Columns.Designacao _
                                             ).From(Turma.Schema _
                                             ).InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn _
                                             ).InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn _
                                             ).InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn _
                                             ).InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn _
                                             ).Where(Turma.Columns.AnoLectivo).IsEqualTo(anoLectivo _
                                             ).ExecuteDataSet().Tables(0)

            Dim lIdAlunos As List(Of Integer) = man.Distinct(Matricula.Columns.Fk_Aluno)

            ' The students are ordered by name here, and this sets the output order. The later
            ' per-student Select on man keeps that grouping.
            Dim lAlunos As IdentAlunoCollection = GalmelioDal.DALIDENT.DB.Select() _
                .From(IdentAluno.Schema) _
                .Where(IdentAluno.Columns.Pk_IdentAluno).In(lIdAlunos) _
                .OrderAsc(IdentAluno.Columns.Nome) _
                .ExecuteAsCollection(Of IdentAlunoCollection)

            For Each tAluno In lAlunos

                Dim tIdAluno As Integer = tAluno.Pk_IdentAluno

                Dim rows As DataRow() = man.Select(Matricula.Columns.Fk_Aluno & " = " & tIdAluno)

                For Each row In rows

                    Dim idAno As Integer = row.Item(Turma.Columns.Fk_Ano)
                    Dim ano As String = row.Item(Turma.Columns.Designacao)
                    Dim stringAno As String = ""

                    ' Only year ids 14, 15 and 16 get a label, as 10º, 11º and 12º. Any other id
                    ' leaves the Ano cell as an empty string.
                    Select Case idAno
                        Case 14
                            stringAno = "10º"
                        Case 15
                            stringAno = "11º"
                        Case 16
                            stringAno = "12º"
                    End Select

                    ' The age is computed against today's date, so the same data can report a
                    ' different age on a later day.
                    lPesquisa.Rows.Add(tAluno.NumeroProcesso, tAluno.Nome, u.CalculaIdade(tAluno.Nascimento, Now.Date), stringAno, ano)

                Next

            Next

            Return lPesquisa

        End Function


    End Class

End Namespace
