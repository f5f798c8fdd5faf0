' Resolves keys in the curriculum model (course, discipline, curriculum matrix, curricular offer,
' shift offer) by joining the OfertaCurricular, MatrizCurricular, Curso, OfertaTurno and
' ProfessorTurno tables with SubSonic queries, and reads and writes per-teacher workload records.
' The lookups group by the wanted key plus the filter columns, so rows repeated by the joins
' collapse; they then take the first row or return 0 when nothing matches.
' DaRegistoCargaHorariaDocente builds one DTO per shift a teacher holds in a school year. It calls
' VerificaDisciplinaTemTurno and runs a second query for each row. GravaRegistoCargaHorariaDocente
' writes those DTOs back, loading each record by the key the DTO carries.
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports DALIDENT = GalmelioDal.DALIDENT
Imports GalmelioMais.Core.Extensions.Data

Namespace Services
''' <summary>
''' Holds no fields, so each call is independent and a fresh instance can be used per call.
''' </summary>
Public Class CursoService
    Public Function DaIDCursoPelaTurma(ByVal IDTurma As Integer) As Integer
        ' The path is OfertaCurricular to MatrizCurricular to Curso, filtered on the class.
        ' Grouping by course key and class collapses the many offers of one class into one row per
        ' course.
        Dim dt As DataTable = DAL.DB.Select(New SubSonic.Aggregate(DAL.Curso.Pk_CursoColumn, "IDCurso", SubSonic.AggregateFunction.GroupBy), New SubSonic.Aggregate(DAL.OfertaCurricular.Fk_TurmaColumn, SubSonic.AggregateFunction.GroupBy)).From(DAL.OfertaCurricular.Schema).InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn).InnerJoin(DAL.Curso.Pk_CursoColumn, DAL.MatrizCurricular.Fk_CursoColumn).Where(DAL.OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma).ExecuteDataSet.Tables(0)
        ' Returns 0 both when the class has no offers and when the course key comes back null.
        If dt.Rows.Count = 0 OrElse dt.Rows(0)(0) Is DBNull.Value Then
            Return 0
        Else
            ' Only the first row is used and no ordering is set, so if a class's offers point to
            ' several courses, which one is returned depends on the database.
            Return dt.Rows(0)(0)
        End If
    End Function

    Public Function DaIDDisciplinaPelaOfertaCurricular(IDOferta As Integer) As Integer
        ' The filter is the offer's primary key and each offer joins one matrix row, so the result
        ' has at most one row.
        Dim dt As DataTable = DAL.DB.Select(New SubSonic.Aggregate(DAL.MatrizCurricular.Fk_DisciplinaColumn, "IDDisciplina", SubSonic.AggregateFunction.GroupBy), New SubSonic.Aggregate(DAL.OfertaCurricular.Pk_OfertaCurricularColumn, SubSonic.AggregateFunction.GroupBy)).From(DAL.OfertaCurricular.Schema).InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn) _
            .Where(DAL.OfertaCurricular.Columns.Pk_OfertaCurricular).IsEqualTo(IDOferta).ExecuteDataSet.Tables(0)
        ' Rows.Count is an Integer converted to Boolean: any nonzero count is True and 0 falls
        ' through to returning 0.
        If dt.Rows.Count Then
            Return dt.Rows(0).Item("IDDisciplina")
        Else
            Return 0
        End If
    End Function

    Public Function DaIDMatrizCurricularPelaOfertaCurricular(IDOferta As Integer) As Integer
        ' Same single-row shape as the discipline lookup above, but it returns the matrix key
        ' instead of its discipline.
        Dim dt As DataTable = DAL.DB.Select(New SubSonic.Aggregate(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, "IDMatriz", SubSonic.AggregateFunction.GroupBy), New SubSonic.Aggregate(DAL.OfertaCurricular.Pk_OfertaCurricularColumn, SubSonic.AggregateFunction.GroupBy)).From(DAL.OfertaCurricular.Schema).InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn) _
            .Where(DAL.OfertaCurricular.Columns.Pk_OfertaCurricular).IsEqualTo(IDOferta).ExecuteDataSet.Tables(0)
        If dt.Rows.Count Then
            Return dt.Rows(0).Item("IDMatriz")
        Else
            Return 0
        End If
    End Function

    Public Function DaIDOfertaCurricularPelaMatrizCurricular(ByVal IDMatriz As Integer, ByVal IDTurma As Integer) As Integer
        ' Matches offers by both matrix and class, so the same matrix used in another class is
        ' excluded. If several offers share the pair, the first row wins.
        Dim dt As DataTable = DAL.DB.Select(New SubSonic.Aggregate(DAL.OfertaCurricular.Pk_OfertaCurricularColumn, "IDOfertaCurricular", SubSonic.AggregateFunction.GroupBy), New SubSonic.Aggregate(DAL.OfertaCurricular.Fk_TurmaColumn, SubSonic.AggregateFunction.GroupBy)).From(DAL.OfertaCurricular.Schema).InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn).Where(DAL.MatrizCurricular.Columns.Pk_MatrizCurricular).IsEqualTo(IDMatriz).And(DAL.OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma).ExecuteDataSet.Tables(0)
        If dt.Rows.Count Then
            Return dt.Rows(0).Item("IDOfertaCurricular")
        Else
            Return 0
        End If
    End Function

    Public Function DaIDMatrizCurricularPelaTurmaDisciplina(ByVal IDTurma As Integer, ByVal IDDisciplina As Integer) As Integer
        ' Grouping by matrix, class and discipline gives one row per matrix. When a class has more
        ' than one matrix for the discipline, only the first is returned.
        Dim dt As DataTable = DAL.DB.Select(New SubSonic.Aggregate(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, "IDMatriz", SubSonic.AggregateFunction.GroupBy), New SubSonic.Aggregate(DAL.OfertaCurricular.Fk_TurmaColumn, SubSonic.AggregateFunction.GroupBy), New SubSonic.Aggregate(DAL.MatrizCurricular.Fk_DisciplinaColumn, SubSonic.AggregateFunction.GroupBy)).From(DAL.OfertaCurricular.Schema).InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn) _
                                 .Where(DAL.OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma).And(DAL.MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(IDDisciplina).ExecuteDataSet.Tables(0)
        If dt.Rows.Count Then
            Return dt.Rows(0).Item("IDMatriz")
        Else
            Return 0
        End If
    End Function

    Public Function VerificaDisciplinaTemTurno(ByVal IDOfertaTurno As Integer) As Boolean
        ' Loads the shift offer only to learn which curricular offer it belongs to.
        Dim ot As New DAL.OfertaTurno(IDOfertaTurno)
        ' Counts every shift offer of that curricular offer. For example, 2 gives True (the
        ' discipline is split into shifts) and 1 gives False.
        Return New DAL.OfertaTurnoCollection().Where(DAL.OfertaTurno.Columns.Fk_OfertaCurricular, ot.Fk_OfertaCurricular).Load.Count > 1
    End Function

    Public Function DaListaIDOfertaTurnoDisciplinaComTurnos(ByVal IDDisciplina As Integer, ByVal IDTurma As Integer, ByVal IDProfessor As Integer) As List(Of Int32)
        ' Starts from ProfessorTurno so only shifts actually assigned to this teacher count. It
        ' then climbs to the offer and matrix to filter by class and discipline, and Distinct over
        ' IDOfertaTurno yields the key list.
        Return DB.Select(New SubSonic.Aggregate(DAL.OfertaTurno.Pk_OfertaTurnoColumn, "IDOfertaTurno", SubSonic.AggregateFunction.GroupBy), New SubSonic.Aggregate(DAL.OfertaCurricular.Fk_TurmaColumn, SubSonic.AggregateFunction.GroupBy), New SubSonic.Aggregate(DAL.MatrizCurricular.Fk_DisciplinaColumn, SubSonic.AggregateFunction.GroupBy), New SubSonic.Aggregate(DAL.ProfessorTurno.Fk_ProfessorColumn, SubSonic.AggregateFunction.GroupBy)) _
                        .From(DAL.ProfessorTurno.Schema).InnerJoin(DAL.OfertaTurno.Pk_OfertaTurnoColumn, DAL.ProfessorTurno.Fk_OfertaTurnoColumn) _
                        .InnerJoin(DAL.OfertaCurricular.Pk_OfertaCurricularColumn, DAL.OfertaTurno.Fk_OfertaCurricularColumn) _
                        .InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn) _
                        .Where(DAL.OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma).And(DAL.MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(IDDisciplina).And(DAL.ProfessorTurno.Columns.Fk_Professor).IsEqualTo(IDProfessor).ExecuteDataSet.Tables(0).Distinct("IDOfertaTurno").ToList
    End Function

    Public Function DaListaProfessoresDoCurso(ByVal IDCurso As Integer, ByVal IDTurma As Integer, ByVal IDEscola As Integer) As Dictionary(Of Integer, String)
        Dim ct As New TurmaService
        Dim dict As New Dictionary(Of Integer, String)
        ' Collects the keys of teachers assigned to any shift of any offer in this class whose
        ' matrix belongs to the course.
        Dim listaIDProfessores As List(Of Integer) = DB.Select(New SubSonic.Aggregate(DAL.ProfessorTurno.Fk_ProfessorColumn, "IDProfessor", SubSonic.AggregateFunction.GroupBy)) _
                        .From(DAL.ProfessorTurno.Schema).InnerJoin(DAL.OfertaTurno.Pk_OfertaTurnoColumn, DAL.ProfessorTurno.Fk_OfertaTurnoColumn) _
                        .InnerJoin(DAL.OfertaCurricular.Pk_OfertaCurricularColumn, DAL.OfertaTurno.Fk_OfertaCurricularColumn) _
                        .InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn) _
                        .Where(DAL.OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma).And(DAL.MatrizCurricular.Columns.Fk_Curso).IsEqualTo(IDCurso).ExecuteDataSet.Tables(0).Distinct("IDProfessor").ToList
        ' Teacher names come from the DALIDENT data layer, loaded in one query with an In
        ' comparison over the collected keys.
        For Each prof As DALIDENT.Professor In New DALIDENT.ProfessorCollection().Where(DALIDENT.Professor.Columns.Pk_Professor, SubSonic.Comparison.In, listaIDProfessores).Load.GetList
            ' Assignment through the indexer overwrites instead of adding, so a repeated key
            ' cannot raise a duplicate-key error.
            dict(prof.Pk_Professor) = prof.Nome
        Next
        Return dict
    End Function

    Public Function DaRegistoCargaHorariaDocente(ByVal IDProfessor As Integer, ByVal AnoLectivo As Integer) As List(Of DALDTOs.DTOCargaHorariaDocentes)
        ' Rows are appended in query order, so the result keeps the sort by year, class name and
        ' course name.
        Dim Lista As New List(Of DALDTOs.DTOCargaHorariaDocentes)
        'Obtem a Oferta do Docente 
        Dim dt As DataTable = DB.Select(New SubSonic.Aggregate(DAL.Turma.Pk_TurmaColumn, "IDTurma", SubSonic.AggregateFunction.GroupBy), New SubSonic.Aggregate(DAL.Turma.DesignacaoColumn, "Turma", SubSonic.AggregateFunction.GroupBy),
                                        New SubSonic.Aggregate(DAL.Turma.Fk_AnoColumn, "IDAno", SubSonic.AggregateFunction.GroupBy),
                                        New SubSonic.Aggregate(DAL.OfertaTurno.Pk_OfertaTurnoColumn, "IDOfertaTurno", SubSonic.AggregateFunction.GroupBy),
                                        New SubSonic.Aggregate(DAL.OfertaTurno.NumeroColumn, "NumeroOfertaTurno", SubSonic.AggregateFunction.GroupBy),
                                        New SubSonic.Aggregate(DAL.Disciplina.Pk_DisciplinaColumn, "IDDisciplina", SubSonic.AggregateFunction.GroupBy),
                                        New SubSonic.Aggregate(DAL.Disciplina.NomeExtensoColumn, "Disciplina", SubSonic.AggregateFunction.GroupBy),
                                        New SubSonic.Aggregate(DAL.Curso.NomeColumn, "Curso", SubSonic.AggregateFunction.GroupBy),
                                        New SubSonic.Aggregate(DAL.MatrizCurricular.Fk_ComponenteFormacaoColumn, "IDComponenteFormacao", SubSonic.AggregateFunction.GroupBy),
                                        New SubSonic.Aggregate(DAL.MatrizCurricular.Fk_GrupoOpcaoDisciplinarColumn, "IDGrupoOpcaoDisciplinar", SubSonic.AggregateFunction.GroupBy),
                                        New SubSonic.Aggregate(DAL.ProfessorTurno.Fk_ProfessorColumn, SubSonic.AggregateFunction.GroupBy),
                                        New SubSonic.Aggregate(DAL.Turma.AnoLectivoColumn, SubSonic.AggregateFunction.GroupBy)) _
                                    .From(DAL.ProfessorTurno.Schema).InnerJoin(DAL.OfertaTurno.Pk_OfertaTurnoColumn, DAL.ProfessorTurno.Fk_OfertaTurnoColumn) _
                                    .InnerJoin(DAL.OfertaCurricular.Pk_OfertaCurricularColumn, DAL.OfertaTurno.Fk_OfertaCurricularColumn) _
                                    .InnerJoin(DAL.Turma.Pk_TurmaColumn, DAL.OfertaCurricular.Fk_TurmaColumn) _
                                    .InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn) _
                                    .InnerJoin(DAL.Curso.Pk_CursoColumn, DAL.MatrizCurricular.Fk_CursoColumn) _
                                    .InnerJoin(DAL.Disciplina.Pk_DisciplinaColumn, DAL.MatrizCurricular.Fk_DisciplinaColumn) _
                                    .Where(DAL.ProfessorTurno.Columns.Fk_Professor).IsEqualTo(IDProfessor).And(DAL.Turma.Columns.AnoLectivo).IsEqualTo(AnoLectivo) _
                                    .OrderAsc(DAL.Turma.Columns.Fk_Ano, DAL.Turma.Columns.Designacao, DAL.Curso.Columns.Nome).ExecuteDataSet.Tables(0)
        ' Each row is one shift offer of the teacher in a class of the given school year.
        For Each dr As DataRow In dt.Rows
            ' These values are reset on every row. A row with no stored workload therefore gets
            ' key 0 and load 0 instead of the previous row's values.
            Dim strAno As String = ""
            Dim strTurma As String = ""
            Dim strCurso As String = ""
            Dim strDisciplina As String = ""
            Dim IDTurma As Integer = 0
            Dim IDDisciplina As Integer = 0
            Dim IDOfertaTurno As Integer = 0
            Dim IDProfessorCargaHoraria As Integer = 0
            Dim CargaHoraria As Double = 0
            Dim IDAno As Integer = dr.Item("IDAno")
            ' Only year keys 14, 15 and 16 get a label; any other year leaves strAno empty.
            Select Case IDAno
                Case 14
                    strAno = "1(10) "
                Case 15
                    strAno = "2(11) "
                Case 16
                    strAno = "3(12) "
            End Select
            strTurma = dr.Item("Turma")
            IDTurma = dr.Item("IDTurma")
            Dim Capic As String = ""
            If dr.Item("IDComponenteFormacao") IsNot DBNull.Value Then
                ' And does not short-circuit, so both sides are evaluated. The suffix is added
                ' only when the component key is 14 and an option group is set.
                If CInt(dr.Item("IDComponenteFormacao")) = 14 And dr.Item("IDGrupoOpcaoDisciplinar") IsNot DBNull.Value Then
                    Capic = " - F. Científica"
                End If
            End If
            ' Runs one extra query per row. When the offer has more than one shift, the shift
            ' number is appended, e.g. "Disciplina (T2)"; otherwise the plain name is used.
            If VerificaDisciplinaTemTurno(dr.Item("IDOfertaTurno")) Then
                strDisciplina = CStr(dr.Item("Disciplina")) & " (T" & CStr(dr.Item("NumeroOfertaTurno")) & ")" & Capic
            Else
                strDisciplina = CStr(dr.Item("Disciplina")) & Capic
            End If
            IDDisciplina = dr.Item("IDDisciplina")
            IDOfertaTurno = dr.Item("IDOfertaTurno")
            strCurso = dr.Item("Curso")

            ' Looks up stored workload for this exact teacher, discipline, class and shift
            ' combination.
            Dim dtCarga As DataTable = DB.Select().From(DAL.ProfessorCargaHorarium.Schema).Where(DAL.ProfessorCargaHorarium.Columns.Fk_Professor).IsEqualTo(IDProfessor) _
                .And(DAL.ProfessorCargaHorarium.Columns.Fk_Disciplina).IsEqualTo(IDDisciplina) _
                .And(DAL.ProfessorCargaHorarium.Columns.Fk_Turma).IsEqualTo(IDTurma) _
                .And(DAL.ProfessorCargaHorarium.Columns.Fk_OfertaTurno).IsEqualTo(IDOfertaTurno) _
                .ExecuteDataSet.Tables(0)
            dtCarga.UnNullify
            ' With several matching rows the last one read wins; with none, the defaults set above
            ' stay.
            For Each dr1 As DataRow In dtCarga.Rows
                IDProfessorCargaHoraria = dr1.Item("PK_ProfessorCargaHoraria")
                CargaHoraria = dr1.Item("CargaHoraria")
            Next
            ' The argument order must match the DTO constructor: record key first, then class,
            ' discipline, shift and teacher keys, labels, and load last.
            Lista.Add(New DALDTOs.DTOCargaHorariaDocentes(IDProfessorCargaHoraria, IDTurma, IDDisciplina, IDOfertaTurno, IDProfessor, strAno, strTurma, strCurso, strDisciplina, CargaHoraria))
        Next
        Return Lista
    End Function

    Public Sub GravaRegistoCargaHorariaDocente(ByVal Lista As List(Of DALDTOs.DTOCargaHorariaDocentes))
        For Each ct In Lista
            ' The record is loaded by the key carried in the DTO, which is 0 for rows that had no
            ' stored workload. The fields below then overwrite whatever was loaded.
            Dim cd As New DAL.ProfessorCargaHorarium(ct.PK_CargaHorariaProfessor)
            cd.Fk_Professor = ct.FK_Professor
            cd.Fk_Turma = ct.FK_Turma
            cd.Fk_Disciplina = ct.FK_Disciplina
            cd.Fk_OfertaTurno = ct.FK_OfertaTurno
            cd.CargaHoraria = ct.Carga_Horaria
            ' Each DTO is saved on its own; nothing here groups the saves, so an exception midway
            ' leaves earlier entries already written.
            cd.Save
        Next
    End Sub

    Public Function DaListaDisciplinas() As List(Of DAL.Disciplina)
        ' Takes disciplines from matrices of courses whose CursoOficial equals 0. Distinct on the
        ' discipline column turns the joined rows into a key list.
        Dim Li As List(Of Integer) = DB.Select.From(DAL.MatrizCurricular.Schema).InnerJoin(DAL.Curso.Pk_CursoColumn, DAL.MatrizCurricular.Fk_CursoColumn).Where(DAL.Curso.Columns.CursoOficial).IsEqualTo(0).ExecuteDataSet.Tables(0).Distinct(DAL.MatrizCurricular.Columns.Fk_Disciplina)
        ' Loads the full discipline records whose key is in that list.
        Return DB.Select().From(DAL.Disciplina.Schema).Where(DAL.Disciplina.Columns.Pk_Disciplina).In(Li).ExecuteAsCollection(Of DAL.DisciplinaCollection)().GetList
    End Function

End Class
End Namespace
