' Serves the lesson-summary and absence screens of ProfessorService. It builds the discipline menu
' for a class and checks whether a professor may write a summary. It checks whether another
' summary already uses the same class, time slot and date. It loads and saves each student's
' absence marks for a summary, then deletes a summary and renumbers the rest.
' DaListaAlunosParaFaltasSumario fills DTOs with an absence-day id and type flags, and
' GravaMarcacaoFaltasAlunos takes that list back, using DaIDLinhaMatriculaFalta when the id is 0.
' The ProfessorSumario row supplies the professor, class, discipline, turno, date and time slot,
' and dates are matched as dd-MM-yyyy text read back with SQL Server style 105.
Imports System.Data.SqlClient
Imports SubSonic
Imports GalmelioDal.DALIMAGENS
Imports GalmelioMais.Core
Imports GalmelioMais.Core.[Shared]
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services

Namespace Services
Partial Public Class ProfessorService
    ''' <summary>
    ''' Lists the disciplines taught in a class, one row per discipline and turno, with a display
    ''' label, a sequential Ordem and a composite key ready for a menu.
    ''' </summary>
    Private Function DaListaDisciplinasTurmaMenuSumarios(ByVal IDTurma As Integer) As DataSet
        Dim objCursoService As New CursoService
        ' Grouping every selected column acts as a DISTINCT, so several professors on the same
        ' turno give one row. Sigla is selected twice: once as Abreviatura and once into
        ' IDDisciplinaIDOfertaTurno, which only reserves that column for the loop below to
        ' overwrite.
        Dim ds As DataSet = DAL.DB.Select(Aggregate.GroupBy(Disciplina.Pk_DisciplinaColumn, "IDDisciplina"),
                                          Aggregate.GroupBy(Disciplina.SiglaColumn, "IDDisciplinaIDOfertaTurno"),
                                          Aggregate.GroupBy(Disciplina.NomeExtensoColumn, "Disciplina"),
                                          Aggregate.GroupBy(OfertaTurno.Pk_OfertaTurnoColumn, "IDOfertaTurno"),
                                          Aggregate.GroupBy(OfertaTurno.NumeroColumn, "NumeroTurno"),
                                          Aggregate.GroupBy(OfertaCurricular.OrdemColumn, "Ordem"),
                                          Aggregate.GroupBy(OfertaCurricular.Fk_TurmaColumn),
                                          Aggregate.GroupBy(Disciplina.SiglaColumn, "Abreviatura")).
                                     From(ProfessorTurno.Schema).
                                     InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, ProfessorTurno.Fk_OfertaTurnoColumn).
                                     InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).
                                     InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).
                                     InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn).
                                     Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma).
                                     OrderAsc(Tables.OfertaCurricular & "." & OfertaCurricular.Columns.Ordem).
                                     ExecuteDataSet()
        ' The running counter replaces the stored Ordem values with a sequence built in the SQL
        ' sort order.
        Dim Contador As Integer = 0
        For Each row As DataRow In ds.Tables(0).Rows

            ' A discipline that has turnos gets " (Tn)" added to its name, and the counter steps
            ' by 2, otherwise by 1. Rows with turno, without, with turno get Ordem 2, 3, 5.
            If objCursoService.VerificaDisciplinaTemTurno(CInt(row.Item("IDOfertaTurno"))) = True Then
                row.Item("Disciplina") = CStr(row.Item("Disciplina")) & " (T" & CStr(row.Item("NumeroTurno")) & ")"
                Contador = Contador + 2
            Else
                row.Item("Disciplina") = CStr(row.Item("Disciplina"))
                Contador = Contador + 1
            End If
            row.Item("Ordem") = Contador
            ' Builds the menu key as IDDisciplina#IDOfertaTurno, for example discipline 12 on
            ' turno 40 gives "12#40".
            row.Item("IDDisciplinaIDOfertaTurno") = CStr(row.Item("IDDisciplina")) & "#" & CStr(row.Item("IDOfertaTurno"))
            ' Marks the edited row as unchanged, so the DataSet does not carry these display edits
            ' as pending modifications.
            row.AcceptChanges()
        Next
        Return ds
    End Function
    ''' <summary>
    ''' Returns True only if the professor has an active assignment to this discipline in this
    ''' class, on the given turno when one is given. When an existing summary id is passed, that
    ''' summary must also belong to the same professor.
    ''' </summary>
    Public Function VerificaProfessorPodeFazerSumarioDisciplina(ByVal IDProfessor As Integer, ByVal IDTurma As Integer, ByVal IDDisciplina As Integer, ByVal IDOfertaTurno As Integer, ByVal IDSumario As Integer) As Boolean
        Dim ds As New DataSet

        ' A turno id of 0 means any turno of the discipline, so the second query only adds the
        ' Pk_OfertaTurno filter.
        If IDOfertaTurno = 0 Then
            ds = DAL.DB.Select(Aggregate.GroupBy(MatrizCurricular.Fk_DisciplinaColumn, "IDDisciplina"),
                                    Aggregate.GroupBy(OfertaTurno.Pk_OfertaTurnoColumn, "IDOfertaTurno"),
                                    Aggregate.GroupBy(OfertaTurno.NumeroColumn, "NumeroTurno"),
                                    Aggregate.GroupBy(ProfessorTurno.Fk_ProfessorColumn),
                                    Aggregate.GroupBy(OfertaCurricular.Fk_TurmaColumn),
                                    Aggregate.GroupBy(ProfessorTurno.ActivoColumn)
                              ).
                       From(ProfessorTurno.Schema).
                       InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, ProfessorTurno.Fk_OfertaTurnoColumn).
                       InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).
                       InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).
                       Where(ProfessorTurno.Columns.Fk_Professor).IsEqualTo(IDProfessor).And(ProfessorTurno.Columns.Activo).IsEqualTo(Activo.Sim).
                       And(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma).
                       And(MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(IDDisciplina).
                       ExecuteDataSet()
        Else
            ds = DAL.DB.Select(Aggregate.GroupBy(MatrizCurricular.Fk_DisciplinaColumn, "IDDisciplina"),
                                    Aggregate.GroupBy(OfertaTurno.Pk_OfertaTurnoColumn, "IDOfertaTurno"),
                                    Aggregate.GroupBy(OfertaTurno.NumeroColumn, "NumeroTurno"),
                                    Aggregate.GroupBy(ProfessorTurno.Fk_ProfessorColumn),
                                    Aggregate.GroupBy(OfertaCurricular.Fk_TurmaColumn),
                                    Aggregate.GroupBy(ProfessorTurno.ActivoColumn)
                              ).
                       From(ProfessorTurno.Schema).
                       InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, ProfessorTurno.Fk_OfertaTurnoColumn).
                       InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).
                       InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).
                       Where(ProfessorTurno.Columns.Fk_Professor).IsEqualTo(IDProfessor).And(ProfessorTurno.Columns.Activo).IsEqualTo(Activo.Sim).
                       And(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma).
                       And(MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(IDDisciplina).And(OfertaTurno.Columns.Pk_OfertaTurno).IsEqualTo(IDOfertaTurno).
                       ExecuteDataSet()
        End If

        ' No active assignment means the professor may not write the summary, whatever IDSumario
        ' is.
        If ds.Tables(0).Rows.Count = 0 Then
            Return False
        Else
            If IDSumario <> 0 Then
                ' For editing, the stored summary's professor must equal the caller, so one
                ' professor cannot edit another's summary even on a shared discipline.
                Dim objSumario As New ProfessorSumario(IDSumario)
                If objSumario.Fk_Professor = IDProfessor Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return True
            End If

        End If
    End Function
    ''' <summary>
    ''' Returns True when no summary exists yet for this class, discipline, turno, time slot, module
    ''' distribution and day. It appends raw WHERE text to the SELECT that SubSonic generates.
    ''' </summary>
    Public Function VerificaPodeGravarSumario(ByVal Dia As Date, ByVal IDTurma As Integer, ByVal IDDisciplina As Integer, ByVal IDOfertaTurno As Integer, ByVal IDTempoLectivo As Integer, ByVal IDDistribuicaoModulo As Integer) As Boolean
        Dim SQLQuery As String
        SQLQuery = DAL.DB.Select(ProfessorSumario.Columns.Pk_ProfessorSumario).From(ProfessorSumario.Schema).BuildSqlStatement()

        SQLQuery = SQLQuery & "WHERE (" & ProfessorSumario.Columns.Fk_Turma & " = " & IDTurma & ") "
        SQLQuery = SQLQuery & "AND (" & ProfessorSumario.Columns.Fk_Disciplina & " = " & IDDisciplina & ") "
        SQLQuery = SQLQuery & "AND (" & ProfessorSumario.Columns.Fk_OfertaTurno & " = " & IDOfertaTurno & ") "
        SQLQuery = SQLQuery & "AND (" & ProfessorSumario.Columns.Fk_TempoLectivo & " = " & IDTempoLectivo & ") "
        SQLQuery = SQLQuery & "AND (" & ProfessorSumario.Columns.Fk_DistribuicaoModulo & " = " & IDDistribuicaoModulo & ") "
        ' The date goes in as dd-MM-yyyy and is read back with style 105, which yields midnight. A
        ' match therefore needs DataSumario stored with a zero time part.
        SQLQuery = SQLQuery & "AND (" & ProfessorSumario.Columns.DataSumario & " = CONVERT(DATETIME,'" & Dia.ToString("dd-MM-yyyy") & "',105)) "

        Dim ds As DataSet = New UtilService().GetDataSet(SQL.GetConnectionString(BdItem.Recorrente), SQLQuery)
        If ds.Tables(0).Rows.Count = 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same check as the overload above, with the start and end times added as exact text matches.
    ''' </summary>
    Public Function VerificaPodeGravarSumario(ByVal Dia As Date, ByVal IDTurma As Integer, ByVal IDDisciplina As Integer, ByVal IDOfertaTurno As Integer, ByVal IDTempoLectivo As Integer, ByVal IDDistribuicaoModulo As Integer, ByVal HoraInicio As String, ByVal HoraFim As String) As Boolean
        Dim SQLQuery As String
        SQLQuery = DAL.DB.Select(ProfessorSumario.Columns.Pk_ProfessorSumario).From(ProfessorSumario.Schema).BuildSqlStatement()

        SQLQuery = SQLQuery & "WHERE (" & ProfessorSumario.Columns.Fk_Turma & " = " & IDTurma & ") "
        SQLQuery = SQLQuery & "AND (" & ProfessorSumario.Columns.Fk_Disciplina & " = " & IDDisciplina & ") "
        SQLQuery = SQLQuery & "AND (" & ProfessorSumario.Columns.Fk_OfertaTurno & " = " & IDOfertaTurno & ") "
        SQLQuery = SQLQuery & "AND (" & ProfessorSumario.Columns.Fk_TempoLectivo & " = " & IDTempoLectivo & ") "
        SQLQuery = SQLQuery & "AND (" & ProfessorSumario.Columns.Fk_DistribuicaoModulo & " = " & IDDistribuicaoModulo & ") "
        SQLQuery = SQLQuery & "AND (" & ProfessorSumario.Columns.DataSumario & " = CONVERT(DATETIME,'" & Dia.ToString("dd-MM-yyyy") & "',105)) "
        ' Single quotes in the times are doubled, so they stay inside the SQL string literal.
        SQLQuery = SQLQuery & "AND (" & ProfessorSumario.Columns.HoraInicio & " = '" & Replace(HoraInicio, "'", "''") & "')"
        SQLQuery = SQLQuery & "AND (" & ProfessorSumario.Columns.HoraFim & " = '" & Replace(HoraFim, "'", "''") & "') "

        Dim ds As DataSet = New UtilService().GetDataSet(SQL.GetConnectionString(BdItem.Recorrente), SQLQuery)
        If ds.Tables(0).Rows.Count = 0 Then
            Return True

        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns the name of a discipline that already holds a summary in this class, time slot and
    ''' day, or an empty string when there is none.
    ''' </summary>
    Public Function VerificaJaExisteSumarioTurma_Disciplina_Dia_Tempo(ByVal Dia As Date, ByVal IDTurma As Integer, ByVal IDDisciplina As Integer, ByVal IDOfertaTurno As Integer, ByVal IDTempoLectivo As Integer) As String
        Dim Disciplinas As String = ""
        Dim SQLQuery As String
        SQLQuery = DAL.DB.Select(ProfessorSumario.Columns.Pk_ProfessorSumario, ProfessorSumario.Columns.Fk_Disciplina, ProfessorSumario.Columns.Fk_OfertaTurno).From(ProfessorSumario.Schema).BuildSqlStatement()

        SQLQuery = SQLQuery & "WHERE (" & ProfessorSumario.Columns.Fk_Turma & " = " & IDTurma & ") "
        SQLQuery = SQLQuery & "AND (" & ProfessorSumario.Columns.Fk_TempoLectivo & " = " & IDTempoLectivo & ") "
        SQLQuery = SQLQuery & "AND (" & ProfessorSumario.Columns.DataSumario & " = CONVERT(DATETIME,'" & Dia.ToString("dd-MM-yyyy") & "',105)) "

        Dim ds As DataSet = New UtilService().GetDataSet(SQL.GetConnectionString(BdItem.Recorrente), SQLQuery)
        ' Rows of another discipline always count. Rows of the same discipline count only on the
        ' same turno, so a sibling turno sharing the slot is ignored. With several matches the
        ' last row's name wins.
        If ds.Tables(0).Rows.Count <> 0 Then
            For Each Row As DataRow In ds.Tables(0).Rows
                If CInt(Row("FK_Disciplina")) = IDDisciplina Then
                    If CInt(Row("FK_OfertaTurno")) = IDOfertaTurno Then
                        Dim objDisciplina As New Disciplina(IDDisciplina)
                        Disciplinas = objDisciplina.NomeExtenso
                    End If
                Else
                    Dim objDisciplina As New Disciplina(CInt(Row("FK_Disciplina")))
                    Disciplinas = objDisciplina.NomeExtenso
                End If
            Next
        End If
        Return Disciplinas
    End Function
    ''' <summary>
    ''' Builds one DTO per student of the summary's professor, class, discipline, turno and period.
    ''' Each DTO holds the flags for absences already recorded on the summary's date and in its time
    ''' slot.
    ''' </summary>
    Public Function DaListaAlunosParaFaltasSumario(ByVal IDSumario As Integer, ByVal periodo As Integer) As List(Of DTOFaltasAlunoParaSumario)
        Dim Lista As New List(Of DTOFaltasAlunoParaSumario)
        Dim objSumario As New ProfessorSumario(IDSumario)

        Dim ListaEstudantes As List(Of DTOAlunosDaDisciplinaDoProfessor) = DaListaAlunosProfessor(objSumario.Fk_Professor, objSumario.Fk_Turma, objSumario.Fk_Disciplina, objSumario.Fk_OfertaTurno, periodo, objSumario.DataSumario)

        For Each Estudante As DTOAlunosDaDisciplinaDoProfessor In ListaEstudantes
            Dim Pk_LinhaMatriculaFalta As Integer = 0
            Dim Material As Integer = 0
            Dim Injustificada As Integer = 0
            Dim Justificada As Integer = 0
            Dim Disciplinar As Integer = 0

            ' Converts the summary's time slot into the Tempo number stored against each absence.
            ' It is loaded again for every student, although the value is the same each time.
            Dim objAnoLectivoTempoLectivo As New AnoLectivoTempoLectivo(objSumario.Fk_TempoLectivo)

            Dim SQLQuery As String
            SQLQuery = DAL.DB.Select(LinhaMatriculaFaltum.Columns.Pk_LinhaMatriculaFalta, TempoTipoFaltum.Columns.Fk_TipoFalta).
                        From(LinhaMatriculaFaltum.Schema).
                        InnerJoin(TempoTipoFaltum.Fk_LinhaMatriculaFaltaColumn, LinhaMatriculaFaltum.Pk_LinhaMatriculaFaltaColumn).
                        BuildSqlStatement()

            ' Absence records are matched by enrolment line, by the day through the same style-105
            ' date comparison, and by Tempo.
            SQLQuery = SQLQuery & "WHERE (" & LinhaMatriculaFaltum.Columns.Fk_LinhaMatricula & " = " & Estudante.IDLinhaMatricula & ") "
            SQLQuery = SQLQuery & "AND (" & LinhaMatriculaFaltum.Columns.DataFalta & " = CONVERT(DATETIME,'" & objSumario.DataSumario.ToString("dd-MM-yyyy") & "',105)) "
            SQLQuery = SQLQuery & "AND (" & TempoTipoFaltum.Columns.Tempo & " = " & objAnoLectivoTempoLectivo.Tempo & ") "

            Dim ds As DataSet = New UtilService().GetDataSet(SQL.GetConnectionString(BdItem.Recorrente), SQLQuery)
            For Each row As DataRow In ds.Tables(0).Rows
                ' The id kept is the one from the last row. Each row raises one flag: 1
                ' injustificada, 2 material, 3 disciplinar, 4 justificada. Other codes leave all
                ' flags at 0, and several rows can raise several flags.
                Pk_LinhaMatriculaFalta = CInt(row("Pk_LinhaMatriculaFalta"))
                Select Case CInt(row("Fk_TipoFalta"))
                    Case 1
                        Injustificada = 1
                    Case 2
                        Material = 1
                    Case 3
                        Disciplinar = 1
                    Case 4
                        Justificada = 1
                End Select
            Next

            ' A student with no absence gets id 0 and all flags at 0. GravaMarcacaoFaltasAlunos
            ' treats that id as not yet created.
            Lista.Add(New DTOFaltasAlunoParaSumario(Pk_LinhaMatriculaFalta, Estudante.IDLinhaMatricula, Estudante.FK_Aluno,
                                                    Estudante.NomeAluno, Estudante.Processo, Estudante.NumOrdem,
                                                    Injustificada, Justificada, Material, Disciplinar))
        Next
        Return Lista
    End Function
    ''' <summary>
    ''' Saves the marks for one summary's day and time slot. Each student has one absence-day row
    ''' per date, holding one type row per Tempo. A set mark inserts or updates the type row, a
    ''' cleared mark deletes it and logs the deletion first, and absence-day rows left with no types
    ''' are removed at the end.
    ''' </summary>
    Public Sub GravaMarcacaoFaltasAlunos(ByVal Lista As List(Of DTOFaltasAlunoParaSumario), ByVal IDSumario As Integer, ByVal NomeUtilizador As String, ByVal TipoPrograma As String)
        Dim objSumario As New ProfessorSumario(IDSumario)
        Dim objAnoLectivoTempoLectivo As New AnoLectivoTempoLectivo(objSumario.Fk_TempoLectivo)
        Dim ListaFaltas As New List(Of Integer)

        Dim objFaltasService As New FaltasService

        For Each Estudante As DTOFaltasAlunoParaSumario In Lista
            Dim TipoFalta As Integer = 0
            Dim PK_LinhaMatriculaFalta As Integer = Estudante.PK_LinhaMatriculaFalta
            If PK_LinhaMatriculaFalta = 0 Then
                ' When the DTO has no id, any absence-day row the student already has that date is
                ' reused, so marking another time slot does not create a second row for the same
                ' day.
                PK_LinhaMatriculaFalta = DaIDLinhaMatriculaFalta(Estudante.FK_LinhaMatricula, objSumario.DataSumario.Date)
            End If

            ' Select Case True takes the first true case, so the priority is injustificada,
            ' material, disciplinar, justificada. A student flagged both material and justificada
            ' is saved as type 2.
            Select Case True
                Case Estudante.Falta_Injustificada = 1
                    TipoFalta = 1
                Case Estudante.Falta_Material = 1
                    TipoFalta = 2
                Case Estudante.Falta_Disciplinar = 1
                    TipoFalta = 3
                Case Estudante.Falta_Justificada = 1
                    TipoFalta = 4
            End Select

            If TipoFalta = 0 Then
                'significa q ja n esta marcado nehuma ou q so e justificada
                If PK_LinhaMatriculaFalta <> 0 Then

                    Dim ds As DataSet = DAL.DB.Select().From(TempoTipoFaltum.Schema).
                        Where(TempoTipoFaltum.Columns.Fk_LinhaMatriculaFalta).IsEqualTo(PK_LinhaMatriculaFalta).
                        And(TempoTipoFaltum.Columns.Tempo).IsEqualTo(objAnoLectivoTempoLectivo.Tempo).ExecuteDataSet()
                    ' Only the first type row for this Tempo is logged and deleted, and the
                    ' history is written before the delete while the row still exists.
                    If ds.Tables(0).Rows.Count <> 0 Then
                        'grava o histórico.
                        objFaltasService.GravaRegistoApagouFaltaAluno(PK_LinhaMatriculaFalta, CInt(ds.Tables(0).Rows(0).Item("Pk_TempoTipoFalta")), NomeUtilizador, TipoPrograma)
                        'apaga
                        TempoTipoFaltum.Delete(CInt(ds.Tables(0).Rows(0).Item("Pk_TempoTipoFalta")))
                    End If
                    ' The absence-day id is queued even when nothing was deleted, and the cleanup
                    ' loop decides whether the row really goes.
                    ListaFaltas.Add(PK_LinhaMatriculaFalta)
                End If
            Else
                'grava
                Dim objLinhaMatriculaFalta As New LinhaMatriculaFaltum(PK_LinhaMatriculaFalta)
                ' The student line and date are set again on every save, so a reused row and a new
                ' one end up with the same values.
                objLinhaMatriculaFalta.Fk_LinhaMatricula = Estudante.FK_LinhaMatricula
                objLinhaMatriculaFalta.DataFalta = objSumario.DataSumario.Date
                objLinhaMatriculaFalta.Save()

                ' In this branch PK_LinhaMatriculaFalta is still 0, so the new type row takes its
                ' foreign key from the saved object and not from the local variable.
                If PK_LinhaMatriculaFalta = 0 Then
                    Dim objNovoTempoFalta As New TempoTipoFaltum(0) With {
                        .Fk_LinhaMatriculaFalta = objLinhaMatriculaFalta.Pk_LinhaMatriculaFalta,
                        .Fk_TipoFalta = TipoFalta,
                        .Tempo = objAnoLectivoTempoLectivo.Tempo
                    }
                    objNovoTempoFalta.Save()
                Else
                    ' For an existing absence day, the type row for this Tempo is updated in place
                    ' if it exists, otherwise it is inserted. This keeps at most one type row per
                    ' day and Tempo from this path.
                    Dim ds As DataSet = DAL.DB.Select().From(TempoTipoFaltum.Schema).
                        Where(TempoTipoFaltum.Columns.Fk_LinhaMatriculaFalta).IsEqualTo(PK_LinhaMatriculaFalta).
                        And(TempoTipoFaltum.Columns.Tempo).IsEqualTo(objAnoLectivoTempoLectivo.Tempo).ExecuteDataSet()
                    If ds.Tables(0).Rows.Count = 0 Then
                        Dim objNovoTempoFalta As New TempoTipoFaltum(0) With {
                        .Fk_LinhaMatriculaFalta = objLinhaMatriculaFalta.Pk_LinhaMatriculaFalta,
                        .Fk_TipoFalta = TipoFalta,
                        .Tempo = objAnoLectivoTempoLectivo.Tempo
                    }
                        objNovoTempoFalta.Save()
                    Else
                        Dim objTempoTipoFalta As New TempoTipoFaltum(CInt(ds.Tables(0).Rows(0).Item("Pk_TempoTipoFalta")))
                        objTempoTipoFalta.Fk_TipoFalta = TipoFalta
                        objTempoTipoFalta.Save()
                    End If
                End If
            End If
        Next
        'apaga as q estao sem tipo de falta
        For i = 0 To ListaFaltas.Count - 1
            ' The lookup ignores Tempo, so an absence-day row is kept while any other time slot
            ' that day still has a type row. It is deleted only when none remain.
            Dim ds As DataSet = DAL.DB.Select(TempoTipoFaltum.Columns.Pk_TempoTipoFalta).From(TempoTipoFaltum.Schema).
                         Where(TempoTipoFaltum.Columns.Fk_LinhaMatriculaFalta).IsEqualTo(ListaFaltas.Item(i)).
                         ExecuteDataSet()
            If ds.Tables(0).Rows.Count = 0 Then
                LinhaMatriculaFaltum.Delete(ListaFaltas.Item(i))
            Else
                ' A null first key is treated like no type row, and the absence-day row is
                ' deleted.
                If ds.Tables(0).Rows(0).Item(0) Is DBNull.Value Then
                    LinhaMatriculaFaltum.Delete(ListaFaltas.Item(i))
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Returns the id of the first absence-day row for this enrolment line on this date, or 0 when
    ''' there is none or the value is null. Unlike the other queries here, it takes its connection
    ''' from SubSonicHelper.
    ''' </summary>
    Public Function DaIDLinhaMatriculaFalta(ByVal IDLinhaMatricula As Integer, ByVal Data As Date) As Integer
        Dim SQLQuery As String
        SQLQuery = DAL.DB.Select(LinhaMatriculaFaltum.Columns.Pk_LinhaMatriculaFalta).From(LinhaMatriculaFaltum.Schema).BuildSqlStatement()

        SQLQuery = SQLQuery & "WHERE (" & LinhaMatriculaFaltum.Columns.Fk_LinhaMatricula & " = " & IDLinhaMatricula & ") "
        SQLQuery = SQLQuery & "AND (" & LinhaMatriculaFaltum.Columns.DataFalta & " = CONVERT(DATETIME,'" & Data.ToString("dd-MM-yyyy") & "',105)) "

        Dim ds As DataSet = New UtilService().GetDataSet(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, SQLQuery)
        If ds.Tables(0).Rows.Count = 0 Then
            Return 0
        Else
            If ds.Tables(0).Rows(0).Item(0) Is DBNull.Value Then
                Return 0
            Else
                Return CInt(ds.Tables(0).Rows(0).Item(0))
            End If
        End If
    End Function
    ''' <summary>
    ''' Order matters. The deletion is logged first, then the summary's documents are removed. The
    ''' summary's keys are copied before its row is deleted, because the renumbering needs them
    ''' afterwards.
    ''' </summary>
    Public Sub ApagaSumarioWeb(ByVal IDSumario As Integer, ByVal DataInicio As Date, ByVal DataFim As Date, ByVal IDUtilizador As Integer, ByVal TipoUtilizador As String, ByVal EnderecoIP As String)
        GuardaRegistoSumarioApagado(IDSumario, IDUtilizador, TipoUtilizador, EnderecoIP)
        ActiveRecord(Of DocumentosSumariosRecorrente).Delete(DocumentosSumariosRecorrente.Columns.Fk_Sumario, IDSumario)
        ' The summary is read after its documents are deleted but before it is deleted itself.
        ' Moving this load below the delete would leave nothing to read.
        Dim objSumario As New ProfessorSumario(IDSumario)
        Dim objProfessor As Integer = objSumario.Fk_Professor
        Dim objDisciplina As Integer = objSumario.Fk_Disciplina
        Dim objTurma As Integer = objSumario.Fk_Turma
        Dim objOfertaTurno As Integer = objSumario.Fk_OfertaTurno
        ActiveRecord(Of ProfessorSumario).Delete(IDSumario)

        Dim Lista As New List(Of Integer)
        Lista.Add(objOfertaTurno)

        Dim objProfessorService As New ProfessorService
        ' Renumbers the professor's summaries between the two dates for the deleted summary's
        ' discipline, class and single turno, so the numbering closes the gap left by the
        ' deletion.
        objProfessorService.GravaNumeracaoSumarios(DataInicio, DataFim, objProfessor, Lista, objDisciplina, objTurma)

    End Sub
End Class
End Namespace
