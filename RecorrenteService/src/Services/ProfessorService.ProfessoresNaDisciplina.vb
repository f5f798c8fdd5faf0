' Stores and reads a professor's teaching records through the SubSonic generated data classes:
' meeting minutes (actas) with their agenda and other-element rows, summaries per professor and
' class, and the assignment of professors to shifts of a curricular offer. Each write opens a
' record by its key, sets its fields and calls Save. A parent is saved before its children so the
' children can copy the parent's key. Reads build SubSonic queries and turn the returned rows into
' DTOs, falling back to today's date or False when nothing matches. Professor records come from
' the separate DALIDENT data layer, and for shift lists they are matched to shift rows in memory.
Imports GalmelioDal
Imports RecorrenteService.DALDTOs
Imports TelsaTraDAL.DAL
Imports SubSonic
Imports GalmelioMais.Core.Extensions.Data

Namespace Services
Partial Public Class ProfessorService

    ''' <summary>
    ''' Saves a pedagogical-team acta and then each of its agenda and other-element rows. The acta
    ''' must be saved first, because every child takes its foreign key from objActa after Save. Rows
    ''' already stored but absent from ListaOrdem or ListaOutros are left as they are, since nothing
    ''' here deletes. Passing Nothing for either list makes the For Each throw after the acta has
    ''' already been saved.
    ''' </summary>
    Public Sub GravaActaEquipaPegagogica(ByVal IDActa As Integer, ByVal IDTurma As Integer, ByVal Data As Date, ByVal Hora As String, ByVal IDPresidente As Integer, ByVal IDSecretario As Integer, ByVal TextoActa As String, ByVal Bloqueada As Boolean, ByVal ListaOrdem As List(Of DTOActasOrdemTrabalho), ByVal ListaOutros As List(Of DTOActasOutrosElementos))

        ' O 1º elemento que é relativo à tabela das Actas
        Dim objActa As New EquipaPedagogicaActa(IDActa)
        objActa.Fk_Turma = IDTurma
        objActa.Data = Data
        objActa.Hora = Hora
        objActa.Fk_Presidente = IDPresidente
        objActa.Fk_Secretario = IDSecretario
        objActa.Acta = TextoActa
        objActa.ActaBloqueada = Bloqueada
        objActa.Save()

        ' O 2º elemento que é a ordem de trabalhos de cada acta
        For Each Ordem As DTOActasOrdemTrabalho In ListaOrdem
            ' Each agenda row is opened by the key carried in its DTO and then saved, so the same
            ' list can hold rows that were stored earlier and rows that are new.
            Dim objOrdem As New EquipaPedagogicaActasOrdemTrabalho(Ordem.PK_EquipaPedagogicaActasOrdemTrabalhos)
            objOrdem.Fk_EquipaPedagogicaActas = objActa.Pk_EquipaPedagogicaActas
            objOrdem.OrdemTrabalhos = Ordem.Descricao
            objOrdem.Save()
        Next

        ' O 3º elemento que são os outros elementos de cada acta
        For Each Outros As DTOActasOutrosElementos In ListaOutros
            Dim objOutros As New EquipaPedagogicaActasOutrosElemento(Outros.PK_EquipaPedagogicaActasOutrosElementos)
            objOutros.Fk_EquipaPedagogicaActas = objActa.Pk_EquipaPedagogicaActas
            objOutros.Disciplina = Outros.Disciplina
            objOutros.Professor = Outros.Professor
            objOutros.Save()
        Next

    End Sub

    ''' <summary>
    ''' Same as GravaActaEquipaPegagogica, for an acta of the course management: the acta is kept in
    ''' ActasDireccaoCurso under its course, with its own agenda and other-element rows.
    ''' </summary>
    Public Sub GravaActaDireccaoCurso(ByVal IDActa As Integer, ByVal IDCurso As Integer, ByVal Data As Date, ByVal Hora As String, ByVal IDPresidente As Integer, ByVal IDSecretario As Integer, ByVal TextoActa As String, ByVal Bloqueada As Boolean, ByVal ListaOrdem As List(Of DTOActasOrdemTrabalho), ByVal ListaOutros As List(Of DTOActasOutrosElementos))

        Dim objActa As New ActasDireccaoCurso(IDActa)
        objActa.Fk_Curso = IDCurso
        objActa.Data = Data
        objActa.Hora = Hora
        objActa.Fk_Presidente = IDPresidente
        objActa.Fk_Secretario = IDSecretario
        objActa.Acta = TextoActa
        objActa.ActaBloqueada = Bloqueada
        objActa.Save()

        ' The agenda DTO is the one used for team actas, so its
        ' PK_EquipaPedagogicaActasOrdemTrabalhos field serves here as the key of an
        ' ActasDireccaoCursoOrdemTrabalho row.
        For Each Ordem As DTOActasOrdemTrabalho In ListaOrdem
            Dim objOrdem As New ActasDireccaoCursoOrdemTrabalho(Ordem.PK_EquipaPedagogicaActasOrdemTrabalhos)
            objOrdem.Fk_ActaDireccaoCurso = objActa.Pk_ActaDireccaoCurso
            objOrdem.OrdemTrabalhos = Ordem.Descricao
            objOrdem.Save()
        Next

        For Each Outros As DTOActasOutrosElementos In ListaOutros
            ' The key also comes from the team-acta field of the shared DTO,
            ' PK_EquipaPedagogicaActasOutrosElementos.
            Dim objOutros As New ActasDireccaoCursoOutrosElemento(Outros.PK_EquipaPedagogicaActasOutrosElementos)
            objOutros.Fk_ActaDireccaoCurso = objActa.Pk_ActaDireccaoCurso
            objOutros.Disciplina = Outros.Disciplina
            objOutros.Professor = Outros.Professor
            objOutros.Save()
        Next

    End Sub
    
    ''' <summary>
    ''' Returns the professor's summaries of one school year, newest DataSumario first. An IDTurma
    ''' of 0 drops the class filter. For example, professor 7 with IDTurma 0 and year 2020 gets that
    ''' year's summaries of every class. TipoSumario goes through Like, so wildcard characters in it
    ''' match several types.
    ''' </summary>
    Public Function DaListaSumariosDTurmaDCurso(ByVal FKProfessor As Integer, ByVal IDTurma As Integer, ByVal TipoSumario As String, ByVal AnoLectivo As Integer) As List(Of DTOsumarioDTurmaDCurso)

        Dim Lista As New List(Of DTOsumarioDTurmaDCurso)
        Dim Dataset As New DataSet

        If IDTurma = 0 Then
            Dataset = DB.Select.From(SumarioDTurmaDCurso.Schema) _
            .Where(SumarioDTurmaDCurso.Columns.Fk_Professor).IsEqualTo(FKProfessor) _
            .And(SumarioDTurmaDCurso.Columns.TipoSumario).Like(TipoSumario) _
            .And(SumarioDTurmaDCurso.Columns.AnoLectivo).IsEqualTo(AnoLectivo) _
            .OrderDesc(SumarioDTurmaDCurso.Columns.DataSumario) _
            .ExecuteDataSet
        Else
            Dataset = DB.Select.From(SumarioDTurmaDCurso.Schema) _
           .Where(SumarioDTurmaDCurso.Columns.Fk_Professor).IsEqualTo(FKProfessor) _
           .And(SumarioDTurmaDCurso.Columns.Fk_Turma).IsEqualTo(IDTurma) _
           .And(SumarioDTurmaDCurso.Columns.TipoSumario).Like(TipoSumario) _
           .And(SumarioDTurmaDCurso.Columns.AnoLectivo).IsEqualTo(AnoLectivo) _
           .OrderDesc(SumarioDTurmaDCurso.Columns.DataSumario) _
           .ExecuteDataSet
        End If

        For Each Row As DataRow In Dataset.Tables(0).Rows
            ' DataSumario is read as a string and parsed with UtilService.CDateMinha rather than
            ' cast directly. The remaining columns are converted by position into the DTO
            ' constructor.
            Lista.Add(New DTOsumarioDTurmaDCurso(CInt(Row("PK_SumarioDTurmaDCurso")), UtilService.CDateMinha(CStr(Row("DataSumario"))), CStr(Row("Sumario")), CInt(Row("FK_Professor")), CInt(Row("FK_Turma")), CStr(Row("TipoSumario")), CInt(Row("AnoLectivo"))))
        Next

        Return Lista

    End Function

    Public Sub GravaSumarioDTurmaDCurso(ByVal Lista As List(Of DTOsumarioDTurmaDCurso))
        For Each objSumario As DTOsumarioDTurmaDCurso In Lista
            ' Every DTO is written through a record opened by its PK, so one call can both add and
            ' edit summaries.
            Dim ObjSave As New SumarioDTurmaDCurso(objSumario.PK_SumarioDTurmaDCurso)
            ObjSave.Fk_Professor = objSumario.FK_Professor
            ObjSave.TipoSumario = objSumario.TipoSumario
            ObjSave.AnoLectivo = objSumario.AnoLectivo
            ' Only the date part is stored. A DataSumario with a time of day is saved at midnight.
            ObjSave.DataSumario = objSumario.DataSumario.Date
            ObjSave.Sumario = objSumario.Sumario
            ObjSave.Fk_Turma = objSumario.FK_Turma
            ObjSave.Save()
        Next
    End Sub
    ''' <summary>
    ''' Returns True when at least one class of that year has this professor as its class director
    ''' and is linked to the school through an OfertaCurricular row. The join can repeat a class
    ''' once per offering, but only whether any row exists matters.
    ''' </summary>
    Public Function VerificaProfessorDirectorTurma(ByVal AnoLectivo As Integer, ByVal IDProfessor As Integer, ByVal IDEscola As Integer) As Boolean
        Dim DSProfessor As New DataSet
        DSProfessor = DB.Select(Turma.Columns.Fk_ProfessorDirectorTurma).From(Turma.Schema).InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn).Where(Turma.Columns.Fk_ProfessorDirectorTurma).IsEqualTo(IDProfessor).And(Turma.Columns.AnoLectivo).IsEqualTo(AnoLectivo).And(OfertaCurricular.Columns.Fk_Escola).IsEqualTo(IDEscola).ExecuteDataSet
        If DSProfessor.Tables(0).Rows.Count = 0 Then
            Return False
        Else
            Return True
        End If

    End Function
    Public Function VerificaProfessorDirectorCurso(ByVal AnoLectivo As Integer, ByVal IDProfessor As Integer, ByVal IDEscola As Integer) As Boolean
        Dim DSProfessor As New DataSet
        ' This is the same query as VerificaProfessorDirectorTurma, except that it filters on
        ' Fk_ProfessorDirectorCurso. The selected column makes no difference, because only the row
        ' count is read.
        DSProfessor = DB.Select(Turma.Columns.Fk_ProfessorDirectorTurma).From(Turma.Schema).InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn).Where(Turma.Columns.Fk_ProfessorDirectorCurso).IsEqualTo(IDProfessor).And(Turma.Columns.AnoLectivo).IsEqualTo(AnoLectivo).And(OfertaCurricular.Columns.Fk_Escola).IsEqualTo(IDEscola).ExecuteDataSet
        If DSProfessor.Tables(0).Rows.Count = 0 Then
            Return False
        Else
            Return True
        End If
    End Function
    Public Function DaDataInicioProfessorActivo(ByVal IDProfessor As Integer, ByVal IDDisciplina As Integer, ByVal IDTurma As Integer) As Date
        Dim dsProfTurnoActivo As New DataSet
        ' Grouping by every selected column returns one row per distinct combination, which has
        ' the effect of a DISTINCT. Inicio, aliased DataInicio, is placed first so that Rows(0)(0)
        ' reads it. Only active shifts of this professor in the given class and discipline are
        ' considered.
        dsProfTurnoActivo = DB.Select(New Aggregate(ProfessorTurno.InicioColumn, "DataInicio", AggregateFunction.GroupBy), New Aggregate(ProfessorTurno.Fk_ProfessorColumn, AggregateFunction.GroupBy), New Aggregate(ProfessorTurno.InicioColumn, AggregateFunction.GroupBy), New Aggregate(ProfessorTurno.ActivoColumn, AggregateFunction.GroupBy), New Aggregate(OfertaCurricular.Fk_TurmaColumn, AggregateFunction.GroupBy), New Aggregate(MatrizCurricular.Fk_DisciplinaColumn, AggregateFunction.GroupBy)).From(ProfessorTurno.Schema).InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, ProfessorTurno.Fk_OfertaTurnoColumn).InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn).InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).Where(ProfessorTurno.Columns.Fk_Professor).IsEqualTo(IDProfessor).And(ProfessorTurno.Columns.Activo).IsEqualTo(Activo.Sim).And(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma).And(MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(IDDisciplina).ExecuteDataSet

        If dsProfTurnoActivo.Tables(0).Rows.Count = 0 Then
            ' When there is no active shift, today's date is returned, not an empty value. Callers
            ' cannot tell this case apart from a shift that starts today.
            Return Date.Now.Date
        Else
            ' With several active shifts, the start date is taken from whichever row comes first,
            ' since the query sets no order.
            Return UtilService.CDateMinha(CStr(dsProfTurnoActivo.Tables(0).Rows(0)(0)))
        End If

    End Function

    Public Function DaDataTermoProfessorActivo(ByVal IDProfessor As Integer, ByVal IDDisciplina As Integer, ByVal IDTurma As Integer) As Date
        Dim dsProfTurnoActivo As New DataSet
        ' This mirrors DaDataInicioProfessorActivo, but Fim, aliased DataFim, is the first column.
        ' Inicio stays in the grouping, so two shifts with the same end date but different start
        ' dates give separate rows.
        dsProfTurnoActivo = DB.Select(New Aggregate(ProfessorTurno.FimColumn, "DataFim", AggregateFunction.GroupBy), New Aggregate(ProfessorTurno.Fk_ProfessorColumn, AggregateFunction.GroupBy), New Aggregate(ProfessorTurno.InicioColumn, AggregateFunction.GroupBy), New Aggregate(ProfessorTurno.ActivoColumn, AggregateFunction.GroupBy), New Aggregate(OfertaCurricular.Fk_TurmaColumn, AggregateFunction.GroupBy), New Aggregate(MatrizCurricular.Fk_DisciplinaColumn, AggregateFunction.GroupBy)).From(ProfessorTurno.Schema).InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, ProfessorTurno.Fk_OfertaTurnoColumn).InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn).InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).Where(ProfessorTurno.Columns.Fk_Professor).IsEqualTo(IDProfessor).And(ProfessorTurno.Columns.Activo).IsEqualTo(Activo.Sim).And(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma).And(MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(IDDisciplina).ExecuteDataSet

        If dsProfTurnoActivo.Tables(0).Rows.Count = 0 Then
            Return Date.Now.Date
        Else
            Return UtilService.CDateMinha(CStr(dsProfTurnoActivo.Tables(0).Rows(0)(0)))
        End If

    End Function
    Public Function DaListaProfessoresParaDisciplina(ByVal IDEscola As Integer) As DataTable
        ' Lists the professors of the school that are not marked Apagado, sorted by name. Only the
        ' key and name columns are returned.
        Dim dt As DataTable = DALIDENT.DB.Select(DALIDENT.Professor.Columns.Pk_Professor, DALIDENT.Professor.Columns.Nome).From(DALIDENT.Professor.Schema).Where(DALIDENT.Professor.Columns.Fk_Escola).IsEqualTo(IDEscola).And(DALIDENT.Professor.Columns.Apagado).IsEqualTo(False).OrderAsc(DALIDENT.Professor.Columns.Nome).ExecuteDataSet().Tables(0)
        dt.UnNullify()
        Return dt
    End Function
    Public Function DaListaProfessoresNaDisciplina(idOferta As Integer) As List(Of DTOProfessorNaDisciplinaNew)
        Dim res = New List(Of DTOProfessorNaDisciplinaNew)
        ' Returns one row per professor-to-shift assignment in the shifts of the offer. The inner
        ' join leaves out shifts that have no professor.
        Dim dt = DB.Select(OfertaTurno.Columns.Pk_OfertaTurno, OfertaTurno.Columns.Numero, ProfessorTurno.Columns.Pk_ProfessorTurno, ProfessorTurno.Columns.Inicio, ProfessorTurno.Columns.Fim, ProfessorTurno.Columns.Activo, ProfessorTurno.Columns.Fk_Professor).From(OfertaTurno.Schema).InnerJoin(ProfessorTurno.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn).Where(OfertaTurno.Columns.Fk_OfertaCurricular).IsEqualTo(idOferta).ExecuteDataSet().Tables(0)
        Dim profids As List(Of Integer) = dt.Distinct(ProfessorTurno.Columns.Fk_Professor)
        ' Every professor referenced in the rows is loaded in a single IN query on the distinct
        ' ids, rather than one query per row.
        Dim profs As List(Of DALIDENT.Professor) = New DALIDENT.ProfessorCollection().Where(DALIDENT.Professor.Columns.Pk_Professor, Comparison.In, profids).Load.GetList()
        For Each dr As DataRow In dt.Rows
            Dim idOfertaT As Integer = CInt(dr(OfertaTurno.Columns.Pk_OfertaTurno))
            Dim numero As Integer = CInt(dr(OfertaTurno.Columns.Numero))
            Dim idProfTurno As Integer = CInt(dr(ProfessorTurno.Columns.Pk_ProfessorTurno))
            Dim inicio As Date = CDate(dr(ProfessorTurno.Columns.Inicio))
            Dim fim As Date = CDate(dr(ProfessorTurno.Columns.Fim))
            Dim activo As Boolean = CBool(dr(ProfessorTurno.Columns.Activo))
            Dim idProf As Integer = CInt(dr(ProfessorTurno.Columns.Fk_Professor))
            Dim pr As DALIDENT.Professor = profs.Find(Function(x) x.Pk_Professor = idProf)
            Dim nomeProf As String = ""
            ' A professor id with no matching DALIDENT record still produces an entry, with an
            ' empty name.
            If pr IsNot Nothing Then
                nomeProf = pr.Nome
            End If
            res.Add(New DTOProfessorNaDisciplinaNew(idOfertaT, idProf, nomeProf,
                                                    numero, idProfTurno, inicio, fim, activo))
        Next

        Return res
    End Function

    ''' <summary>
    ''' Deleting a shift assignment is refused in two cases. One is when the professor has any
    ''' summary in that class, of any type or year. The other is when the professor is the class's
    ''' director. The class is found by walking ProfessorTurno to OfertaTurno, then
    ''' OfertaCurricular, then Turma.
    ''' </summary>
    Public Function VerificaSePodeApagarProfessor(idProfessorTurno As Integer) As Boolean
        Dim pt As New ProfessorTurno(idProfessorTurno)
        Dim t As Turma = DB.Select.From(Turma.Schema).InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn).InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn).InnerJoin(ProfessorTurno.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn).Where(ProfessorTurno.Columns.Pk_ProfessorTurno).IsEqualTo(idProfessorTurno).ExecuteSingle(Of Turma)()
        Dim s As SumarioDTurmaDCursoCollection = DB.Select.From(SumarioDTurmaDCurso.Schema).Where(SumarioDTurmaDCurso.Columns.Fk_Professor).IsEqualTo(pt.Fk_Professor).And(SumarioDTurmaDCurso.Columns.Fk_Turma).IsEqualTo(t.Pk_Turma).ExecuteAsCollection(Of SumarioDTurmaDCursoCollection)()
        If s.Count > 0 Then
            Return False
        End If

        If pt.Fk_Professor = t.Fk_ProfessorDirectorTurma Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Deletes the assignment without checking anything; the deletion rules live in
    ''' VerificaSePodeApagarProfessor.
    ''' </summary>
    Public Sub ApagaProfessorTurma(idProfTurno As Integer)
        ProfessorTurno.Delete(idProfTurno)
    End Sub

    Public Function GuardaProfessorNaTurma(prof As DTOProfessorNaDisciplinaNew) As DTOProfessorNaDisciplinaNew
        Dim bd As New ProfessorTurno(prof.PK_ProfessorTurno)
        bd.Fk_OfertaTurno = prof.FK_OfertaTurno
        bd.Fk_Professor = prof.FK_Professor
        bd.Inicio = prof.DataInicio
        bd.Fim = prof.DataFim
        bd.Activo = prof.ProfActivo
        bd.Save()
        ' The saved key is copied back into the DTO, so a caller that sent a new assignment gets
        ' its key on the same instance that is returned.
        prof.PK_ProfessorTurno = bd.Pk_ProfessorTurno
        Return prof
    End Function

    Public Function DaListaDisciplinasProfessorMenuSumariosWeb(ByVal IDTurma As Integer, ByVal IDProfessor As Integer, ByVal SoDisciplinasProfessor As Boolean) As List(Of DTODisciplinasProfessorMenuSumariosWeb)
        Dim DSDisciplinasProfessor As New DataSet
        Dim Lista As New List(Of DTODisciplinasProfessorMenuSumariosWeb)
        If SoDisciplinasProfessor Then
            DSDisciplinasProfessor = DaListaDisciplinasProfessorActivo(IDProfessor, IDTurma)
        Else
            DSDisciplinasProfessor = DaListaDisciplinasTurmaMenuSumarios(IDTurma)
        End If

        ' A single row cannot repeat a discipline, so extra entries are only looked for when there
        ' are two or more rows.
        If DSDisciplinasProfessor.Tables(0).Rows.Count > 1 Then
            Dim contadorDisciplinas As Integer = 0
            Dim ListaCSV As New List(Of String)

            For Each DRow As DataRow In DSDisciplinasProfessor.Tables(0).Rows
                ' contadorDisciplinas holds the previous row's discipline, so a discipline adds
                ' its entry only once. This works only if the rows of one discipline are next to
                ' each other.
                If contadorDisciplinas <> CInt(DRow("IDDisciplina")) Then
                    If (DSDisciplinasProfessor.Tables(0).Select("IDDisciplina = " & CInt(DRow("IDDisciplina")) & "").Length > 1) Then
                        If SoDisciplinasProfessor Then
                            ListaCSV.Add(CInt(DRow("IDDisciplina")) & "#<Todos os Turnos (" & CStr(DRow("Abreviatura")) & ")>#" & CStr(100) & "")
                        Else
                            ListaCSV.Add(CInt(DRow("IDDisciplina")) & "#<Todos os Turnos (" & CStr(DRow("Abreviatura")) & ")>#" & CStr(CInt(DRow("Ordem")) + 2) & "")
                        End If

                    End If
                End If

                contadorDisciplinas = CInt(DRow("IDDisciplina"))
            Next


            For indice As Integer = 0 To ListaCSV.Count - 1
                ' The entry is split on "#", so an abbreviation that contains "#" would shift the
                ' fields.
                Dim ElementosCSV() As String = Split(ListaCSV(indice), "#")
                ' The extra row is appended with the shift key "IDDisciplina#0", for example
                ' "12#0", with zeros in the numeric columns. Its order value is taken from the
                ' entry only for the whole-class list.
                DSDisciplinasProfessor.Tables(0).Rows.Add(CStr(ElementosCSV(0)), CStr(ElementosCSV(0)) & "#0", CStr(ElementosCSV(1)), 0, 0, IIf(SoDisciplinasProfessor, 0, CInt(ElementosCSV(2))), 0)
                DSDisciplinasProfessor.AcceptChanges()
            Next

        End If

        For Each DRow As DataRow In DSDisciplinasProfessor.Tables(0).Rows
            Dim Ordem As Integer = 0

            ' Ordem is read only for the whole-class list. The professor's own list keeps 0 for
            ' every entry.
            If Not SoDisciplinasProfessor Then
                Ordem = CInt(DRow("Ordem"))
            End If

            Lista.Add(New DTODisciplinasProfessorMenuSumariosWeb(CInt(DRow("IDDisciplina")), CStr(DRow("Disciplina")), CInt(DRow("IDOfertaTurno")), CStr(DRow("IDDisciplinaIDOfertaTurno")), IDTurma, Ordem))
        Next

        If Not SoDisciplinasProfessor Then
            Lista.Sort(New ComparadorDTODisciplinasTurmaMenuSumario)
        End If

        Return Lista

    End Function
End Class
End Namespace
