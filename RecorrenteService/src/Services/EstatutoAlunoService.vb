' Reads, saves and deletes a student's corrective-measure records and recovery-test records, both
' tied to an enrollment and a curriculum-matrix entry. The two list methods run the same query
' shape: fetch every row for the enrollment, joined through the matrix to its discipline and
' ordered by date, then keep either all rows or only those for one matrix entry. The save methods
' copy each DTO onto a SubSonic record built from the DTO's key and save it. The two total methods
' add up recovered unjustified or justified absences across both tables for one matrix entry, over
' one enrollment or over the enrollments returned by MatriculaService.
Imports GalmelioMais.Core
Imports TelsaTraDAL.DAL
Imports RecorrenteService.DALDTOs
Imports System.Data.SqlClient
Imports SubSonic

Namespace Services
''' <summary>
''' Holds no fields, so each call works only from its arguments and the database.
''' </summary>
Public Class EstatutoAlunoService

#Region "Medidas Correctivas"

    ''' <summary>
    ''' Lists the corrective measures for an enrollment, with the discipline's key and full name
    ''' taken from the joins; IDMatriz 0 means every matrix entry, any other value keeps only that
    ''' entry.
    ''' </summary>
    Public Function DaListaEstatutoAlunoMedidasCorrectDisciplina(ByVal IDMatricula As Integer, ByVal IDMatriz As Integer) As List(Of DTOEstatoAlunoMedidasCorr)
        Dim Lista As New List(Of DTOEstatoAlunoMedidasCorr)
        ' Both joins are inner, so a measure whose matrix entry or discipline row is missing is
        ' left out. Fk_Matricula is not selected, which is why the DTO later receives IDMatricula
        ' directly.
        Dim ListaDataTable As DataTable = DB.Select(EstatutoAlunoMedidasCorrectiva.Columns.Pk_EstatutoAlunoMedidasCorrectivas, EstatutoAlunoMedidasCorrectiva.Columns.Data,
                                            EstatutoAlunoMedidasCorrectiva.Columns.Modalidade, EstatutoAlunoMedidasCorrectiva.Columns.Avaliacao, EstatutoAlunoMedidasCorrectiva.Columns.FaltasJustificadasRecupera,
                                            EstatutoAlunoMedidasCorrectiva.Columns.FaltasInJustificadasRecupera, EstatutoAlunoMedidasCorrectiva.Columns.Fk_MatrizCurricular, Disciplina.Columns.NomeExtenso, Disciplina.Columns.Pk_Disciplina) _
                                    .From(EstatutoAlunoMedidasCorrectiva.Schema) _
                                    .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, EstatutoAlunoMedidasCorrectiva.Fk_MatrizCurricularColumn) _
                                    .InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn) _
                                    .Where(EstatutoAlunoMedidasCorrectiva.Columns.Fk_Matricula).IsEqualTo(IDMatricula) _
                                     .OrderAsc(EstatutoAlunoMedidasCorrectiva.Columns.Data) _
                                    .ExecuteDataSet().Tables(0)

        ' Zero acts as "no filter" and is checked before any row filtering.
        If IDMatriz = 0 Then
            For Each Registo As DataRow In ListaDataTable.Rows
                ' Each row becomes one DTO. The argument order must match the DTO constructor:
                ' key, enrollment, date, matrix, discipline key, discipline name, modality,
                ' evaluation, justified, then unjustified recovered absences.
                Lista.Add(New DTOEstatoAlunoMedidasCorr(Registo(EstatutoAlunoMedidasCorrectiva.Columns.Pk_EstatutoAlunoMedidasCorrectivas), IDMatricula, Registo(EstatutoAlunoMedidasCorrectiva.Columns.Data), Registo(EstatutoAlunoMedidasCorrectiva.Columns.Fk_MatrizCurricular), Registo(Disciplina.Columns.Pk_Disciplina), Registo(Disciplina.Columns.NomeExtenso),
                                            Registo(EstatutoAlunoMedidasCorrectiva.Columns.Modalidade), Registo(EstatutoAlunoMedidasCorrectiva.Columns.Avaliacao), Registo(EstatutoAlunoMedidasCorrectiva.Columns.FaltasJustificadasRecupera), Registo(EstatutoAlunoMedidasCorrectiva.Columns.FaltasInJustificadasRecupera)))
            Next
        Else
            ' Filters in memory with a DataTable expression rather than a second query. For
            ' example, IDMatriz 42 builds the expression "<matrix column> = 42", and only rows
            ' whose matrix value equals 42 are kept.
            For Each Registo As DataRow In ListaDataTable.Select(EstatutoAlunoMedidasCorrectiva.Columns.Fk_MatrizCurricular & " = " & IDMatriz & "")
                Lista.Add(New DTOEstatoAlunoMedidasCorr(Registo(EstatutoAlunoMedidasCorrectiva.Columns.Pk_EstatutoAlunoMedidasCorrectivas), IDMatricula, Registo(EstatutoAlunoMedidasCorrectiva.Columns.Data), Registo(EstatutoAlunoMedidasCorrectiva.Columns.Fk_MatrizCurricular), Registo(Disciplina.Columns.Pk_Disciplina), Registo(Disciplina.Columns.NomeExtenso),
                                            Registo(EstatutoAlunoMedidasCorrectiva.Columns.Modalidade), Registo(EstatutoAlunoMedidasCorrectiva.Columns.Avaliacao), Registo(EstatutoAlunoMedidasCorrectiva.Columns.FaltasJustificadasRecupera), Registo(EstatutoAlunoMedidasCorrectiva.Columns.FaltasInJustificadasRecupera)))
            Next
        End If

        ' Returns an empty list when the enrollment has no measures or none match the matrix
        ' entry.
        Return Lista
    End Function

    ''' <summary>
    ''' Saves every DTO in the list, one database write per item; an empty list writes nothing.
    ''' </summary>
    Public Sub GravaEstatutoAlunoMedidasCorrectivas(ByVal Lista As List(Of DTOEstatoAlunoMedidasCorr))
        For Each Registo As DTOEstatoAlunoMedidasCorr In Lista
            ' The record is constructed from the DTO's key, so its fields are set on the object
            ' tied to that key before Save writes it.
            Dim NovoEstatutoAlunoMedidasCorrectiva As New EstatutoAlunoMedidasCorrectiva(Registo.PK_EstatutoAlunoMedidasCorrectivas)
            NovoEstatutoAlunoMedidasCorrectiva.Fk_Matricula = Registo.FK_Matricula
            NovoEstatutoAlunoMedidasCorrectiva.Fk_MatrizCurricular = Registo.FK_MatrizCurricular
            ' The DTO date goes through UtilService.CDateMinha before it is stored in the Data
            ' column.
            NovoEstatutoAlunoMedidasCorrectiva.Data = UtilService.CDateMinha(Registo.Data_Medida)
            NovoEstatutoAlunoMedidasCorrectiva.Modalidade = Registo.Descricao_Modalidade
            NovoEstatutoAlunoMedidasCorrectiva.Avaliacao = Registo.Descricao_Avaliacao
            NovoEstatutoAlunoMedidasCorrectiva.FaltasJustificadasRecupera = Registo.RecupFaltas_Justificadas
            NovoEstatutoAlunoMedidasCorrectiva.FaltasInJustificadasRecupera = Registo.RecupFaltas_Injust
            ' Each item is saved separately, so an exception partway through stops the loop and
            ' leaves the earlier items already written.
            NovoEstatutoAlunoMedidasCorrectiva.Save()
        Next
    End Sub

    ''' <summary>
    ''' Deletes a single corrective measure by its key.
    ''' </summary>
    Public Sub ApagaEstatutoAlunoMedidasCorrectivas(ByVal IDEstatutoMedida As Integer)
        EstatutoAlunoMedidasCorrectiva.Delete(IDEstatutoMedida)
    End Sub

