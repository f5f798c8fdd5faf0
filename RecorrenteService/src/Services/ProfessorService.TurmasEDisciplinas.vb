' Lists the classes and subjects linked to a professor by querying ProfessorTurno through
' OfertaTurno and OfertaCurricular, then joining to Turma/NomeAnoEscolar for classes or
' MatrizCurricular/Disciplina for subjects. Every selected column is grouped, so the grouping acts
' as a DISTINCT. Class lists prefix each class name with a label built from the "Ano" value.
' Subject lists add the shift number and a component tag to the name, and build a
' "IDDisciplina#IDOfertaTurno" key. Variants narrow by academic year, by Activo.Sim, or by
' director role, and edited rows are accepted before the DataSet is returned.
Imports RecorrenteService.DTOs
Imports RecorrenteService.DALDTOs
Imports TelsaTraDAL.DAL
Imports System.Data.SqlClient
Imports SubSonic
Imports System.Data
Imports GalmelioMais.Core
Imports System.Web.Script.Serialization
Imports RecorrenteService.JsonObjects
Imports System.Transactions
Imports System.Dynamic
Imports System.ServiceModel.Web
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports System.Security.Cryptography.Pkcs
Imports ServiceStack.Text
Imports System.Web
Imports System.IdentityModel.Tokens
Imports System.Web.UI.WebControls
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core.Enumeracoes
Imports RecorrenteService.ModuloAvaliacao

