' Repoints curricular offers of official courses to the curriculum rows of non-official courses
' that share the same internal code, creating such a course when none exists yet. TransitaCursos
' loads the turma, offer and matrix rows of official courses once, then for each distinct code
' finds or creates the target course and reads its matrix through DaDTMatriz. Each matrix row
' whose discipline and option group match offers in that data gets those offers updated with one
' raw SQL statement.
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports GalmelioMais.Core.Extensions.Data

Namespace Services
Public Class TransferenciaDeCursosServiceNew

    Sub TransitaCursos()
        Dim cs As New CursoServiceNew
        Dim us As New UtilService
        Dim dt As DataTable = DB.Select(Turma.Columns.Pk_Turma,
                                        OfertaCurricular.Columns.Pk_OfertaCurricular,
                                        MatrizCurricular.Columns.Fk_Disciplina,
                                        MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar,
                                        Curso.Columns.CodigoInterno) _
        .From(Turma.Schema) _
        .InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn) _
        .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
        .InnerJoin(Curso.Pk_CursoColumn, MatrizCurricular.Fk_CursoColumn) _
        .Where(Curso.Columns.CursoOficial).IsNotEqualTo(0) _
        .ExecuteDataSet.Tables(0)
        dt.UnNullify
        ' Only non-official courses are candidates, matched to dt's codes by CodigoInterno.
        Dim lCursos As List(Of Curso) = New CursoCollection().Where(Curso.Columns.CursoOficial, 0).Load.GetList
        Dim lCodCursos As List(Of String) = dt.Distinct(Of String)(Curso.Columns.CodigoInterno)
        For Each cod As String In lCodCursos
            Dim c As Curso = lCursos.Find(Function(x) x.CodigoInterno = cod)
            If c Is Nothing Then
                ' A code with no non-official course gets a new one, added to the list so later
                ' lookups see it.
                c = cs.CriaCurso(cod)
                lCursos.Add(c)
            End If
            Dim dtMat As DataTable = DaDTMatriz(c.Pk_Curso)
            For Each dr As DataRow In dtMat.Rows
                Dim pkMatriz As Integer = CInt(dr(MatrizCurricular.Columns.Pk_MatrizCurricular))
                Dim fkDisciplina As Integer = CInt(dr(MatrizCurricular.Columns.Fk_Disciplina))
                ' A null group becomes 0 so the filter can be built; only offers whose group is
                ' also 0 then match.
                Dim fkGrupo As Integer = us.TryGetValue(Of Integer)(dr(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar), 0)
                ' Filters the in-memory table, no database round trip; e.g. discipline 4, group 0
                ' and the current code select the official offers for that subject.
                Dim rows As DataRow() = dt.Select($"{MatrizCurricular.Columns.Fk_Disciplina} = {fkDisciplina} AND {MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar} = {fkGrupo} AND {Curso.Columns.CodigoInterno} = '{cod}'")
                If rows.Length <> 0 Then
                    Dim lOc As List(Of Integer) = rows.Distinct(OfertaCurricular.Columns.Pk_OfertaCurricular)
                    ' All distinct offers found are moved to this matrix row in a single UPDATE;
                    ' matrix rows with no match issue nothing.
                    Dim update As String = $"UPDATE {Tables.OfertaCurricular} SET {OfertaCurricular.Columns.Fk_MatrizCurricular} = {pkMatriz} WHERE {OfertaCurricular.Columns.Pk_OfertaCurricular} IN {UtilService.BuildIN(lOc, "")}"
                    UtilService.ExecuteSQL(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, update)
                End If
            Next

        Next
    End Sub

    ''' <summary>
    ''' Returns every matrix row of the course with the columns used to match and repoint offers.
    ''' </summary>
    Private Function DaDTMatriz(pkCurso As Integer) As DataTable
        Return DB.Select(MatrizCurricular.Columns.Pk_MatrizCurricular,
                         MatrizCurricular.Columns.Fk_Disciplina,
                         MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar) _
       .From(MatrizCurricular.Schema) _
       .Where(MatrizCurricular.Columns.Fk_Curso).IsEqualTo(pkCurso).ExecuteDataSet.Tables(0)
    End Function

End Class
End Namespace