#End Region

#Region "Provas de Recuperação"

    ''' <summary>
    ''' Same contract as the corrective-measure list, applied to recovery tests: IDMatriz 0 returns
    ''' all of the enrollment's tests, ordered by date; otherwise only that matrix entry's tests are
    ''' returned.
    ''' </summary>
    Public Function DaListaEstatutoAlunoProvasRecupDisciplina(ByVal IDMatricula As Integer, ByVal IDMatriz As Integer) As List(Of DTOEstatutoAlunoProvaRecup)
        Dim Lista As New List(Of DTOEstatutoAlunoProvaRecup)
        ' Uses the same inner joins through MatrizCurricular to Disciplina, so tests without a
        ' matching matrix entry or discipline are dropped.
        Dim ListaDataTable As DataTable = DB.Select(EstatutoAlunoProvasRecuperacao.Columns.Pk_EstatutoAlunoProvasRecuperacao, EstatutoAlunoProvasRecuperacao.Columns.Data,
                                            EstatutoAlunoProvasRecuperacao.Columns.Modalidade, EstatutoAlunoProvasRecuperacao.Columns.Avaliacao, EstatutoAlunoProvasRecuperacao.Columns.FaltasJustificadasRecupera,
                                            EstatutoAlunoProvasRecuperacao.Columns.FaltasInJustificadasRecupera, EstatutoAlunoProvasRecuperacao.Columns.Fk_MatrizCurricular, Disciplina.Columns.NomeExtenso, Disciplina.Columns.Pk_Disciplina) _
                                    .From(EstatutoAlunoProvasRecuperacao.Schema) _
                                    .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, EstatutoAlunoProvasRecuperacao.Fk_MatrizCurricularColumn) _
                                    .InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn) _
                                    .Where(EstatutoAlunoProvasRecuperacao.Columns.Fk_Matricula).IsEqualTo(IDMatricula) _
                                               .OrderAsc(EstatutoAlunoProvasRecuperacao.Columns.Data) _
                                       .ExecuteDataSet().Tables(0)

        ' Zero skips the in-memory filter and takes every row.
        If IDMatriz = 0 Then
            For Each Registo As DataRow In ListaDataTable.Rows
                ' DTO arguments follow the same positional order as in the corrective-measure
                ' list, with IDMatricula supplied from the parameter.
                Lista.Add(New DTOEstatutoAlunoProvaRecup(Registo(EstatutoAlunoProvasRecuperacao.Columns.Pk_EstatutoAlunoProvasRecuperacao), IDMatricula, Registo(EstatutoAlunoProvasRecuperacao.Columns.Data), Registo(EstatutoAlunoProvasRecuperacao.Columns.Fk_MatrizCurricular), Registo(Disciplina.Columns.Pk_Disciplina), Registo(Disciplina.Columns.NomeExtenso),
                                            Registo(EstatutoAlunoProvasRecuperacao.Columns.Modalidade), Registo(EstatutoAlunoProvasRecuperacao.Columns.Avaliacao), Registo(EstatutoAlunoProvasRecuperacao.Columns.FaltasJustificadasRecupera), Registo(EstatutoAlunoProvasRecuperacao.Columns.FaltasInJustificadasRecupera)))
            Next
        Else
            ' The filter expression is "<matrix column> = IDMatriz", evaluated by DataTable.Select
            ' over the rows already fetched.
            For Each Registo As DataRow In ListaDataTable.Select(EstatutoAlunoProvasRecuperacao.Columns.Fk_MatrizCurricular & " = " & IDMatriz)
                Lista.Add(New DTOEstatutoAlunoProvaRecup(Registo(EstatutoAlunoProvasRecuperacao.Columns.Pk_EstatutoAlunoProvasRecuperacao), IDMatricula, Registo(EstatutoAlunoProvasRecuperacao.Columns.Data), Registo(EstatutoAlunoProvasRecuperacao.Columns.Fk_MatrizCurricular), Registo(Disciplina.Columns.Pk_Disciplina), Registo(Disciplina.Columns.NomeExtenso),
                                            Registo(EstatutoAlunoProvasRecuperacao.Columns.Modalidade), Registo(EstatutoAlunoProvasRecuperacao.Columns.Avaliacao), Registo(EstatutoAlunoProvasRecuperacao.Columns.FaltasJustificadasRecupera), Registo(EstatutoAlunoProvasRecuperacao.Columns.FaltasInJustificadasRecupera)))
            Next
        End If

        ' Returns an empty list when nothing matches.
        Return Lista
    End Function

    ''' <summary>
    ''' Writes each recovery-test DTO through its own record and Save call, in list order.
    ''' </summary>
    Public Sub GravaEstatutoAlunoProvasRecuperacao(ByVal Lista As List(Of DTOEstatutoAlunoProvaRecup))
        For Each Registo As DTOEstatutoAlunoProvaRecup In Lista
            ' The record is built from PK_EstatutoAlunoProvaRecuperacao, the test DTO's key
            ' property.
            Dim NovoEstatutoAlunoProva As New EstatutoAlunoProvasRecuperacao(Registo.PK_EstatutoAlunoProvaRecuperacao)
            NovoEstatutoAlunoProva.Fk_Matricula = Registo.FK_Matricula
            NovoEstatutoAlunoProva.Fk_MatrizCurricular = Registo.FK_MatrizCurricular
            NovoEstatutoAlunoProva.Data = UtilService.CDateMinha(Registo.Data_Medida)
            NovoEstatutoAlunoProva.Modalidade = Registo.Descricao_Modalidade
            NovoEstatutoAlunoProva.Avaliacao = Registo.Descricao_Avaliacao
            ' This DTO exposes the recovered absences as Faltas_Justificadas and
            ' Faltas_Injustificadas, unlike the RecupFaltas_ names used by the corrective-measure
            ' DTO.
            NovoEstatutoAlunoProva.FaltasJustificadasRecupera = Registo.Faltas_Justificadas
            NovoEstatutoAlunoProva.FaltasInJustificadasRecupera = Registo.Faltas_Injustificadas
            ' As with the measures, a failure here leaves earlier items in the list already saved.
            NovoEstatutoAlunoProva.Save()
        Next
    End Sub


    ''' <summary>
    ''' Deletes a single recovery test by its key.
    ''' </summary>
    Public Sub ApagaEstatutoAlunoProvasRecuperacao(ByVal IDEstatutoProva As Integer)
        EstatutoAlunoProvasRecuperacao.Delete(IDEstatutoProva)
    End Sub

#End Region

    ''' <summary>
    ''' Totals the recovered unjustified absences for one matrix entry, summed over corrective
    ''' measures and recovery tests. When SoFaltasDoAnoLectivo is True, only IDMatricula is counted,
    ''' and IDTurma and IDAluno go unused.
    ''' </summary>
    Public Function DaTotalFaltasRecuperaInjustificadas(ByVal IDMatricula As Integer, ByVal IDMatriz As Integer, ByVal IDTurma As Integer, ByVal IDAluno As Integer, ByVal SoFaltasDoAnoLectivo As Boolean) As Integer
        Dim TotalFaltas As Integer = 0
        Dim TotalFaltasProva As Integer = 0
        Dim ListaMatriculas As List(Of Integer) = New List(Of Integer)
        Dim ServiceMatriculas As New MatriculaService
        ' Starts with the single enrollment; the next branch replaces this list rather than adding
        ' to it.
        ListaMatriculas.Add(IDMatricula)
        If SoFaltasDoAnoLectivo = False Then
            ' When the total is not limited to the school year, the list becomes whatever
            ' DaListaIDsMatriculasCursoAluno returns for the student and class.
            ListaMatriculas = ServiceMatriculas.DaListaIDsMatriculasCursoAluno(IDAluno, IDTurma)
        End If

        ' Both queries filter on the same enrollment list and the same matrix entry, so the two
        ' sums cover the same scope.
        Dim ListaDataTable As DataTable = DB.Select(EstatutoAlunoMedidasCorrectiva.Columns.FaltasInJustificadasRecupera) _
                                    .From(EstatutoAlunoMedidasCorrectiva.Schema) _
                                     .Where(EstatutoAlunoMedidasCorrectiva.Columns.Fk_Matricula).In(ListaMatriculas) _
                                .And(EstatutoAlunoMedidasCorrectiva.Columns.Fk_MatrizCurricular).IsEqualTo(IDMatriz) _
                                       .ExecuteDataSet().Tables(0)
        For Each Registo As DataRow In ListaDataTable.Rows
            ' Null values are skipped, so they count as zero. For example, measure values 2, null
            ' and 3 give TotalFaltas 5.
            If Registo(EstatutoAlunoMedidasCorrectiva.Columns.FaltasInJustificadasRecupera) IsNot DBNull.Value Then
                TotalFaltas = TotalFaltas + CInt(Registo(EstatutoAlunoMedidasCorrectiva.Columns.FaltasInJustificadasRecupera))
            End If

        Next

        ' Reuses the table variable for the recovery-test query; the first table has already been
        ' summed.
        ListaDataTable = DB.Select(EstatutoAlunoProvasRecuperacao.Columns.FaltasInJustificadasRecupera) _
                                  .From(EstatutoAlunoProvasRecuperacao.Schema) _
                                     .Where(EstatutoAlunoProvasRecuperacao.Columns.Fk_Matricula).In(ListaMatriculas) _
                                .And(EstatutoAlunoProvasRecuperacao.Columns.Fk_MatrizCurricular).IsEqualTo(IDMatriz) _
                                       .ExecuteDataSet().Tables(0)

        For Each Registo As DataRow In ListaDataTable.Rows
            ' Nulls are skipped here too. Continuing the example, tests with 1 and null give
            ' TotalFaltasProva 1.
            If Registo(EstatutoAlunoProvasRecuperacao.Columns.FaltasInJustificadasRecupera) IsNot DBNull.Value Then
                TotalFaltasProva = TotalFaltasProva + CInt(Registo(EstatutoAlunoProvasRecuperacao.Columns.FaltasInJustificadasRecupera))
            End If
        Next
        ' The example returns 5 + 1 = 6. When neither table has rows, the result is 0.
        Return TotalFaltas + TotalFaltasProva
    End Function

    ''' <summary>
    ''' Mirrors DaTotalFaltasRecuperaInjustificadas, but sums the justified recovered-absence column
    ''' of both tables under the same enrollment and matrix scope.
    ''' </summary>
    Public Function DaTotalFaltasRecuperaJustificadas(ByVal IDMatricula As Integer, ByVal IDMatriz As Integer, ByVal IDTurma As Integer, ByVal IDAluno As Integer, ByVal SoFaltasDoAnoLectivo As Boolean) As Integer
        Dim TotalFaltas As Integer = 0
        Dim TotalFaltasProva As Integer = 0
        Dim ListaMatriculas As List(Of Integer) = New List(Of Integer)
        Dim ServiceMatriculas As New MatriculaService
        ListaMatriculas.Add(IDMatricula)
        ' The same rule applies: False swaps the single enrollment for the list returned by
        ' MatriculaService for the student and class.
        If SoFaltasDoAnoLectivo = False Then
            ListaMatriculas = ServiceMatriculas.DaListaIDsMatriculasCursoAluno(IDAluno, IDTurma)
        End If

        ' Selects only the justified column, filtered by the enrollment list and the matrix entry.
        Dim ListaDataTable As DataTable = DB.Select(EstatutoAlunoMedidasCorrectiva.Columns.FaltasJustificadasRecupera) _
                                    .From(EstatutoAlunoMedidasCorrectiva.Schema) _
                                     .Where(EstatutoAlunoMedidasCorrectiva.Columns.Fk_Matricula).In(ListaMatriculas) _
                                .And(EstatutoAlunoMedidasCorrectiva.Columns.Fk_MatrizCurricular).IsEqualTo(IDMatriz) _
                                       .ExecuteDataSet().Tables(0)
        For Each Registo As DataRow In ListaDataTable.Rows
            ' Null justified values add nothing to the total.
            If Registo(EstatutoAlunoMedidasCorrectiva.Columns.FaltasJustificadasRecupera) IsNot DBNull.Value Then
                TotalFaltas = TotalFaltas + CInt(Registo(EstatutoAlunoMedidasCorrectiva.Columns.FaltasJustificadasRecupera))
            End If

        Next

        ' The recovery-test table is filtered by the same enrollment list and matrix entry as the
        ' measure query above.
        ListaDataTable = DB.Select(EstatutoAlunoProvasRecuperacao.Columns.FaltasJustificadasRecupera) _
                                  .From(EstatutoAlunoProvasRecuperacao.Schema) _
                                     .Where(EstatutoAlunoProvasRecuperacao.Columns.Fk_Matricula).In(ListaMatriculas) _
                                .And(EstatutoAlunoProvasRecuperacao.Columns.Fk_MatrizCurricular).IsEqualTo(IDMatriz) _
                                       .ExecuteDataSet().Tables(0)

        For Each Registo As DataRow In ListaDataTable.Rows
            If Registo(EstatutoAlunoProvasRecuperacao.Columns.FaltasJustificadasRecupera) IsNot DBNull.Value Then
                ' Adds each non-null justified value from the recovery tests.
                TotalFaltasProva = TotalFaltasProva + CInt(Registo(EstatutoAlunoProvasRecuperacao.Columns.FaltasJustificadasRecupera))
            End If
        Next
        ' Returns the combined justified total from both tables, or 0 when no rows match.
        Return TotalFaltas + TotalFaltasProva
    End Function

End Class
End Namespace