Namespace Services
Partial Public Class ProfessorService

    ''' <summary>
    ''' Returns classes across every academic year as DTOs, ordered by AnoLectivo ascending. An
    ''' empty query result gives an empty list, not Nothing.
    ''' </summary>
    Public Function DaListaTurmasProfessor(ByVal IDProfessor As Integer) As List(Of DTOTurmas) Implements IProfessorService.DaListaTurmasProfessor
        Dim oList As New List(Of DTOTurmas)
        Dim ds As New DataSet

        ' Grouping on all five columns collapses the many ProfessorTurno rows a professor can have
        ' in one class (several subjects or shifts) into one row per class and year. AnoLectivo is
        ' aliased here because it is read back by that name when the DTO is built.
        ds = DB.Select(New Aggregate(Turma.Pk_TurmaColumn, "IDTurma", AggregateFunction.GroupBy), New Aggregate(Turma.DesignacaoColumn, "Turma", AggregateFunction.GroupBy), New Aggregate(NomeAnoEscolar.DesignacaoColumn, "Ano", AggregateFunction.GroupBy), New Aggregate(ProfessorTurno.Fk_ProfessorColumn, AggregateFunction.GroupBy), New Aggregate(Turma.AnoLectivoColumn, "AnoLectivo", AggregateFunction.GroupBy)).From(ProfessorTurno.Schema) _
            .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, ProfessorTurno.Fk_OfertaTurnoColumn) _
            .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
            .InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
            .InnerJoin(NomeAnoEscolar.Pk_NomeAnoEscolarColumn, Turma.Fk_AnoColumn) _
            .Where(ProfessorTurno.Columns.Fk_Professor).IsEqualTo(IDProfessor) _
            .OrderAsc(Turma.Columns.AnoLectivo) _
            .ExecuteDataSet()

        Dim sTituloPre As String = ""
        For Each row As DataRow In ds.Tables(0).Rows
            sTituloPre = ""
            ' "Ano" must convert to an integer or CInt throws. Only 10, 11 and 12 get a label; for
            ' example Ano 11 gives "2(11) ", and any other value leaves the prefix empty.
            Select Case CInt(row.Item("Ano"))
                Case 10
                    sTituloPre = "1(10) "
                Case 11
                    sTituloPre = "2(11) "
                Case 12
                    sTituloPre = "3(12) "
            End Select

            ' Unlike the DataSet variants, the prefix goes to the DTO as its own argument instead
            ' of being concatenated into the class name.
            oList.Add(New DTOTurmas(CInt(row.Item("IDTurma")), sTituloPre, CStr(row.Item("Turma")), "", 0, 0, 0, 0, CInt(row.Item("AnoLectivo"))))
        Next

        Return oList
    End Function

    ''' <summary>
    ''' Same join as above, but restricted to one academic year and returned as a DataSet whose
    ''' "Turma" column is rewritten in place. There is no ORDER BY, so row order is whatever the
    ''' database returns.
    ''' </summary>
    Public Function DaListaTurmasProfessor(IDProfessor As Integer, AnoLectivo As Integer) As DataSet Implements IProfessorService.DaListaTurmasProfessor
        Dim ds As New DataSet

        ds = DB.Select(New Aggregate(Turma.Pk_TurmaColumn, "IDTurma", AggregateFunction.GroupBy), New Aggregate(Turma.DesignacaoColumn, "Turma", AggregateFunction.GroupBy), New Aggregate(NomeAnoEscolar.DesignacaoColumn, "Ano", AggregateFunction.GroupBy), New Aggregate(ProfessorTurno.Fk_ProfessorColumn, AggregateFunction.GroupBy), New Aggregate(Turma.AnoLectivoColumn, AggregateFunction.GroupBy)).From(ProfessorTurno.Schema) _
            .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, ProfessorTurno.Fk_OfertaTurnoColumn) _
            .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
            .InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
            .InnerJoin(NomeAnoEscolar.Pk_NomeAnoEscolarColumn, Turma.Fk_AnoColumn) _
            .Where(ProfessorTurno.Columns.Fk_Professor).IsEqualTo(IDProfessor) _
            .And(Turma.Columns.AnoLectivo).IsEqualTo(AnoLectivo) _
            .ExecuteDataSet()

        Dim sTituloPre As String = ""
        For Each row As DataRow In ds.Tables(0).Rows
            sTituloPre = ""
            Select Case CInt(row.Item("Ano"))
                Case 10
                    sTituloPre = "1(10) "
                Case 11
                    sTituloPre = "2(11) "
                Case 12
                    sTituloPre = "3(12) "
            End Select

            ' For example, class "A" with Ano 10 becomes "1(10) A"; with Ano 9 it stays "A".
            row.Item("Turma") = sTituloPre + CStr(row.Item("Turma"))
            ' Accepting the change resets the row state to Unchanged, so the rename is not
            ' reported as a pending modification by the returned DataSet.
            row.AcceptChanges()
        Next
        Return ds
    End Function

    ''' <summary>
    ''' Same as the year-filtered overload, but a class is listed only if at least one of the
    ''' professor's ProfessorTurno rows is marked Activo.Sim.
    ''' </summary>
    Public Function DaListaTurmasProfessorActivo(IDProfessor As Integer, AnoLectivo As Integer) As DataSet Implements IProfessorService.DaListaTurmasProfessorActivo
        Dim ds As New DataSet

        ' Activo is grouped as well, and the Where below keeps only Activo.Sim, so each class appears
        ' once.
        ds = DB.Select(New Aggregate(Turma.Pk_TurmaColumn, "IDTurma", AggregateFunction.GroupBy), New Aggregate(Turma.DesignacaoColumn, "Turma", AggregateFunction.GroupBy), New Aggregate(NomeAnoEscolar.DesignacaoColumn, "Ano", AggregateFunction.GroupBy), New Aggregate(ProfessorTurno.Fk_ProfessorColumn, AggregateFunction.GroupBy), New Aggregate(Turma.AnoLectivoColumn, AggregateFunction.GroupBy), New Aggregate(ProfessorTurno.ActivoColumn, AggregateFunction.GroupBy)).From(ProfessorTurno.Schema) _
            .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, ProfessorTurno.Fk_OfertaTurnoColumn) _
            .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
            .InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
            .InnerJoin(NomeAnoEscolar.Pk_NomeAnoEscolarColumn, Turma.Fk_AnoColumn) _
            .Where(ProfessorTurno.Columns.Fk_Professor).IsEqualTo(IDProfessor) _
            .And(ProfessorTurno.Columns.Activo).IsEqualTo(Activo.Sim) _
            .And(Turma.Columns.AnoLectivo).IsEqualTo(AnoLectivo) _
            .ExecuteDataSet()

        ' Relabels names exactly as the other class lists do, so all class lists show the same
        ' titles for the same class.
        Dim sTituloPre As String = ""
        For Each row As DataRow In ds.Tables(0).Rows
            sTituloPre = ""
            Select Case CInt(row.Item("Ano"))
                Case 10
                    sTituloPre = "1(10) "
                Case 11
                    sTituloPre = "2(11) "
                Case 12
                    sTituloPre = "3(12) "
            End Select

            row.Item("Turma") = sTituloPre + CStr(row.Item("Turma"))
            row.AcceptChanges()
        Next
        Return ds
    End Function

    ''' <summary>
    ''' Filters on the class's Fk_ProfessorDirectorTurma, not on the teaching assignment. Because
    ''' the query still starts from ProfessorTurno with inner joins, a directed class appears only
    ''' if some ProfessorTurno row reaches it through OfertaTurno and OfertaCurricular. Grouping
    ''' removes the repeats that those many assignment rows would otherwise produce.
    ''' </summary>
    Public Function DaListaTurmasDirectorTurma(IDProfessor As Integer, AnoLectivo As Integer) As DataSet Implements IProfessorService.DaListaTurmasDirectorTurma
        Dim ds As New DataSet

        ds = DB.Select(New Aggregate(Turma.Pk_TurmaColumn, "IDTurma", AggregateFunction.GroupBy), New Aggregate(Turma.DesignacaoColumn, "Turma", AggregateFunction.GroupBy), New Aggregate(NomeAnoEscolar.DesignacaoColumn, "Ano", AggregateFunction.GroupBy), New Aggregate(Turma.Fk_ProfessorDirectorTurmaColumn, AggregateFunction.GroupBy), New Aggregate(Turma.AnoLectivoColumn, AggregateFunction.GroupBy)).From(ProfessorTurno.Schema) _
            .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, ProfessorTurno.Fk_OfertaTurnoColumn) _
            .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
            .InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
            .InnerJoin(NomeAnoEscolar.Pk_NomeAnoEscolarColumn, Turma.Fk_AnoColumn) _
            .Where(Turma.Columns.Fk_ProfessorDirectorTurma).IsEqualTo(IDProfessor) _
            .And(Turma.Columns.AnoLectivo).IsEqualTo(AnoLectivo) _
            .ExecuteDataSet()

        Dim sTituloPre As String = ""
        For Each row As DataRow In ds.Tables(0).Rows
            sTituloPre = ""
            Select Case CInt(row.Item("Ano"))
                Case 10
                    sTituloPre = "1(10) "
                Case 11
                    sTituloPre = "2(11) "
                Case 12
                    sTituloPre = "3(12) "
            End Select

            row.Item("Turma") = sTituloPre + CStr(row.Item("Turma"))
            row.AcceptChanges()
        Next
        Return ds
    End Function

    ''' <summary>
    ''' Mirrors the class-director query but matches Turma.Fk_ProfessorDirectorCurso. The same
    ''' inner-join rule applies: classes with no ProfessorTurno rows are never returned, and there
    ''' is no Activo filter.
    ''' </summary>
    Public Function DaListaTurmasDirectorCurso(IDProfessor As Integer, AnoLectivo As Integer) As DataSet Implements IProfessorService.DaListaTurmasDirectorCurso
        Dim ds As New DataSet

        ds = DB.Select(New Aggregate(Turma.Pk_TurmaColumn, "IDTurma", AggregateFunction.GroupBy), New Aggregate(Turma.DesignacaoColumn, "Turma", AggregateFunction.GroupBy), New Aggregate(NomeAnoEscolar.DesignacaoColumn, "Ano", AggregateFunction.GroupBy), New Aggregate(Turma.Fk_ProfessorDirectorCursoColumn, AggregateFunction.GroupBy), New Aggregate(Turma.AnoLectivoColumn, AggregateFunction.GroupBy)).From(ProfessorTurno.Schema) _
            .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, ProfessorTurno.Fk_OfertaTurnoColumn) _
            .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
            .InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
            .InnerJoin(NomeAnoEscolar.Pk_NomeAnoEscolarColumn, Turma.Fk_AnoColumn) _
            .Where(Turma.Columns.Fk_ProfessorDirectorCurso).IsEqualTo(IDProfessor) _
            .And(Turma.Columns.AnoLectivo).IsEqualTo(AnoLectivo) _
            .ExecuteDataSet()

        Dim sTituloPre As String = ""
        For Each row As DataRow In ds.Tables(0).Rows
            sTituloPre = ""
            Select Case CInt(row.Item("Ano"))
                Case 10
                    sTituloPre = "1(10) "
                Case 11
                    sTituloPre = "2(11) "
                Case 12
                    sTituloPre = "3(12) "
            End Select

            row.Item("Turma") = sTituloPre + CStr(row.Item("Turma"))
            row.AcceptChanges()
        Next
        Return ds
    End Function

    ''' <summary>
    ''' Lists the subjects the professor teaches in one class, one row per shift (OfertaTurno),
    ''' because the shift id and number are part of the grouping. A single CursoService is reused
    ''' for the shift checks on every row.
    ''' </summary>
    Public Function DaListaDisciplinasProfessor(IDProfessor As Integer, IDTurma As Integer) As DataSet Implements IProfessorService.DaListaDisciplinasProfessor
        Dim oCursoSer As New CursoService

        ' Disciplina.Sigla is selected twice. The copy aliased "IDDisciplinaIDOfertaTurno" only
        ' creates a string column that the loop later overwrites with the composite key, and
        ' "Abreviatura" keeps the real abbreviation. Grouping on IDGrupoOpcaoDisciplinar and
        ' IDComponente adds no extra filter, but a subject yields one row per distinct combination
        ' of those values.
        Dim ds As DataSet = DB.Select(New Aggregate(Disciplina.Pk_DisciplinaColumn, "IDDisciplina", AggregateFunction.GroupBy), New Aggregate(Disciplina.SiglaColumn, "IDDisciplinaIDOfertaTurno", AggregateFunction.GroupBy), New Aggregate(Disciplina.NomeExtensoColumn, "Disciplina", AggregateFunction.GroupBy), New Aggregate(OfertaTurno.Pk_OfertaTurnoColumn, "IDOfertaTurno", AggregateFunction.GroupBy), New Aggregate(OfertaTurno.NumeroColumn, "NumeroTurno", AggregateFunction.GroupBy), New Aggregate(ProfessorTurno.Fk_ProfessorColumn, AggregateFunction.GroupBy) _
                        , New Aggregate(OfertaCurricular.Fk_TurmaColumn, AggregateFunction.GroupBy), New Aggregate(Disciplina.SiglaColumn, "Abreviatura", AggregateFunction.GroupBy), New Aggregate(MatrizCurricular.Fk_GrupoOpcaoDisciplinarColumn, "IDGrupoOpcaoDisciplinar", AggregateFunction.GroupBy), New Aggregate(MatrizCurricular.Fk_ComponenteFormacaoColumn, "IDComponente", AggregateFunction.GroupBy)).From(ProfessorTurno.Schema) _
            .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, ProfessorTurno.Fk_OfertaTurnoColumn) _
            .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
            .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
            .InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn) _
            .Where(ProfessorTurno.Columns.Fk_Professor).IsEqualTo(IDProfessor) _
            .And(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma) _
            .ExecuteDataSet()

        For Each row As DataRow In ds.Tables(0).Rows
            Dim sDisciplina As String = ""

            ' The component selects a suffix: 1 gives " (G)", 2 gives " (E)", and any other value,
            ' including the 0 fallback passed to Try, adds nothing.
            Select Case row.Try(Of Integer)("IDComponente", 0)
                Case 1
                    sDisciplina = " (G)"
                Case 2
                    sDisciplina = " (E)"
            End Select

            ' The shift number is shown only when CursoService reports that the shift's subject
            ' uses shifts. For example, "Fisica" on shift 2 with component 1 becomes "Fisica (T2)
            ' (G)", and without shifts it becomes "Fisica (G)".
            If oCursoSer.VerificaDisciplinaTemTurno(CInt(row.Item("IDOfertaTurno"))) Then
                row.Item("Disciplina") = CStr(row.Item("Disciplina")) + " (T" + CStr(row.Item("NumeroTurno")) + ")" + sDisciplina
            Else
                row.Item("Disciplina") = CStr(row.Item("Disciplina")) + sDisciplina
            End If

            ' Builds the key callers can split on "#": IDDisciplina 7 with IDOfertaTurno 31 gives
            ' "7#31". The column was typed from Sigla, a string, so the text fits. Accepting the
            ' row afterwards keeps these edits from showing as pending changes.
            row.Item("IDDisciplinaIDOfertaTurno") = CStr(row.Item("IDDisciplina")) + "#" + CStr(row.Item("IDOfertaTurno"))
            row.AcceptChanges()
        Next

        Return ds
    End Function

    ''' <summary>
    ''' Same subject query restricted to Activo.Sim assignments. Unlike the method above, it appends
    ''' no (G)/(E) tag, even though IDComponente is still returned in the DataSet.
    ''' </summary>
    Public Function DaListaDisciplinasProfessorActivo(IDProfessor As Integer, IDTurma As Integer) As DataSet Implements IProfessorService.DaListaDisciplinasProfessorActivo
        Dim ds As DataSet = DB.Select(New Aggregate(Disciplina.Pk_DisciplinaColumn, "IDDisciplina", AggregateFunction.GroupBy), New Aggregate(Disciplina.SiglaColumn, "IDDisciplinaIDOfertaTurno", AggregateFunction.GroupBy), New Aggregate(Disciplina.NomeExtensoColumn, "Disciplina", AggregateFunction.GroupBy), New Aggregate(OfertaTurno.Pk_OfertaTurnoColumn, "IDOfertaTurno", AggregateFunction.GroupBy), New Aggregate(OfertaTurno.NumeroColumn, "NumeroTurno", AggregateFunction.GroupBy), New Aggregate(ProfessorTurno.Fk_ProfessorColumn, AggregateFunction.GroupBy) _
                        , New Aggregate(OfertaCurricular.Fk_TurmaColumn, AggregateFunction.GroupBy), New Aggregate(Disciplina.SiglaColumn, "Abreviatura", AggregateFunction.GroupBy), New Aggregate(MatrizCurricular.Fk_GrupoOpcaoDisciplinarColumn, "IDGrupoOpcaoDisciplinar", AggregateFunction.GroupBy), New Aggregate(ProfessorTurno.ActivoColumn, AggregateFunction.GroupBy) _
                        , New Aggregate(MatrizCurricular.Fk_ComponenteFormacaoColumn, "IDComponente", AggregateFunction.GroupBy)).From(ProfessorTurno.Schema) _
            .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, ProfessorTurno.Fk_OfertaTurnoColumn) _
            .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
            .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
            .InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn) _
            .Where(ProfessorTurno.Columns.Fk_Professor).IsEqualTo(IDProfessor) _
            .And(ProfessorTurno.Columns.Activo).IsEqualTo(Activo.Sim) _
            .And(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma) _
            .ExecuteDataSet()

        ' A fresh CursoService is created for each row here, and it is used only for the shift
        ' check below.
        For Each row As DataRow In ds.Tables(0).Rows
            Dim oCursoSer As New CursoService
            ' With shifts, the name gains only " (T<number>)". For example, "Quimica" on shift 1
            ' becomes "Quimica (T1)".
            If oCursoSer.VerificaDisciplinaTemTurno(CInt(row.Item("IDOfertaTurno"))) Then
                row.Item("Disciplina") = CStr(row.Item("Disciplina")) + " (T" + CStr(row.Item("NumeroTurno")) + ")"
            Else
                row.Item("Disciplina") = CStr(row.Item("Disciplina"))
            End If

            ' Produces the same "IDDisciplina#IDOfertaTurno" key format as the non-filtered
            ' subject list, so callers can parse both lists the same way.
            row.Item("IDDisciplinaIDOfertaTurno") = CStr(row.Item("IDDisciplina")) + "#" + CStr(row.Item("IDOfertaTurno"))
            row.AcceptChanges()
        Next
        Return ds
    End Function

End Class
End Namespace
