' Manages joint-lesson groups and the lesson summaries written once for all classes of such a
' group. In a group, a teacher's class assignments (ProfessorTurno rows) share a Grupo number in
' GrupoAulasConjunta. Group rows are saved, listed per teacher and deleted here. The summaries of
' a group are tied together by a GUID string stored in ProfessorSumario.SumarioAulasConjuntas, and
' each summary-level method first reads that GUID and then acts on every summary carrying it.
' Saving, renumbering, deleting and student lookups per summary are handed to ProfessorService,
' while queries go through the SubSonic builders, with one raw SQL string for the summary history.
Imports RecorrenteService.DALDTOs
Imports TelsaTraDAL.DAL
Imports TelsaTraDAL.SubSonicHelper
Imports GalmelioMais.Core.Extensions.Data
Imports SubSonic
Imports System.Linq
Imports System.Collections.Generic

Namespace Services
''' <summary>
''' Has no fields, so instances hold no state between calls. Each method creates the
''' ProfessorService or CursoService it needs and queries through the static DB builder.
''' </summary>
Public Class AulasConjuntasServiceNew

#Region "Aulas Conjuntas"


    ''' <summary>
    ''' Grava um grupo de aulas conjuntas
    ''' </summary>
    ''' <param name="AulasConjuntas">Nova lista de aulas conjuntas</param>
    ''' <remarks></remarks>
    Public Sub GravaGrupoAulasConjuntas(ByVal AulasConjuntas As List(Of DTOGrupoAulasConjuntas))
        ' Each DTO becomes one record built from its primary key, so a DTO whose key matches an
        ' existing row has that row's offering link and group number overwritten when saved.
        Dim GrupoAulasConjuntas As New GrupoAulasConjuntaCollection()

        For Each AulasConjunta As DTOGrupoAulasConjuntas In AulasConjuntas
            Dim MyAulasConjunta As New GrupoAulasConjunta(AulasConjunta.PK_GrupoAulasConjuntas)
            MyAulasConjunta.Fk_OfertaTurnoProfessor = AulasConjunta.FK_OfertaProfessor
            MyAulasConjunta.Grupo = AulasConjunta.Grupo

            GrupoAulasConjuntas.Add(MyAulasConjunta)
        Next

        ' All records are written by one BatchSave call after the loop; an empty input list
        ' reaches it with an empty collection.
        GrupoAulasConjuntas.BatchSave()

    End Sub

    ''' <summary>
    ''' Verifica se uma disciplina e turma que o professor lecciona tem aulas conjuntas
    ''' </summary>
    ''' <param name="IDProfessor">id do professor</param>
    ''' <param name="AnoLectivo"></param>
    ''' <returns>Lista das disciplinas e turmas do professor com o respectivo grupo de aulas conjuntas</returns>
    ''' <remarks></remarks>
    Public Function DaAulasConjuntasIDProfessor(ByVal IDProfessor As Integer, ByVal AnoLectivo As Integer) As List(Of DTOGrupoAulasConjuntas)
        ' AnoLectivo only narrows the teacher's class list. The main query below filters by that
        ' class list, the teacher and the active flag, not by school year directly.
        Dim AulasConjuntas As New List(Of DTOGrupoAulasConjuntas)

        Dim ProfessorService As New ProfessorService()
        Dim CursoService As New CursoService()
        ' The distinct IDTurma values from the first table of the teacher's class list feed the IN
        ' filter of the query below.
        Dim TurmasDoProfessor As List(Of Integer) = DataTables.Distinct(ProfessorService.DaListaTurmasProfessor(IDProfessor, AnoLectivo).Tables(0), "IDTurma")
        ' Every column is a GroupBy aggregate, so the result has one row per distinct mix of
        ' discipline, offering, assignment, class, course, year and formation component. Rows are
        ' ordered by discipline name, then shift number.
        Dim MyData As DataSet = DB.Select(New Aggregate(Disciplina.Pk_DisciplinaColumn, "IDDisciplina", AggregateFunction.GroupBy), _
                                                  New Aggregate(Disciplina.SiglaColumn, "IDDisciplinaIDOfertaTurno", AggregateFunction.GroupBy), _
                                                  New Aggregate(OfertaTurno.NumeroColumn, "NumeroTurno", AggregateFunction.GroupBy), _
                                                  New Aggregate(Disciplina.NomeExtensoColumn, "Disciplina", AggregateFunction.GroupBy), _
                                                  New Aggregate(OfertaTurno.Pk_OfertaTurnoColumn, "IDOfertaTurno", AggregateFunction.GroupBy), _
                                                  New Aggregate(ProfessorTurno.Fk_ProfessorColumn, AggregateFunction.GroupBy), _
                                                  New Aggregate(ProfessorTurno.Pk_ProfessorTurnoColumn, "IDOfertaProfessor", AggregateFunction.GroupBy), _
                                                  New Aggregate(OfertaCurricular.Fk_TurmaColumn, "Fk_Turma", AggregateFunction.GroupBy), _
                                                  New Aggregate(Disciplina.SiglaColumn, "Abreviatura", AggregateFunction.GroupBy), _
                                                  New Aggregate(Curso.NomeColumn.QualifiedName, "NomeCurso", AggregateFunction.GroupBy), _
                                                  New Aggregate(Turma.DesignacaoColumn.QualifiedName, "NomeTurma", AggregateFunction.GroupBy), _
                                                  New Aggregate(Turma.Fk_AnoColumn, "IDAno", AggregateFunction.GroupBy), _
                                                  New Aggregate(ProfessorTurno.ActivoColumn, AggregateFunction.GroupBy), _
                                                  New Aggregate(MatrizCurricular.Fk_ComponenteFormacaoColumn, "IDComponente", AggregateFunction.GroupBy)).From(ProfessorTurno.Schema) _
                                                                                                                                                       .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, ProfessorTurno.Fk_OfertaTurnoColumn) _
                                                                                                                                                       .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                                                                                                                                                       .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
                                                                                                                                                       .InnerJoin(Curso.Pk_CursoColumn, MatrizCurricular.Fk_CursoColumn) _
                                                                                                                                                       .InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn) _
                                                                                                                                                       .InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
                                                                                                                                                       .Where(ProfessorTurno.Columns.Fk_Professor).IsEqualTo(IDProfessor) _
                                                                                                                                                       .And(OfertaCurricular.Columns.Fk_Turma).In(TurmasDoProfessor) _
                                                                                                                                                       .And(ProfessorTurno.Columns.Activo).IsNotEqualTo(0) _
                                                                                                                                                       .OrderAsc(Disciplina.Columns.NomeExtenso) _
                                                                                                                                                       .OrderAsc(OfertaTurno.Columns.Numero).ExecuteDataSet()

        ' All formation components are loaded once and searched in memory for each row, instead of
        ' being queried per row.
        Dim MyComponentes As List(Of ComponenteFormacao) = New ComponenteFormacaoCollection().Load().GetList

        For Each MyRow As DataRow In MyData.Tables(0).Rows
            Dim IDComponente As Integer
            Dim NomeDisciplina As String = MyRow("Disciplina")
            ' Disciplines with shifts get the shift number appended, so Matemática with
            ' NumeroTurno 2 becomes 'Matemática (T2)'.
            If (CursoService.VerificaDisciplinaTemTurno(MyRow("IDOfertaTurno"))) Then
                NomeDisciplina = MyRow("Disciplina") & " (T" & MyRow("NumeroTurno") & ")"
            End If
            IDComponente = MyRow("IDComponente")
            ' A matching component adds its designation after any shift suffix, giving for example
            ' 'Matemática (T2) (Geral)'. With no match the name is kept as it is.
            Dim MyComponente As ComponenteFormacao = MyComponentes.Find(Function(x) x.Pk_ComponenteFormacao = IDComponente)

            If (MyComponente IsNot Nothing) Then
                NomeDisciplina = NomeDisciplina & " (" & MyComponente.Designacao & ")"
            End If

            ' Loads the group record whose Fk_OfertaTurnoProfessor equals this row's assignment
            ' id; its primary key and Grupo are copied into the DTO as they stand.
            Dim MyGrupoAulasConjuntas As New GrupoAulasConjunta(GrupoAulasConjunta.Columns.Fk_OfertaTurnoProfessor, CInt(MyRow("IDOfertaProfessor")))

            Dim NomeCurso As String = ""

            ' The course name is cut before its first '('. For 'Ciências (X)', InStr returns 10
            ' and Mid keeps 9 characters, giving 'Ciências ' with its trailing space. Names
            ' without '(' are kept whole.
            If InStr(MyRow("NomeCurso"), "(", CompareMethod.Text) Then
                NomeCurso = Mid(MyRow("NomeCurso"), 1, InStr(MyRow("NomeCurso"), "(", CompareMethod.Text) - 1)
            Else
                NomeCurso = MyRow("NomeCurso")
            End If

            Dim NomeTurma As String = ""
            ' Year ids 14, 15 and 16 get the prefixes '1(10) ', '2(11) ' and '3(12) ', followed by
            ' the class and the course in brackets. Any other year id leaves NomeTurma empty.
            Select Case CInt(MyRow("IDAno"))
                Case 14
                    NomeTurma = "1(10) " & MyRow("NomeTurma") & " (" & NomeCurso & ")"
                Case 15
                    NomeTurma = "2(11) " & MyRow("NomeTurma") & " (" & NomeCurso & ")"
                Case 16
                    NomeTurma = "3(12) " & MyRow("NomeTurma") & " (" & NomeCurso & ")"
            End Select
            ' Constructor order: group key, assignment id, group number, class id, class label,
            ' discipline id, discipline label, year id. VerificaProfessorTemAulasConjuntas fills
            ' the same slots with zeros and a negated id.
            AulasConjuntas.Add(New DTOGrupoAulasConjuntas(MyGrupoAulasConjuntas.Pk_GrupoAulasConjuntas, MyRow("IDOfertaProfessor"), MyGrupoAulasConjuntas.Grupo, MyRow("Fk_Turma"), NomeTurma, MyRow("IDDisciplina"), NomeDisciplina, MyRow("IDAno")))
        Next
        Return AulasConjuntas
    End Function


    ''' <summary>
    ''' apaga as aulas conjuntas ligadas a uma turma do professor
    ''' </summary>
    ''' <param name="PKsGrupoAulasConjuntas"></param>
    ''' <remarks></remarks>
    Public Sub ApagaAulasConjuntas(ByVal PKsGrupoAulasConjuntas As List(Of Integer))
        ' Removes the group rows whose primary key is in the list, in one DELETE. Rows of other
        ' classes that share the same Grupo number are kept.
        DB.Delete().From(GrupoAulasConjunta.Schema) _
                      .Where(GrupoAulasConjunta.Columns.Pk_GrupoAulasConjuntas).In(PKsGrupoAulasConjuntas).Execute()
    End Sub

    ''' <summary> Obtem as turmas que tem aulas conjuntas</summary>
    ''' <returns> Lista de turmas que têm aulas conjuntas </returns>
    ''' <remarks></remarks>
    Public Function VerificaProfessorTemAulasConjuntas(ByVal IDProfessor As Integer, ByVal AnoLectivo As Integer) As List(Of DTOGrupoAulasConjuntas)
        ' Builds one entry per distinct Grupo number for the teacher in the given school year,
        ' each labelled with every class of that group.
        Dim TurmasAulasConjuntas As New List(Of DTOGrupoAulasConjuntas)

        ' The inner join on GrupoAulasConjunta keeps only the teacher's assignments that belong to
        ' a group. Rows are sorted by year id, so lower year ids come first in each label.
        Dim MyData As DataSet = DB.Select(New Aggregate(OfertaTurno.Pk_OfertaTurnoColumn, "IDOfertaTurno", AggregateFunction.GroupBy), _
                                           New Aggregate(GrupoAulasConjunta.Pk_GrupoAulasConjuntasColumn, "IDAulasConjuntas", AggregateFunction.GroupBy), _
                                           New Aggregate(GrupoAulasConjunta.GrupoColumn, "Grupo", AggregateFunction.GroupBy), _
                                           New Aggregate(ProfessorTurno.Pk_ProfessorTurnoColumn, "IDOfertaProfessor", AggregateFunction.GroupBy), _
                                           New Aggregate(OfertaCurricular.Fk_TurmaColumn, "Fk_Turma", AggregateFunction.GroupBy), _
                                           New Aggregate(Turma.DesignacaoColumn.QualifiedName, "NomeTurma", AggregateFunction.GroupBy), _
                                           New Aggregate(Turma.Fk_AnoColumn, "IDAno", AggregateFunction.GroupBy)).From(ProfessorTurno.Schema) _
                                                                                                                .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, ProfessorTurno.Fk_OfertaTurnoColumn) _
                                                                                                                .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                                                                                                                .InnerJoin(GrupoAulasConjunta.Fk_OfertaTurnoProfessorColumn, ProfessorTurno.Pk_ProfessorTurnoColumn) _
                                                                                                                .InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
                                                                                                                .Where(ProfessorTurno.Columns.Fk_Professor).IsEqualTo(IDProfessor) _
                                                                                                                .And(Turma.Columns.AnoLectivo).IsEqualTo(AnoLectivo) _
                                                                                                                .OrderAsc(Turma.Columns.Fk_Ano).ExecuteDataSet()

        ' Holds the Grupo numbers already emitted, so each group is added only once.
        Dim Turmas As New List(Of Integer)

        For Each MyRow As DataRow In MyData.Tables(0).Rows
            If (Turmas.Contains(MyRow("Grupo")) = False) Then
                Dim TurmaGrupo As String = ""
                'calcula nome da turma concatenando as turmas que guarda entre aulas conjuntas
                For Each Row As DataRow In MyData.Tables(0).Select("Grupo = " & CInt(MyRow("Grupo")))
                    Dim NomeTurma As String = ""
                    Select Case CInt(Row("IDAno"))
                        Case 14
                            NomeTurma = "1(10) " & Row("NomeTurma")
                        Case 15
                            NomeTurma = "2(11) " & Row("NomeTurma")
                        Case 16
                            NomeTurma = "3(12) " & Row("NomeTurma")
                    End Select
                    ' The first name starts the label and later ones are joined with ' + ', e.g.
                    ' '1(10) A + 1(10) B'. While the label is still blank, a name replaces it
                    ' instead of being joined.
                    If (Trim(TurmaGrupo) = "") Then
                        TurmaGrupo = NomeTurma
                    Else
                        TurmaGrupo = TurmaGrupo & " + " & NomeTurma
                    End If
                Next

                ' Only the group number, the label and the negated group row id are filled. The
                ' negated id takes the slot that holds the class id in the per-teacher list, so
                ' IDAulasConjuntas 7 becomes -7. It comes from the group's first row in year
                ' order.
                TurmasAulasConjuntas.Add(New DTOGrupoAulasConjuntas(0, 0, MyRow("Grupo"), -CInt(MyRow("IDAulasConjuntas")), TurmaGrupo, 0, "", 0))
                Turmas.Add(MyRow("Grupo"))
            End If
        Next

        Return TurmasAulasConjuntas
    End Function

    ''' <summary> Grava um sumário de um grupo de aulas conjuntas</summary>
    ''' <returns> id do último sumário gravado</returns>
    ''' <remarks></remarks>
    Public Function GavaSumarioProfessorAulasConjuntas(ByVal IDSumario As Integer, ByVal AnoLectivo As Integer, ByVal DataMinima As DateTime, ByVal DataMaxima As DateTime, ByVal IDGrupoAulasConjuntas As Integer, ByVal FK_Professor As Integer, ByVal DataSumario As DateTime, ByVal FK_TempoLectivo As Integer, ByVal FK_Disciplina As Integer, ByVal FK_DistribuicaoModulo As Integer, ByVal NumeroSumario As Integer, ByVal DescricaoSumario As String, ByVal HoraInicio As String, ByVal HoraFim As String, ByVal IDUtilizador As Integer, ByVal TipoUtilizador As String, ByVal EnderecoIP As String) As Integer
        ' Writes one summary per class of the group, all sharing one GUID. Returns the id of the
        ' first one saved, or 0 when nothing is saved.
        Dim MyProfessorservice As New ProfessorService
        Dim Guid As String = ""
        ' The group record is loaded by its primary key. Only its Grupo number is used, and only
        ' when saving a new summary.
        Dim MyGrupoAulasConjuntas As New GrupoAulasConjunta(IDGrupoAulasConjuntas)
        Dim IDPrimeiroSumarioGuardado As Integer = 0
        ' A new summary gets a fresh GUID. An edit reuses the GUID stored on the existing summary,
        ' which is how its sibling summaries are found.
        If IDSumario = 0 Then 'é gravação de sumário novo
            Guid = System.Guid.NewGuid.ToString
        Else 'é gravação de alteração
            Dim MySumario As New ProfessorSumario(IDSumario)
            Guid = MySumario.SumarioAulasConjuntas
        End If

        ' Only an edit can reach this return: a summary with a blank GUID is not part of a group,
        ' so nothing is written and 0 is returned.
        If Trim(Guid) = "" Then
            Return 0
        End If

        Dim MyData As New DataSet

        If IDSumario = 0 Then 'é gravação de sumário novo
            ' For a new summary, the rows are every offering of the teacher in that school year
            ' whose group record has the same Grupo number. One class's group row therefore
            ' selects all of its partner classes.
            MyData = DB.Select(New Aggregate(OfertaTurno.Pk_OfertaTurnoColumn, "IDOfertaTurno", AggregateFunction.GroupBy), _
                                           New Aggregate(GrupoAulasConjunta.Pk_GrupoAulasConjuntasColumn, "IDAulasConjuntas", AggregateFunction.GroupBy), _
                                           New Aggregate(OfertaCurricular.Pk_OfertaCurricularColumn, "IDOfertaCurricular", AggregateFunction.GroupBy), _
                                           New Aggregate(OfertaCurricular.Fk_TurmaColumn, "Fk_Turma", AggregateFunction.GroupBy)).From(ProfessorTurno.Schema) _
                                                                                                                .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, ProfessorTurno.Fk_OfertaTurnoColumn) _
                                                                                                                .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                                                                                                                .InnerJoin(GrupoAulasConjunta.Fk_OfertaTurnoProfessorColumn, ProfessorTurno.Pk_ProfessorTurnoColumn) _
                                                                                                                .InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
                                                                                                                .Where(ProfessorTurno.Columns.Fk_Professor).IsEqualTo(FK_Professor) _
                                                                                                                .And(Turma.Columns.AnoLectivo).IsEqualTo(AnoLectivo) _
                                                                                                                .And(GrupoAulasConjunta.Columns.Grupo).IsEqualTo(MyGrupoAulasConjuntas.Grupo).ExecuteDataSet()
        Else 'é gravação de alteração
            ' For an edit, the rows are the stored summaries with this GUID, so each one keeps its
            ' own class and offering ids.
            MyData = DB.Select().From(ProfessorSumario.Schema).Where(ProfessorSumario.Columns.SumarioAulasConjuntas).IsEqualTo(Guid).ExecuteDataSet

        End If

        ' Both result shapes go through one loop. New rows carry FK_Turma and IDOfertaTurno; edit
        ' rows carry the summary table's PK_ProfessorSumario, FK_Turma and FK_OfertaTurno.
        For Each MyRow As DataRow In MyData.Tables(0).Rows
            Dim IDSumarioOldGuardado As Integer = 0
            Dim IDTurma As Integer = 0
            Dim IDOfertaTurno As Integer = 0
            If IDSumario = 0 Then 'é gravação de sumário novo
                IDTurma = MyRow("FK_Turma")
                IDOfertaTurno = MyRow("IDOfertaTurno")
            Else 'é gravação de alteração
                ' Edits pass the existing summary id on to GavaSumarioProfessor; new summaries
                ' pass 0.
                IDSumarioOldGuardado = MyRow("PK_ProfessorSumario")
                IDTurma = MyRow("FK_Turma")
                IDOfertaTurno = MyRow("FK_OfertaTurno")
            End If


            ' The first class's summary id is the one returned.
            Dim IDSumarioGuardado As Integer = MyProfessorservice.GavaSumarioProfessor(IDSumarioOldGuardado, FK_Professor, DataSumario, FK_TempoLectivo, IDTurma, IDOfertaTurno, FK_Disciplina, NumeroSumario, DescricaoSumario, HoraInicio, HoraFim, Guid, IDUtilizador, TipoUtilizador, EnderecoIP)
            ' Keeps the first non-zero id returned. A 0 return leaves it open for the next class.
            If IDPrimeiroSumarioGuardado = 0 Then IDPrimeiroSumarioGuardado = IDSumarioGuardado
            ' Renumbering runs for each class right after its save, with a one-element offering
            ' list, over the DataMinima to DataMaxima range.
            Dim ListaIDOfertaTurno As New List(Of Integer)
            ListaIDOfertaTurno.Add(IDOfertaTurno)
            MyProfessorservice.GravaNumeracaoSumarios(DataMinima, DataMaxima, FK_Professor, ListaIDOfertaTurno, FK_Disciplina, IDTurma)

        Next

        Return IDPrimeiroSumarioGuardado
    End Function

    ''' <summary> Da uma Lista de IDOfertaTurno que pertencem a um determinado grupo (mesmo sumarioAC)</summary>
    ''' <remarks>Podem ser variadas (situações de aulas conjuntas com mais do que 2 turmas)</remarks>
    Public Function DaListaIDOfertaTurnoSumarioAulasConjuntas(ByVal GuidAC As String) As List(Of Integer)
        ' Never returns an empty list: a blank GUID, or a GUID with no non-null offering ids,
        ' yields the single value -1.
        Dim ListaOfertaTurno As New List(Of Integer)

        If Trim(GuidAC) = "" Then
            ListaOfertaTurno.Add(-1)
            Return ListaOfertaTurno
        End If


        ' GroupBy on the offering column lists each offering once, even when several summaries of
        ' the group point to it.
        Dim MyDataTurmasGrupo As DataSet = DB.Select(New Aggregate(ProfessorSumario.Fk_OfertaTurnoColumn, "IDOfertaTurno", AggregateFunction.GroupBy)).
            From(ProfessorSumario.Schema) _
                .Where(ProfessorSumario.Columns.SumarioAulasConjuntas).IsEqualTo(GuidAC).ExecuteDataSet()

        For Each MyRow As DataRow In MyDataTurmasGrupo.Tables(0).Rows
            ' Null offering ids are skipped, so the -1 fallback below also covers a group whose
            ' summaries all lack an offering.
            If MyRow("IDOfertaTurno") IsNot System.DBNull.Value Then
                ListaOfertaTurno.Add(MyRow("IDOfertaTurno"))
            End If
        Next

        If ListaOfertaTurno.Count = 0 Then
            ListaOfertaTurno.Add(-1)
        End If

        Return ListaOfertaTurno
    End Function

    Public Function DaListaIDsSumarioAulasConjuntas(ByVal IDSumario As Integer) As List(Of Integer)
        ' Returns the primary keys of every summary sharing the given summary's GUID, the given
        ' one included. A summary with a blank GUID yields an empty list, unlike the -1 fallback
        ' of the offering list above.
        Dim ListaOfertaTurno As New List(Of Integer)
        Dim MySumario As New ProfessorSumario(IDSumario)

        If Trim(MySumario.SumarioAulasConjuntas) = "" Then
            Return ListaOfertaTurno
        End If

        Dim MyDataTurmasGrupo As DataSet = DB.Select(New Aggregate(ProfessorSumario.Pk_ProfessorSumarioColumn, "IDSumario", AggregateFunction.GroupBy)).
            From(ProfessorSumario.Schema) _
                .Where(ProfessorSumario.Columns.SumarioAulasConjuntas).IsEqualTo(MySumario.SumarioAulasConjuntas).ExecuteDataSet()

        For Each MyRow As DataRow In MyDataTurmasGrupo.Tables(0).Rows
            If MyRow("IDSumario") IsNot System.DBNull.Value Then
                ListaOfertaTurno.Add(MyRow("IDSumario"))
            End If
        Next

        Return ListaOfertaTurno
    End Function

    ''' <summary> apaga o sumário de um grupo de aulas conjuntas na web</summary>
    ''' <remarks></remarks>
    Public Sub ApagaSumarioAulasConjuntasWeb(ByVal IDSumario As Integer, ByVal DataInicio As DateTime, ByVal DataFim As DateTime, ByVal IDUtilizador As Integer, ByVal TipoUtilizador As String, ByVal EnderecoIP As String)
        ' Deletes each summary of the group with one ProfessorService.ApagaSumarioWeb call per
        ' row. A summary with a blank GUID ends the method at once and deletes nothing, not even
        ' itself.
        Dim MySumario As New ProfessorSumario(IDSumario)
        Dim ProfessorService As New ProfessorService

        If Trim(MySumario.SumarioAulasConjuntas) = "" Then
            Exit Sub
        End If

        ' All rows are read before the loop starts, so deletions inside it do not change which
        ' summaries are visited.
        Dim MyDataSumariosAC As DataSet = DB.Select().
            From(ProfessorSumario.Schema) _
                .Where(ProfessorSumario.Columns.SumarioAulasConjuntas).IsEqualTo(MySumario.SumarioAulasConjuntas).ExecuteDataSet()

        For Each MyRow As DataRow In MyDataSumariosAC.Tables(0).Rows
            ProfessorService.ApagaSumarioWeb(MyRow("PK_ProfessorSumario"), DataInicio, DataFim, IDUtilizador, TipoUtilizador, EnderecoIP)
        Next


    End Sub


    ''' <summary>Da uma Lista de sumarios de um grupo de aulas conjuntas</summary>
    ''' <remarks></remarks>
    Public Function DaListaSumariosWebAulasConjuntas(ByVal DataInicio As Date, ByVal DataFim As Date, ByVal IDDisciplina As Integer, ByVal IDGrupoAulasConjuntas As Integer, ByVal IDProfessor As Integer, ByVal OrdemNaturalModulos As Boolean) As List(Of DTOsumariosAnteriores)
        ' Lists one entry per summary GUID for the group's classes, the given discipline and the
        ' date range, newest first.
        Dim Sumarios As New List(Of DTOsumariosAnteriores)
        Dim ListaGuids As New List(Of String)
        Dim MyGrupoAC As New GrupoAulasConjunta(IDGrupoAulasConjuntas)


        ' Offerings of the group taught by this teacher, or by any teacher when IDProfessor is 0.
        ' The filter uses the group number, not just the single row IDGrupoAulasConjuntas.
        Dim MyProfessorturnoQuery As SqlQuery = DB.Select(ProfessorTurno.Columns.Fk_OfertaTurno) _
                .From(GrupoAulasConjunta.Schema) _
                 .InnerJoin(ProfessorTurno.Pk_ProfessorTurnoColumn, GrupoAulasConjunta.Fk_OfertaTurnoProfessorColumn) _
                 .Where(GrupoAulasConjunta.Columns.Grupo).IsEqualTo(MyGrupoAC.Grupo)
        If IDProfessor <> 0 Then
            MyProfessorturnoQuery = MyProfessorturnoQuery.And(ProfessorTurno.Columns.Fk_Professor).IsEqualTo(IDProfessor)
        End If
        Dim MyProfessorturnoDT As DataTable = MyProfessorturnoQuery.ExecuteDataSet.Tables(0)
        ' The distinct offering ids are turned into an IN-list string by BuildIN and placed in the
        ' raw SQL below.
        Dim ListaTurmasGrupo As String = UtilService.BuildIN(DataTables.Distinct(MyProfessorturnoDT, ProfessorTurno.Columns.Fk_OfertaTurno), "")


        ' SubSonic builds only the SELECT and the join. The WHERE and ORDER BY are appended as
        ' text, and the appended text begins directly with WHERE.
        Dim StrSql As String = DB.Select(ProfessorSumario.Columns.Pk_ProfessorSumario, ProfessorSumario.Columns.DataSumario, AnoLectivoTempoLectivo.Columns.Tempo, AnoLectivoTempoLectivo.Columns.HoraInicio, AnoLectivoTempoLectivo.Columns.HoraTermo, ProfessorSumario.Columns.NumeroSumario, ProfessorSumario.Columns.DescricaoSumario, _
                                          ProfessorSumario.Columns.DataGravacao, ProfessorSumario.Columns.Fk_DistribuicaoModulo, ProfessorSumario.Columns.Fk_Professor, Tables.ProfessorSumario & "." & ProfessorSumario.Columns.HoraInicio & " AS InicioSumario ", _
                                          Tables.ProfessorSumario & "." & ProfessorSumario.Columns.HoraFim & " AS FimSumario ", Tables.ProfessorSumario & "." & ProfessorSumario.Columns.SumarioAulasConjuntas & " AS SumarioAulasConjuntas ") _
                .From(ProfessorSumario.Schema) _
                .InnerJoin(AnoLectivoTempoLectivo.Pk_AnoLectivoTempoLectivoColumn, ProfessorSumario.Fk_TempoLectivoColumn).BuildSqlStatement()

        ' Dates are written as dd-MM-yyyy and parsed by SQL Server CONVERT style 105, which uses
        ' the same day-month-year order. BETWEEN includes both ends, and only summaries with a
        ' non-empty GUID are kept.
        StrSql = StrSql & "WHERE (" & ProfessorSumario.Columns.Fk_Disciplina & " = " & IDDisciplina & ") AND (" & ProfessorSumario.Columns.DataSumario & " BETWEEN CONVERT(DATETIME,'" & DataInicio.ToString("dd-MM-yyyy") & "',105) AND CONVERT(DATETIME,'" & DataFim.ToString("dd-MM-yyyy") & "',105)) AND (" & ProfessorSumario.Columns.Fk_OfertaTurno & " IN " & ListaTurmasGrupo & ") AND (" & ProfessorSumario.Columns.SumarioAulasConjuntas & " <> '') "
        ' IDProfessor 0 drops the teacher filter on summaries, as it does for the offering list
        ' above.
        If IDProfessor <> 0 Then
            StrSql = StrSql & "AND (" & ProfessorSumario.Columns.Fk_Professor & " = " & IDProfessor & ") "
        End If
        ' Sorts newest date first, then highest lesson period, so the loop below meets the latest
        ' summary of each GUID first.
        StrSql = StrSql & "ORDER BY " & ProfessorSumario.Columns.DataSumario & " DESC, " & AnoLectivoTempoLectivo.Columns.Tempo & " DESC"


        ' The summary results reuse the table variable; the offering table is no longer needed
        ' once the IN list is built.
        MyProfessorturnoDT = New UtilService().GetDataSet(ConnString.SubsonicProviderHelpers.Recorrente, StrSql).Tables(0)
        ' Runs before the loop, which assigns columns straight to String variables.
        DataTables.UnNullify(MyProfessorturnoDT)

        For Each MyRow As DataRow In MyProfessorturnoDT.Rows
            Dim SumarioAulasConjuntas As String = MyRow("SumarioAulasConjuntas")
            ' Each GUID is listed once, from its first row in sort order, so a summary saved for
            ' three classes shows as a single entry.
            If (Not ListaGuids.Contains(SumarioAulasConjuntas)) Then
                ListaGuids.Add(SumarioAulasConjuntas)

                Dim horaInicio As String = MyRow("InicioSumario")
                Dim HoraFim As String = MyRow("FimSumario")
                ' The label stacks the summary date, the start and end times, the summary number
                ' and, after a blank line, the save timestamp, separated by CR LF.
                Dim tempoLectivo As String = MyRow("DataSumario") & vbCrLf & horaInicio & " - " & HoraFim
                tempoLectivo = tempoLectivo & vbCrLf & "Sumário Nº : " & CStr(MyRow("NumeroSumario"))
                tempoLectivo = tempoLectivo & vbCrLf & vbCrLf & MyRow("DataGravacao")

                ' The summary id and teacher come from that first row only; the other rows with
                ' the same GUID are not read.
                Sumarios.Add(New DTOsumariosAnteriores(MyRow("Pk_ProfessorSumario"), MyRow("FK_Professor"), tempoLectivo, MyRow("DescricaoSumario"), SumarioAulasConjuntas))

            End If
        Next


        Return Sumarios
    End Function

    ''' <summary> Da o id da primeira turma das aulas conjuntas</summary>
    ''' <remarks></remarks>
    Public Function DaIDPrimeiraTurmaAulasConjuntas(ByVal IDGrupoAulasConjuntas As Integer) As Integer
        ' Follows the group record through its assignment, offering and curricular offering to
        ' reach the class. Returns the class id of the first row the database yields, since no
        ' order is set, or 0 when the group id matches nothing.
        Dim MyData As DataSet = DB.Select(New Aggregate(OfertaCurricular.Fk_TurmaColumn, "IDTurma", AggregateFunction.GroupBy)).From(OfertaCurricular.Schema) _
                                                                                                                                  .InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn) _
                                                                                                                                  .InnerJoin(ProfessorTurno.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
                                                                                                                                  .InnerJoin(GrupoAulasConjunta.Fk_OfertaTurnoProfessorColumn, ProfessorTurno.Pk_ProfessorTurnoColumn) _
                                                                                                                                  .Where(GrupoAulasConjunta.Columns.Pk_GrupoAulasConjuntas).IsEqualTo(IDGrupoAulasConjuntas).ExecuteDataSet()

        For Each MyRow As DataRow In MyData.Tables(0).Rows
            Return MyRow("IDTurma")
        Next

        Return 0
    End Function

    ''' <summary> Da o id da primeira ofertaTurno das aulas conjuntas</summary>
    ''' <remarks></remarks>
    Public Function DaIDPrimeiraOfertaTurnoAulasConjuntas(ByVal IDGrupoAulasConjuntas As Integer) As Integer
        ' Same pattern with fewer joins: returns the offering id of the group record's assignment,
        ' or 0 when there is none.
        Dim MyData As DataSet = DB.Select(New Aggregate(ProfessorTurno.Fk_OfertaTurnoColumn, "IDOfertaTurno", AggregateFunction.GroupBy)).From(ProfessorTurno.Schema) _
                                                                                                                                  .InnerJoin(GrupoAulasConjunta.Fk_OfertaTurnoProfessorColumn, ProfessorTurno.Pk_ProfessorTurnoColumn) _
                                                                                                                                  .Where(GrupoAulasConjunta.Columns.Pk_GrupoAulasConjuntas).IsEqualTo(IDGrupoAulasConjuntas).ExecuteDataSet()

        For Each MyRow As DataRow In MyData.Tables(0).Rows
            Return MyRow("IDOfertaTurno")
        Next

        Return 0
    End Function

    ''' <summary> Dá uma lista de alunos das varias turmas de um grupo de aulas conjuntas</summary>
    ''' <remarks></remarks>
    Public Function DaListaAlunosParaFaltasSumarioAulasConjuntas(ByVal IDSumario As Integer, ByVal periodo As Integer) As List(Of DTOFaltasAlunoParaSumario)
        ' Collects students from every summary sharing the GUID by calling
        ' DaListaAlunosParaFaltasSumario once per summary. The results are appended without
        ' merging; a blank GUID returns an empty list.
        Dim ListaAlunos As New List(Of DTOFaltasAlunoParaSumario)
        Dim MySumario As New ProfessorSumario(IDSumario)

        If Trim(MySumario.SumarioAulasConjuntas) = "" Then
            Return ListaAlunos
        End If

        Dim MyDataSumariosAC As DataSet = DB.Select(New Aggregate(ProfessorSumario.Pk_ProfessorSumarioColumn, "IDSumario", AggregateFunction.GroupBy)).
            From(ProfessorSumario.Schema) _
                .Where(ProfessorSumario.Columns.SumarioAulasConjuntas).IsEqualTo(MySumario.SumarioAulasConjuntas).ExecuteDataSet()

        For Each MyRow As DataRow In MyDataSumariosAC.Tables(0).Rows
            ListaAlunos.AddRange(New ProfessorService().DaListaAlunosParaFaltasSumario(MyRow("IdSumario"), periodo))
        Next

        Return ListaAlunos
    End Function

    ''' <summary>
    ''' Returns the disciplines reached from one group record through its assignment, offering,
    ''' curricular offering and curriculum. GroupBy gives one DTO per discipline. The group id goes
    ''' into the fourth constructor argument as a string, and the other numeric arguments are 0.
    ''' </summary>
    Public Function DaDisciplinaParaSumarioAulasConjuntas(ByVal FKGrupoAulasConjuntas As Integer) As List(Of DTODisciplinasProfessorMenuSumariosWeb)
        Dim Disciplinas As New List(Of DTODisciplinasProfessorMenuSumariosWeb)

        Dim MyData As New DataSet
        MyData = DB.Select(New Aggregate(Disciplina.Pk_DisciplinaColumn, "IDDisciplina", AggregateFunction.GroupBy), _
                                   New Aggregate(Disciplina.NomeExtensoColumn, "Disciplina", AggregateFunction.GroupBy), _
                                   New Aggregate(Disciplina.SiglaColumn, "Abreviatura", AggregateFunction.GroupBy)).From(ProfessorTurno.Schema) _
                                                                                                                .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, ProfessorTurno.Fk_OfertaTurnoColumn) _
                                                                                                                .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                                                                                                                .InnerJoin(GrupoAulasConjunta.Fk_OfertaTurnoProfessorColumn, ProfessorTurno.Pk_ProfessorTurnoColumn) _
                                                                                                                .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
                                                                                                                .InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn) _
                                                                                                                .Where(GrupoAulasConjunta.Columns.Pk_GrupoAulasConjuntas).IsEqualTo(FKGrupoAulasConjuntas) _
                                                                                                                .ExecuteDataSet

        For Each MyRow As DataRow In MyData.Tables(0).Rows
            Disciplinas.Add(New DTODisciplinasProfessorMenuSumariosWeb(MyRow("IDDisciplina"), MyRow("Disciplina"), 0, CStr(FKGrupoAulasConjuntas), 0, 0))
        Next

        Return Disciplinas
    End Function

#End Region


End Class
End Namespace
