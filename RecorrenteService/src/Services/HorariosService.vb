Imports System.Data.SqlClient
Imports GalmelioMais.Core.SQL
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioDal
Imports TelsaTraDAL
Imports SubSonic
Namespace Services
Public Class HorariosService


    ''' <summary>
    ''' One scheduled slot of a class on a given day, flattened for display. In the shown code it is
    ''' built only by DaHorarioDia, which fills the teacher and subject names from lookups and
    ''' leaves Ano and Turma empty.
    ''' </summary>
    Public Class Horario
        Public Property Dia() As DateTime
        Public Property HoraInicio() As String
        Public Property HoraTermo() As String
        Public Property NumeroTurno() As Integer
        Public Property FK_Professor() As Integer
        Public Property FK_Turma() As Integer
        Public Property FK_Disciplina() As Integer
        Public Property Professor() As String
        Public Property Disciplina() As String
        Public Property DisciplinaExtenso() As String
        Public Property Sala() As String
        Public Property Ano() As String
        Public Property Turma() As String

        ''' <summary>
        ''' The arguments are positional, and their order is not the property order: disciplina,
        ''' then sala, then professor, then disciplinaExtenso. A caller that swaps two string
        ''' arguments compiles but puts the room in the subject field. The time of day is dropped
        ''' from Dia, and both hour strings pass through UtilService.ListarHora before they are
        ''' stored.
        ''' </summary>
        Public Sub New(dia As Date, horainicio As String, horatermo As String, numeroTurno As Integer, fkProfessor As Integer, fkTurma As Integer, fkDisciplina As Integer, disciplina As String, sala As String, professor As String, disciplinaExtenso As String, ano As String, turma As String)
            Me.Dia = dia.Date
            Me.HoraInicio = UtilService.ListarHora(horainicio)
            Me.HoraTermo = UtilService.ListarHora(horatermo)
            Me.FK_Professor = fkProfessor
            Me.FK_Turma = fkTurma
            Me.FK_Disciplina = fkDisciplina
            Me.Disciplina = disciplina
            Me.NumeroTurno = numeroTurno
            Me.Professor = professor
            Me.DisciplinaExtenso = disciplinaExtenso
            Me.Ano = ano
            Me.Turma = turma
            Me.Sala = sala
        End Sub
    End Class

    ''' <summary>
    ''' Builds the slots of one class on one day. Schedule rows for the class and date come from the
    ''' main database, teacher names from the DALIDENT database, and start and end hours from the
    ''' time slots configured for the school year. It returns an empty list when no school year
    ''' matches anoLectivo. Rows whose slot number has no configured time for that year are left
    ''' out.
    ''' </summary>
    Public Shared Function DaHorarioDia(idTurma As Integer, dia As Date, anoLectivo As Integer) As List(Of Horario)
        Dim horarios As New List(Of Horario)
        ' The " distinct " keyword is glued to the first column name because the select builder
        ' has no distinct option here. The inner join to ProfessorTurno yields one row per teacher
        ' of the turno, so a slot shared by two teachers produces two rows and two Horario
        ' entries.
        Dim query = DAL.DB.Select(" distinct " & DAL.HorarioData.Columns.Pk_HorarioDatas, DAL.HorarioData.Columns.Data, DAL.HorarioData.Columns.TempoLectivo, DAL.HorarioData.Columns.Fk_OfertaTurno, DAL.HorarioData.Columns.Fk_OfertaCurricular, DAL.OfertaTurno.Columns.Numero, DAL.Sala.Columns.Abreviatura, DAL.HorarioData.Columns.Fk_Sala, DAL.Disciplina.Columns.Pk_Disciplina, DAL.Disciplina.Columns.NomeExtenso, DAL.ProfessorTurno.Columns.Fk_Professor) _
            .From(DAL.HorarioData.Schema) _
            .InnerJoin(DAL.OfertaCurricular.Pk_OfertaCurricularColumn, DAL.HorarioData.Fk_OfertaCurricularColumn) _
            .InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn) _
            .InnerJoin(DAL.Disciplina.Pk_DisciplinaColumn, DAL.MatrizCurricular.Fk_DisciplinaColumn) _
            .InnerJoin(DAL.OfertaTurno.Pk_OfertaTurnoColumn, DAL.HorarioData.Fk_OfertaTurnoColumn) _
            .InnerJoin(DAL.ProfessorTurno.Fk_OfertaTurnoColumn, DAL.OfertaTurno.Pk_OfertaTurnoColumn) _
            .LeftOuterJoin(DAL.Sala.Pk_SalaColumn, DAL.HorarioData.Fk_SalaColumn)
        ' The filter is appended as raw SQL to the built statement so that it can use named
        ' parameters. Both bounds of the between are the same @diato, so only rows whose Data
        ' equals dia.Date are returned, for example midnight of the requested day.
        Dim dt As DataTable = Q(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, query.BuildSqlStatement & " Where " & DAL.HorarioData.Fk_TurmaColumn.QualifiedName & " = @idturma And " & DAL.HorarioData.Columns.Data & " between @diato and @diato ", Parameter("idturma", idTurma), {Parameter("diato", dia.Date)})

        ' These distinct slot numbers and teacher ids feed the IN lists of the two lookups below,
        ' so each table is read once and not once per row.
        Dim tempos = DataTables.Distinct(dt, DAL.HorarioData.Columns.TempoLectivo)
        Dim professores = DataTables.Distinct(dt, DAL.ProfessorTurno.Columns.Fk_Professor)
        Dim prof = DALIDENT.DB.Select() _
            .From(DALIDENT.Professor.Schema) _
            .Where(DALIDENT.Professor.Columns.Pk_Professor).In(professores) _
            .ExecuteAsCollection(Of DALIDENT.ProfessorCollection)()
        Dim dicPRofessores = prof.ToDictionary(Function(k) k.Pk_Professor, Function(v) v.Nome)

        Dim col = DAL.DB.Select() _
            .From(DAL.AnoLectivo.Schema) _
            .Where(DAL.AnoLectivo.Columns.Ano).IsEqualTo(anoLectivo).ExecuteAsCollection(Of DAL.AnoLectivoCollection)()
        ' Without a school-year row there are no configured slot times, so the method stops before
        ' looking them up.
        If col.Count = 0 Then Return horarios
        Dim tempolect = DAL.DB.Select() _
            .From(DAL.AnoLectivoTempoLectivo.Schema) _
            .Where(DAL.AnoLectivoTempoLectivo.Columns.Fk_AnoLectivo).IsEqualTo(col.First.Pk_AnoLectivo) _
            .And(DAL.AnoLectivoTempoLectivo.Columns.Tempo).In(tempos) _
            .ExecuteAsCollection(Of DAL.AnoLectivoTempoLectivoCollection)()

        For Each dr As DataRow In dt.Rows
            ' A row with a null slot number is matched as slot 0. It is skipped unless slot 0 is
            ' configured for the year.
            Dim tempoLectivo = tempolect.FirstOrDefault(Function(x) x.Tempo = DataRows.Try(dr, DAL.HorarioData.Columns.TempoLectivo, 0))
            If tempoLectivo IsNot Nothing Then
                Dim inicio As String = tempoLectivo.HoraInicio
                Dim final As String = tempoLectivo.HoraTermo
                ' Dia falls back to Now when the Data column is null. The subject's full name is
                ' passed both as disciplina and as disciplinaExtenso, and the room abbreviation is
                ' empty when the left join found no room.
                horarios.Add(New Horario(DataRows.Try(Of Date)(dr, DAL.HorarioData.Columns.Data, Now), inicio, final, DataRows.Try(dr, DAL.OfertaTurno.Columns.Numero, 0), DataRows.Try(dr, DAL.ProfessorTurno.Columns.Fk_Professor, 0), idTurma, DataRows.Try(dr, DAL.Disciplina.Columns.Pk_Disciplina, 0), DataRows.Try(Of String)(dr, DAL.Disciplina.Columns.NomeExtenso, ""), DataRows.Try(Of String)(dr, DAL.Sala.Columns.Abreviatura, ""), Dictionaries.Try(dicPRofessores, DataRows.Try(dr, DAL.ProfessorTurno.Columns.Fk_Professor, 0), Nothing), DataRows.Try(dr, DAL.Disciplina.Columns.NomeExtenso), "", ""))
            End If
        Next

        Return horarios
    End Function

    ''' <summary>
    ''' Returns every room from the DALIDENT database, ordered by abbreviation, as DTOs holding the
    ''' id, the abbreviation and the SalaX value.
    ''' </summary>
    Public Function DaListaDeSalas() As List(Of DALDTOs.DTOHorarioSala)
        Dim Lista As New List(Of DALDTOs.DTOHorarioSala)

        Dim salas = DALIDENT.DB.Select() _
            .From(DALIDENT.Sala.Schema) _
            .OrderAsc(DALIDENT.Sala.Columns.Abreviatura) _
            .ExecuteAsCollection(Of DALIDENT.SalaCollection)()
        For Each sala In salas
            Lista.Add(New DALDTOs.DTOHorarioSala(sala.Pk_Sala, sala.Abreviatura, sala.SalaX))
        Next

        Return Lista
    End Function

    ''' <summary>
    ''' Builds the subject choices for a class schedule, limited to curricular offers of the class
    ''' with a workload above zero. A subject taught in several turnos gets one "(T. Turnos)" entry
    ''' followed by one entry per turno. A subject with a single row gets one plain entry.
    ''' </summary>
    Public Function DaListaDisciplinasPorTurmaParaHorario(IDTurma As Integer) As List(Of DALDTOs.DTOHorarioDisciplina)

        Dim Lista As New List(Of DALDTOs.DTOHorarioDisciplina)

        Dim LReg As New List(Of String)

        ' Every column is a GROUP BY aggregate with no real aggregation, which makes the result
        ' one distinct row per combination of subject, offer, turno and matrix. Ordering by matrix
        ' id keeps each subject's turnos next to each other in the output.
        Dim RawDs = DAL.DB.Select(New Aggregate(DAL.Disciplina.Pk_DisciplinaColumn, "IDDisciplina", AggregateFunction.GroupBy),
                           New Aggregate(DAL.Disciplina.NomeExtensoColumn, "Nome", AggregateFunction.GroupBy),
                           New Aggregate(DAL.OfertaCurricular.OrdemColumn, "Ordem", AggregateFunction.GroupBy),
                           New Aggregate(DAL.OfertaCurricular.Pk_OfertaCurricularColumn, "IDOfertaCurricular", AggregateFunction.GroupBy),
                           New Aggregate(DAL.OfertaCurricular.CargaHorariaColumn, "CargaHoraria", AggregateFunction.GroupBy),
                           New Aggregate(DAL.OfertaCurricular.Fk_TurmaColumn, AggregateFunction.GroupBy),
                           New Aggregate(DAL.OfertaTurno.NumeroColumn, "NumeroTurno", AggregateFunction.GroupBy),
                           New Aggregate(DAL.OfertaTurno.Pk_OfertaTurnoColumn, "IDOfertaTurno", AggregateFunction.GroupBy),
                           New Aggregate(DAL.Disciplina.SiglaColumn, "NomeAbreviado", AggregateFunction.GroupBy),
                           New Aggregate(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, "IDMatriz", AggregateFunction.GroupBy),
                           New Aggregate(DAL.MatrizCurricular.Fk_ComponenteFormacaoColumn, "IDComponenteFormacao", AggregateFunction.GroupBy),
                           New Aggregate(DAL.MatrizCurricular.Fk_GrupoOpcaoDisciplinarColumn, "IDGrupoOpcaoDisciplinar", AggregateFunction.GroupBy)) _
            .From(DAL.OfertaCurricular.Schema) _
            .InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn) _
            .InnerJoin(DAL.Disciplina.Pk_DisciplinaColumn, DAL.MatrizCurricular.Fk_DisciplinaColumn) _
            .InnerJoin(DAL.OfertaTurno.Fk_OfertaCurricularColumn, DAL.OfertaCurricular.Pk_OfertaCurricularColumn) _
            .Where(DAL.OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma) _
            .And(DAL.OfertaCurricular.Columns.CargaHoraria).IsGreaterThan(0) _
            .OrderAsc(DAL.MatrizCurricular.Columns.Pk_MatrizCurricular) _
            .ExecuteDataSet


        ' IDComponenteFormacao stays 0 when the column is null. The 0 is then part of both the
        ' control key and the sibling filter below.
        For Each Rec As DataRow In RawDs.Tables(0).Rows

            Dim IDComponenteFormacao = 0
            Dim ComponenteFormacao = ""
            If Rec("IDComponenteFormacao") IsNot DBNull.Value Then
                ' The " - F. Técnica" suffix is added only when the component id is 14 and a
                ' disciplinary option group is also set. It is appended to both the header label
                ' and the turno label.
                If CInt(Rec("IDComponenteFormacao")) = 14 And Rec("IDGrupoOpcaoDisciplinar") IsNot DBNull.Value Then
                    ComponenteFormacao = " - F. Técnica"
                End If
                IDComponenteFormacao = CInt(Rec("IDComponenteFormacao"))
            End If

            Dim Turno = ""
            Dim TurmaFilha = ""
            ' The control key is subject id and component id joined by a pipe, for example "5|14".
            ' The option group is not part of this key.
            Dim CntrId = CStr(Rec("IDDisciplina")) & "|" & IDComponenteFormacao
            ' Finds every row of the same subject, component and option group. ISNULL maps nulls
            ' to 0 on both sides, so rows with no group are compared as group 0, which matches the
            ' DataRows.Try default.
            Dim TmpTurmasFilhas = RawDs.Tables(0).Select(
                "IDDisciplina = " & CInt(Rec("IDDisciplina")) & " AND ISNULL(IDComponenteFormacao, 0) = " & IDComponenteFormacao & " AND ISNULL(IDGrupoOpcaoDisciplinar, 0) = " & DataRows.Try(Rec, "IDGrupoOpcaoDisciplinar", 0))
            ' Several matching rows mean the subject is split into turnos. For example, subject 5
            ' with turnos 1 and 2 gives "Nome (T. Turnos)" and "Nome (T1)" for the first row, then
            ' only "Nome (T2)" for the second row, because LReg already holds "5|14".
            If TmpTurmasFilhas.Length > 1 Then
                If Not LReg.Contains(CntrId) Then
                    LReg.Add(CntrId)
                    TurmaFilha = CStr(Rec("Nome")) & " (T. Turnos)" & ComponenteFormacao
                End If
                Turno = CStr(Rec("Nome")) & " (T" & CStr(Rec("NumeroTurno")) & ")" & ComponenteFormacao
            Else
                Turno = CStr(Rec("Nome")) & ComponenteFormacao
            End If

            If TurmaFilha <> "" Then
                ' The "all turnos" header entry carries 0 for turno number and turno id, and the
                ' real offer id. It is always added just before the first turno entry of the same
                ' subject.
                Lista.Add(New DALDTOs.DTOHorarioDisciplina(True, IDTurma, CInt(Rec("IDDisciplina")), CStr(Rec("NomeAbreviado")), TurmaFilha, 0, CInt(Rec("IDMatriz")), 0, 0, CInt(Rec("IDOfertaCurricular"))))
            End If
            Lista.Add(New DALDTOs.DTOHorarioDisciplina(True, IDTurma, CInt(Rec("IDDisciplina")), CStr(Rec("NomeAbreviado")), Turno, 0, CInt(Rec("IDMatriz")), CInt(Rec("NumeroTurno")), CInt(Rec("IDOfertaTurno")), CInt(Rec("IDOfertaCurricular"))))
        Next

        Return Lista

    End Function


    ''' <summary>
    ''' Builds the weekly grid of a class. There is one DTOHorarioSemanal per slot number, and each
    ''' has a cell per weekday holding the subjects booked in that slot. Six dates are read from
    ''' datas by position. Each cell is filed under the weekday of its date and keyed by date plus
    ''' slot number in dicHorarioDatas. When dataFiltro is given, only rows modified on or after it
    ''' are read.
    ''' </summary>
    Public Function DaListaHorario(AnoLectivo As Integer, idTurma As Integer, datas As List(Of Date), inicioPriPeriodo As Date, termoTerPeriodo As Date, dataFiltro As Date?) As List(Of DALDTOs.DTOHorarioSemanal)
        Dim dic As New Dictionary(Of Integer, DALDTOs.DTOHorarioSemanal)

        ' Defaults to 15 slots when the school year has no configured slots or its highest slot is
        ' null. Because the query is sorted descending, the first row holds the highest slot
        ' number.
        Dim maxTempos As Integer = 15

        Dim dstemp = DAL.DB.Select(DAL.AnoLectivoTempoLectivo.Columns.Tempo) _
        .From(DAL.AnoLectivoTempoLectivo.Schema) _
            .InnerJoin(DAL.AnoLectivo.Pk_AnoLectivoColumn, DAL.AnoLectivoTempoLectivo.Fk_AnoLectivoColumn) _
            .Where(DAL.AnoLectivo.Columns.Ano).IsEqualTo(AnoLectivo) _
            .OrderDesc(DAL.AnoLectivoTempoLectivo.Columns.Tempo).ExecuteDataSet

        If dstemp.Tables(0).Rows.Count <> 0 Then
            If dstemp.Tables(0).Rows(0)(0) IsNot DBNull.Value Then
                maxTempos = CInt(dstemp.Tables(0).Rows(0)(0))
            End If
        End If

        Dim query = DAL.DB.Select(DAL.HorarioData.Columns.Pk_HorarioDatas, DAL.HorarioData.Columns.Data, DAL.HorarioData.Columns.TempoLectivo, DAL.HorarioData.Columns.Fk_OfertaTurno, DAL.HorarioData.Columns.Fk_Sala, DAL.HorarioData.Columns.Fk_OfertaCurricular) _
                                .From(DAL.HorarioData.Schema) _
                                .Where(DAL.HorarioData.Columns.Fk_Turma).IsEqualTo(idTurma) _
                                .And(DAL.HorarioData.Columns.Data).In(datas)
        ' The modified-on condition is chained onto the same query object before ordering and
        ' execution, so it narrows the IN list of dates.
        If dataFiltro.HasValue Then
            query.And(DAL.HorarioData.ModifiedOnColumn.QualifiedName).IsGreaterThanOrEqualTo(dataFiltro.Value)
        End If
        Dim ds = query.OrderAsc(DAL.HorarioData.Columns.Data) _
                                .ExecuteDataSet


        Dim ods = DAL.DB.Select(New Aggregate(DAL.Disciplina.Columns.Sigla, "Sigla", AggregateFunction.GroupBy),
                                New Aggregate(DAL.Disciplina.Columns.Pk_Disciplina, "Pk_Disciplina", AggregateFunction.GroupBy),
                                New Aggregate(DAL.OfertaTurno.Columns.Numero, "Numero", AggregateFunction.GroupBy),
                                New Aggregate(DAL.OfertaTurno.Columns.Pk_OfertaTurno, "Pk_OfertaTurno", AggregateFunction.GroupBy),
                                New Aggregate(DAL.OfertaTurno.Columns.Fk_OfertaCurricular, "FK_OfertaCurricular", AggregateFunction.GroupBy)) _
            .From(DAL.OfertaCurricular.Schema) _
            .InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn) _
            .InnerJoin(DAL.Disciplina.Pk_DisciplinaColumn, DAL.MatrizCurricular.Fk_DisciplinaColumn) _
            .InnerJoin(DAL.OfertaTurno.Fk_OfertaCurricularColumn, DAL.OfertaCurricular.Pk_OfertaCurricularColumn) _
            .Where(DAL.OfertaTurno.Columns.Pk_OfertaTurno).In(DataTables.Distinct(Of Integer)(ds.Tables(0), DAL.HorarioData.Columns.Fk_OfertaTurno)) _
            .ExecuteDataSet

        Dim tempOc As New List(Of Integer)
        Dim ards As DataRow()
        ' Rows with turno 0 are bookings made against a curricular offer with no turno. Their
        ' offer ids are collected so that their abbreviations can be fetched separately.
        ards = ds.Tables(0).Select("FK_OfertaTurno = 0")

        For Each dr As DataRow In ards
            tempOc.Add(CInt(dr("FK_OfertaCurricular")))
        Next

        Dim ocds = DAL.DB.Select(New Aggregate(DAL.Disciplina.Columns.Sigla, "Sigla", AggregateFunction.GroupBy),
                                New Aggregate(DAL.Disciplina.Columns.Pk_Disciplina, "Pk_Disciplina", AggregateFunction.GroupBy),
                                New Aggregate(DAL.OfertaCurricular.Columns.Pk_OfertaCurricular, "Pk_OfertaCurricular", AggregateFunction.GroupBy)) _
            .From(DAL.OfertaCurricular.Schema) _
            .InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn) _
            .InnerJoin(DAL.Disciplina.Pk_DisciplinaColumn, DAL.MatrizCurricular.Fk_DisciplinaColumn) _
            .Where(DAL.OfertaCurricular.Columns.Pk_OfertaCurricular).In(tempOc) _
            .ExecuteDataSet

        For Each dr As DataRow In ocds.Tables(0).Rows
            ods.Tables(0).Rows.Add(CStr(dr("Sigla")), CInt(dr("PK_Disciplina")), 0, 0, CInt(dr("Pk_OfertaCurricular")))
        Next
        ods.AcceptChanges()


        ' All rooms are loaded once and indexed by id, so each cell's room abbreviation is a
        ' dictionary lookup and not a query.
        Dim listadesalas As New Dictionary(Of Integer, DALIDENT.Sala)
        For Each sala In (New DALIDENT.SalaCollection().Load())
            listadesalas(sala.Pk_Sala) = sala
        Next

        Dim dicHorarioDatas As New Dictionary(Of String, DALDTOs.DTOHorarioDatas)

        ' Indexes 0 to 5 mean datas must hold at least six dates. The weekday cell is chosen from
        ' each date's DayOfWeek, not from its index, so a Sunday date fills no cell. Only slots 1
        ' to maxTempos are visited, and rows stored under a higher slot number do not appear in
        ' the grid.
        For index As Integer = 0 To 5
            For i As Integer = 1 To maxTempos

                ' The DataTable filter needs a date literal in #month/day/year# form, whatever the
                ' current culture, so the date is assembled from its parts. For example, the 3rd
                ' of March in some year becomes #3/3/year#.
                Dim rows As DataRow() = ds.Tables(0).Select(DAL.HorarioData.Columns.TempoLectivo & " = " & i & " AND " & DAL.HorarioData.Columns.Data & " = #" & datas(index).Month & "/" & datas(index).Day & "/" & datas(index).Year & "#")
                ' An empty slot still gets a cell, so the grid has an entry for every slot on
                ' every day. Its detail list is replaced with a new empty list.
                If rows.Count = 0 Then
                    Dim horarioSemanal As New DALDTOs.DTOHorarioSemanal
                    Dim tempo = i

                    If Not dic.ContainsKey(tempo) Then
                        dic(tempo) = New DALDTOs.DTOHorarioSemanal
                    End If

                    horarioSemanal = dic(tempo)
                    horarioSemanal.Tempo = tempo
                    horarioSemanal.FK_Turma = idTurma

                    'key date
                    Dim key As String = datas(index).ToShortDateString & CStr(tempo)
                    If Not dicHorarioDatas.ContainsKey(key) Then
                        dicHorarioDatas(key) = New DALDTOs.DTOHorarioDatas
                    End If

                    Dim dtoDados As DALDTOs.DTOHorarioDatas = dicHorarioDatas(key)
                    dtoDados.Data = datas(index)
                    dtoDados.DetalhesHorario = New List(Of DALDTOs.DTOHorarioDatasDetalhes)

                    Select Case datas(index).DayOfWeek
                        Case DayOfWeek.Monday
                            horarioSemanal.Segunda = dtoDados
                        Case DayOfWeek.Tuesday
                            horarioSemanal.Terca = dtoDados
                        Case DayOfWeek.Wednesday
                            horarioSemanal.Quarta = dtoDados
                        Case DayOfWeek.Thursday
                            horarioSemanal.Quinta = dtoDados
                        Case DayOfWeek.Friday
                            horarioSemanal.Sexta = dtoDados
                        Case DayOfWeek.Saturday
                            horarioSemanal.Sabado = dtoDados
                    End Select

                Else

                    For Each dr As DataRow In rows

                        Dim horarioSemanal As New DALDTOs.DTOHorarioSemanal
                        Dim tempo = CInt(dr(DAL.HorarioData.Columns.TempoLectivo))

                        If Not dic.ContainsKey(tempo) Then
                            dic(tempo) = New DALDTOs.DTOHorarioSemanal
                        End If


                        horarioSemanal = dic(tempo)
                        horarioSemanal.Tempo = tempo
                        horarioSemanal.FK_Turma = idTurma

                        'disciplinas
                        Dim disciplinas As New List(Of DALDTOs.DTOHorarioDatasDetalhes)
                        Dim sig = ods.Tables(0).Select("Fk_OfertaCurricular = " & CInt(dr(DAL.HorarioData.Columns.Fk_OfertaCurricular)) & " AND Pk_OfertaTurno = " & CInt(dr(DAL.HorarioData.Columns.Fk_OfertaTurno)))
                        For Each s As DataRow In sig
                            Dim NumeroTurno = CInt(s("Numero"))
                            Dim sigla As String = ""

                            ' Counts the lookup rows of the same curricular offer. More than one
                            ' row means the offer has several turnos, so the abbreviation gets the
                            ' turno number: for example "MAT" with turno 2 becomes "MAT T(2)".
                            ' Number 0 keeps the bare abbreviation.
                            Dim sig2 = ods.Tables(0).Select("Fk_OfertaCurricular = " & CInt(dr(DAL.HorarioData.Columns.Fk_OfertaCurricular)) & "")
                            If sig2.Length > 1 Then
                                If NumeroTurno = 0 Then
                                    sigla = CStr(s("Sigla"))
                                Else
                                    sigla = CStr(s("Sigla")) & " T(" & NumeroTurno & ")"
                                End If
                            Else
                                sigla = CStr(s("Sigla"))
                            End If

                            Dim sala As String = ""
                            ' A room id that is not among the loaded rooms, for example 0, leaves
                            ' the abbreviation empty. The id is still stored in the detail.
                            If listadesalas.ContainsKey(CInt(dr(DAL.HorarioData.Columns.Fk_Sala))) Then
                                sala = listadesalas(CInt(dr(DAL.HorarioData.Columns.Fk_Sala))).Abreviatura
                            End If
                            disciplinas.Add(New DALDTOs.DTOHorarioDatasDetalhes(CInt(dr(DAL.HorarioData.Columns.Pk_HorarioDatas)), CInt(dr(DAL.HorarioData.Columns.Fk_OfertaTurno)), sigla, CInt(dr(DAL.HorarioData.Columns.Fk_Sala)), sala, CInt(dr(DAL.HorarioData.Columns.Fk_OfertaCurricular))))
                        Next

                        'key date
                        Dim key As String = datas(index).ToShortDateString & CStr(tempo)
                        If Not dicHorarioDatas.ContainsKey(key) Then
                            dicHorarioDatas(key) = New DALDTOs.DTOHorarioDatas
                        End If
                        Dim dtoDados As DALDTOs.DTOHorarioDatas = dicHorarioDatas(key)
                        dtoDados.Data = datas(index)
                        dtoDados.DetalhesHorario.AddRange(disciplinas)

                        'dados
                        Select Case datas(index).DayOfWeek
                            Case DayOfWeek.Monday
                                horarioSemanal.Segunda = dtoDados
                            Case DayOfWeek.Tuesday
                                horarioSemanal.Terca = dtoDados
                            Case DayOfWeek.Wednesday
                                horarioSemanal.Quarta = dtoDados
                            Case DayOfWeek.Thursday
                                horarioSemanal.Quinta = dtoDados
                            Case DayOfWeek.Friday
                                horarioSemanal.Sexta = dtoDados
                            Case DayOfWeek.Saturday
                                horarioSemanal.Sabado = dtoDados
                        End Select

                    Next

                End If

            Next

        Next


        ' One weekly row per slot number that was visited or found.
        Return dic.Values.ToList

    End Function

    ''' <summary>
    ''' Builds the same grid for a teacher across a date range, grouping every booking of the
    ''' teacher's turnos by slot number. Rows are read in date order and each is filed under its own
    ''' weekday. When the range spans several weeks, each weekday cell of a slot ends up pointing at
    ''' the latest date's entry.
    ''' </summary>
    Public Function DaListaHorarioProfessor(AnoLectivo As Integer, idProfessor As Integer, inicioPriPeriodo As Date, termoTerPeriodo As Date) As List(Of DALDTOs.DTOHorarioSemanal)
        Dim dic As New Dictionary(Of Integer, DALDTOs.DTOHorarioSemanal)


        Dim dstemp = DAL.DB.Select(DAL.AnoLectivoTempoLectivo.Columns.Tempo) _
        .From(DAL.AnoLectivoTempoLectivo.Schema) _
            .InnerJoin(DAL.AnoLectivo.Pk_AnoLectivoColumn, DAL.AnoLectivoTempoLectivo.Fk_AnoLectivoColumn) _
            .Where(DAL.AnoLectivo.Columns.Ano).IsEqualTo(AnoLectivo) _
            .OrderDesc(DAL.AnoLectivoTempoLectivo.Columns.Tempo).ExecuteDataSet

        Dim maxTempos As Integer = 15
        If dstemp.Tables(0).Rows.Count <> 0 Then
            If dstemp.Tables(0).Rows(0)(0) IsNot DBNull.Value Then
                maxTempos = CInt(dstemp.Tables(0).Rows(0)(0))
            End If
        End If

        Dim ds = DAL.DB.Select(DAL.HorarioData.Columns.Pk_HorarioDatas, DAL.HorarioData.Columns.Data, DAL.HorarioData.Columns.TempoLectivo, DAL.HorarioData.Columns.Fk_OfertaTurno, DAL.HorarioData.Columns.Fk_Turma, DAL.HorarioData.Columns.Fk_Sala, DAL.HorarioData.Columns.Fk_OfertaCurricular) _
                                .From(DAL.HorarioData.Schema) _
                                .InnerJoin(DAL.OfertaTurno.Pk_OfertaTurnoColumn, DAL.HorarioData.Fk_OfertaTurnoColumn) _
                                .InnerJoin(DAL.ProfessorTurno.Fk_OfertaTurnoColumn, DAL.OfertaTurno.Pk_OfertaTurnoColumn) _
                                .Where(DAL.ProfessorTurno.Columns.Fk_Professor).IsEqualTo(idProfessor) _
                                .And(DAL.HorarioData.Columns.Data).IsBetweenAnd(inicioPriPeriodo, termoTerPeriodo) _
                                .OrderAsc(DAL.HorarioData.Columns.Data) _
                                .ExecuteDataSet

        Dim ods = DAL.DB.Select(New Aggregate(DAL.Disciplina.Columns.Sigla, "Sigla", AggregateFunction.GroupBy),
                                New Aggregate(DAL.Disciplina.Columns.Pk_Disciplina, "Pk_Disciplina", AggregateFunction.GroupBy),
                                New Aggregate(DAL.OfertaTurno.Columns.Numero, "Numero", AggregateFunction.GroupBy),
                                New Aggregate(DAL.OfertaTurno.Columns.Pk_OfertaTurno, "Pk_OfertaTurno", AggregateFunction.GroupBy),
                                New Aggregate(DAL.OfertaTurno.Columns.Fk_OfertaCurricular, "FK_OfertaCurricular", AggregateFunction.GroupBy)) _
            .From(DAL.OfertaCurricular.Schema) _
            .InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn) _
            .InnerJoin(DAL.Disciplina.Pk_DisciplinaColumn, DAL.MatrizCurricular.Fk_DisciplinaColumn) _
            .InnerJoin(DAL.OfertaTurno.Fk_OfertaCurricularColumn, DAL.OfertaCurricular.Pk_OfertaCurricularColumn) _
            .Where(DAL.OfertaTurno.Columns.Pk_OfertaTurno).In(DataTables.Distinct(Of Integer)(ds.Tables(0), DAL.HorarioData.Columns.Fk_OfertaTurno)) _
            .ExecuteDataSet

        Dim tempOc As New List(Of Integer)
        Dim ards As DataRow()
        ards = ds.Tables(0).Select("FK_OfertaTurno = 0")

        For Each dr As DataRow In ards
            tempOc.Add(CInt(dr("FK_OfertaCurricular")))
        Next

        Dim ocds = DAL.DB.Select(New Aggregate(DAL.Disciplina.Columns.Sigla, "Sigla", AggregateFunction.GroupBy),
                                New Aggregate(DAL.Disciplina.Columns.Pk_Disciplina, "Pk_Disciplina", AggregateFunction.GroupBy),
                                New Aggregate(DAL.OfertaCurricular.Columns.Pk_OfertaCurricular, "Pk_OfertaCurricular", AggregateFunction.GroupBy)) _
            .From(DAL.OfertaCurricular.Schema) _
            .InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn) _
            .InnerJoin(DAL.Disciplina.Pk_DisciplinaColumn, DAL.MatrizCurricular.Fk_DisciplinaColumn) _
            .Where(DAL.OfertaCurricular.Columns.Pk_OfertaCurricular).In(tempOc) _
            .ExecuteDataSet

        For Each dr As DataRow In ocds.Tables(0).Rows
            ods.Tables(0).Rows.Add(CStr(dr("Sigla")), CInt(dr("PK_Disciplina")), 0, 0, CInt(dr("Pk_OfertaCurricular")))
        Next
        ods.AcceptChanges()


        Dim listadesalas As New Dictionary(Of Integer, DALIDENT.Sala)
        For Each sala In (New DALIDENT.SalaCollection().Load())
            listadesalas(sala.Pk_Sala) = sala
        Next

        Dim dicHorarioDatas As New Dictionary(Of String, DALDTOs.DTOHorarioDatas)

        For Each dr As DataRow In ds.Tables(0).Rows

            Dim horarioSemanal As DALDTOs.DTOHorarioSemanal
            Dim tempo = CInt(dr(DAL.HorarioData.Columns.TempoLectivo))

            If Not dic.ContainsKey(tempo) Then
                dic(tempo) = New DALDTOs.DTOHorarioSemanal
            End If

            horarioSemanal = dic(tempo)
            horarioSemanal.Tempo = tempo
            ' The class id of a weekly row is overwritten by each booking in that slot, so it
            ' holds the class of the last row read for that slot.
            horarioSemanal.FK_Turma = DataRows.Try(dr, DAL.HorarioData.Columns.Fk_Turma, 0)

            'disciplinas
            Dim disciplinas As New List(Of DALDTOs.DTOHorarioDatasDetalhes)
            Dim sig = ods.Tables(0).Select("Fk_OfertaCurricular = " & CInt(dr(DAL.HorarioData.Columns.Fk_OfertaCurricular)) & " AND Pk_OfertaTurno = " & CInt(dr(DAL.HorarioData.Columns.Fk_OfertaTurno)))
            For Each s As DataRow In sig
                Dim NumeroTurno = CInt(s("Numero"))
                Dim sigla As String = ""
                Dim sala As String = ""

                Dim sig2 = ods.Tables(0).Select("Fk_OfertaCurricular = " & CInt(dr(DAL.HorarioData.Columns.Fk_OfertaCurricular)) & "")
                If sig2.Length > 1 Then
                    If NumeroTurno = 0 Then
                        sigla = CStr(s("Sigla"))
                    Else
                        sigla = CStr(s("Sigla")) & " T(" & NumeroTurno & ")"
                    End If
                Else
                    sigla = CStr(s("Sigla"))
                End If

                If listadesalas.ContainsKey(CInt(dr(DAL.HorarioData.Columns.Fk_Sala))) Then

                    sala = listadesalas(CInt(dr(DAL.HorarioData.Columns.Fk_Sala))).Abreviatura

                End If

                disciplinas.Add(New DALDTOs.DTOHorarioDatasDetalhes(CInt(dr(DAL.HorarioData.Columns.Pk_HorarioDatas)), CInt(dr(DAL.HorarioData.Columns.Fk_OfertaTurno)), sigla, CInt(dr(DAL.HorarioData.Columns.Fk_Sala)), sala, CInt(dr(DAL.HorarioData.Columns.Fk_OfertaCurricular))))
            Next
            ' The cell key is the short date string plus the slot number, as in DaListaHorario. A
            ' null date uses the default Date value.
            Dim key As String = DataRows.Try(Of Date)(dr, DAL.HorarioData.Columns.Data, Nothing).ToShortDateString & CStr(tempo)

            'key date
            If Not dicHorarioDatas.ContainsKey(key) Then
                dicHorarioDatas(key) = New DALDTOs.DTOHorarioDatas
            End If
            Dim dtoDados As DALDTOs.DTOHorarioDatas = dicHorarioDatas(key)
            dtoDados.Data = DataRows.Try(Of Date)(dr, DAL.HorarioData.Columns.Data, Nothing)
            dtoDados.DetalhesHorario.AddRange(disciplinas)

            'dados
            Select Case dtoDados.Data.DayOfWeek
                Case DayOfWeek.Monday
                    horarioSemanal.Segunda = dtoDados
                Case DayOfWeek.Tuesday
                    horarioSemanal.Terca = dtoDados
                Case DayOfWeek.Wednesday
                    horarioSemanal.Quarta = dtoDados
                Case DayOfWeek.Thursday
                    horarioSemanal.Quinta = dtoDados
                Case DayOfWeek.Friday
                    horarioSemanal.Sexta = dtoDados
                Case DayOfWeek.Saturday
                    horarioSemanal.Sabado = dtoDados
            End Select


        Next

        Return dic.Values.ToList

    End Function

    ''' <summary>
    ''' A room can be removed only when no schedule row refers to it. The record is loaded by its
    ''' room column, and IsNew stays true when nothing was found.
    ''' </summary>
    Public Function VerificaPodeApagarSala(IDSala As Integer) As Boolean


        Dim hd As New DAL.HorarioData(DAL.HorarioData.Columns.Fk_Sala, IDSala)
        If hd.IsNew Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Repeats a weekly template up to the end of the third term. It first deletes every schedule
    ''' row of the class from the next Monday onward. Then it creates rows for each teaching day,
    ''' skipping the two breaks between terms, holidays and Sundays. All new rows are written
    ''' together by a single BatchSave at the end.
    ''' </summary>
    Public Sub CopiaHorarioParaFuturo(listaOriginal As List(Of DALDTOs.DTOHorarioSemanal), dataTermoTerPeriodo As Date)

        Dim utilSrv As New UtilService

        ' An empty template returns before anything is deleted.
        If listaOriginal.Count = 0 Then Return

        ' The class is taken from the first template row. Its school year supplies the end and
        ' start dates of the terms, and these define the two breaks.
        Dim tur As New DAL.Turma(listaOriginal.First.FK_Turma)
        Dim ano As New DAL.AnoLectivo(DAL.AnoLectivo.Columns.Ano, tur.AnoLectivo)

        Dim LPeriodos As New List(Of System.Tuple(Of Date, Date))
        LPeriodos.Add(New System.Tuple(Of Date, Date)(ano.P1DataFim, ano.P2DataInicio))
        LPeriodos.Add(New System.Tuple(Of Date, Date)(ano.P2DataFim, ano.P3DataInicio))

        ' Two days after the template's Saturday is the Monday that follows. The first template
        ' row must therefore have a Saturday cell with its date set.
        Dim dataInicio = listaOriginal(0).Sabado.Data.AddDays(2) 'segunda

        Dim col As New DAL.HorarioDataCollection
        ' The delete runs at once, before any row is built. If an exception occurs before
        ' BatchSave, the deleted range stays empty.
        ApagaRegistosApartirDe(dataInicio, listaOriginal(0).FK_Turma)

        'corre dias do ano a frente para copiar
        For i1 As Integer = 0 To CInt(DateDiff(DateInterval.Day, dataInicio, dataTermoTerPeriodo))

            ' The day offset runs from 0 up to and including the day count. For example, a Monday
            ' start with the term ending ten days later visits eleven days.
            Dim dia As Date = dataInicio.AddDays(i1)
            'VERIFICA SE ESTA DENTRO DE PERYIODO SEM AULAS
            If LPeriodos.Any(Function(x) dia.IsBetween(x.Item1, x.Item2)) Then Continue For
            ' Days inside either break, as tested by IsBetween, and days reported as holidays by
            ' UtilService get no rows.
            If utilSrv.DiaFeriado(dia) Then Continue For

            'Se for aqui e ussuall porque é dia de aula
            For Each semana In listaOriginal

                Dim LDets As New List(Of DALDTOs.DTOHorarioDatasDetalhes)
                ' Continue For in the Sunday case moves on to the next template row. Every
                ' template row is skipped in the same way, so Sundays never get rows.
                Select Case dia.DayOfWeek
                    Case DayOfWeek.Monday
                        LDets = semana.Segunda.DetalhesHorario
                    Case DayOfWeek.Tuesday
                        LDets = semana.Terca.DetalhesHorario
                    Case DayOfWeek.Wednesday
                        LDets = semana.Quarta.DetalhesHorario
                    Case DayOfWeek.Thursday
                        LDets = semana.Quinta.DetalhesHorario
                    Case DayOfWeek.Friday
                        LDets = semana.Sexta.DetalhesHorario
                    Case DayOfWeek.Saturday
                        LDets = semana.Sabado.DetalhesHorario
                    Case DayOfWeek.Sunday
                        Continue For


                End Select

                'ROW
                For Each det In LDets

                    ' Each copy is a new record carrying the template's turno, room, curricular
                    ' offer and slot, placed on the current day for the template's class.
                    Dim h As New DAL.HorarioData
                    h.Data = dia
                    h.Fk_OfertaTurno = det.Fk_OfertaTurno
                    h.Fk_Sala = det.FK_Sala
                    h.Fk_Turma = semana.FK_Turma
                    h.TempoLectivo = semana.Tempo
                    h.Fk_OfertaCurricular = det.FK_OfertaCurricular
                    col.Add(h)

                Next

            Next

        Next

        col.BatchSave()

    End Sub

    ''' <summary>
    ''' Each room DTO is loaded by its id, its abbreviation and SalaX are overwritten, and it is
    ''' saved on its own, one database call per room.
    ''' </summary>
    Public Sub GravaSalas(L As List(Of DALDTOs.DTOHorarioSala))
        For Each x As DALDTOs.DTOHorarioSala In L
            Dim sal As New DAL.Sala(x.PK_Sala)
            sal.Abreviatura = x.Abreviatura
            sal.SalaX = x.Sala
            sal.Save()

        Next

    End Sub

    ''' <summary>
    ''' Writes one cell's details for a class and slot. Each detail is loaded by its PK_HorarioDatas
    ''' and every field is overwritten from the cell. An id that matches a row updates that row. All
    ''' rows are then saved in one batch.
    ''' </summary>
    Public Sub CriarDisciplinaSenaoExistir(horario As DALDTOs.DTOHorarioDatas, fkTurma As Integer, tempo As Integer)
        Dim col As New DAL.HorarioDataCollection
        For Each disc As DALDTOs.DTOHorarioDatasDetalhes In horario.DetalhesHorario

            Dim h As New DAL.HorarioData(disc.PK_HorarioDatas)
            h.Data = horario.Data
            h.Fk_OfertaTurno = disc.Fk_OfertaTurno
            h.Fk_Sala = disc.FK_Sala
            h.Fk_Turma = fkTurma
            h.TempoLectivo = tempo
            h.Fk_OfertaCurricular = disc.FK_OfertaCurricular
            col.Add(h)
        Next

        col.BatchSave()

    End Sub

    ''' <summary>
    ''' Deletes the schedule rows whose ids are listed, in one DELETE with an IN clause.
    ''' </summary>
    Public Sub ApagaDisciplinaSeNaoChecked(idsHorario As List(Of Integer))
        DAL.DB.Delete.From(DAL.HorarioData.Schema) _
            .Where(DAL.HorarioData.Columns.Pk_HorarioDatas) _
            .In(idsHorario) _
            .Execute()
    End Sub

    ''' <summary>
    ''' Deletes the room by primary key. Use VerificaPodeApagarSala first to see whether schedule
    ''' rows still refer to it.
    ''' </summary>
    Public Sub ApagaSala(IDSala As Integer)


        ActiveRecord(Of DAL.Sala).Delete(IDSala)

    End Sub

    ''' <summary>
    ''' Removes every schedule row of the class dated on or after the given date.
    ''' CopiaHorarioParaFuturo calls it before writing the new rows.
    ''' </summary>
    Private Sub ApagaRegistosApartirDe(data As Date, idTurma As Integer)
        DAL.DB.Delete.From(DAL.HorarioData.Schema) _
            .Where(DAL.HorarioData.Columns.Fk_Turma).IsEqualTo(idTurma) _
            .And(DAL.HorarioData.Columns.Data).IsGreaterThanOrEqualTo(data).Execute()

    End Sub

    ''' <summary>
    ''' Deletes the class's rows whose Data equals the given value exactly, time included. A value
    ''' with a time of day matches only rows stored with that same time.
    ''' </summary>
    Public Sub ApagaRegistoDia(data As Date, idTurma As Integer, NomeFicheiro As String, Ficheiro() As Byte)
        DAL.DB.Delete.From(DAL.HorarioData.Schema) _
            .Where(DAL.HorarioData.Columns.Fk_Turma).IsEqualTo(idTurma) _
            .And(DAL.HorarioData.Columns.Data).IsEqualTo(data).Execute()

    End Sub

    ''' <summary>
    ''' Deletes the class's rows on every date from dataInicio to DataFim, inclusive, that falls on
    ''' the same weekday as dataInicio. For example, a Wednesday start with an end two weeks later
    ''' matches offsets 0, 7 and 14, giving three DELETE statements.
    ''' </summary>
    Public Sub ApagaRegistoDiaDaSemana(dataInicio As Date, DataFim As Date, idTurma As Integer, NomeFicheiro As String, Ficheiro() As Byte)

        Dim dayweeek = dataInicio.DayOfWeek

        For i As Integer = 0 To CInt(DateDiff(DateInterval.Day, dataInicio, DataFim))

            Dim dia As Date = DateAdd(DateInterval.Day, i, dataInicio)
            ' A separate DELETE is issued for each matching day, so other weekdays inside the
            ' range are left untouched.
            If dia.DayOfWeek = dayweeek Then
                DAL.DB.Delete.From(DAL.HorarioData.Schema) _
                    .Where(DAL.HorarioData.Columns.Fk_Turma).IsEqualTo(idTurma) _
                    .And(DAL.HorarioData.Columns.Data).IsEqualTo(dia).Execute()

            End If
        Next

    End Sub

End Class
End Namespace
