' A user control that shows and edits one class's curriculum settings: its director, the
' attendance day and time slot, and a grid of subjects with their time units, shift count and
' teacher. PopulateForm must run first, because it stores the class DTO that every handler later
' reads and writes. Edits go to TurmaService first and are then copied into that DTO and into the
' grid rows' Tag objects, so a later grid rebuild shows them. The add-subject and add-teacher
' dialogs report back through events, which rebuild the grid or refresh one row. The dirty-warning
' helper is switched off while the control fills itself in code, so that filling does not count as
' a user change.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioMais.Core.Extensions.Data
Imports RecorrenteService.Services
Imports RecorrenteService.DALDTOs

Public Class MenuCurriculosNew
    Inherits Gizmox.WebGUI.Forms.UserControl


    Private ServicoAnoLectivo As New AnoLectivoService
    Private ServicoProfessor As New ProfessorService
    Private ServicoUtil As New UtilService
    Private ServicoTurmaWeb As New TurmaService
    Private sTurma As New TurmaService
    ''' <summary>
    ''' Tracks unsaved changes. The Load handler ties it to the save button and to the watched
    ''' controls.
    ''' </summary>
    Private dirtyWarning As New WarningOnDirty

    ''' <summary>
    ''' The class being edited. Clear sets it to Nothing, and the handlers that use it expect
    ''' PopulateForm to have run first.
    ''' </summary>
    Private _turma As DTOTurmaNew

    ''' <summary>
    ''' The order matters here. _turma is set before the director combo is filled, because that
    ''' method preselects the stored director only when _turma is not Nothing. Warnings stay off
    ''' until all combos and the grid are filled.
    ''' </summary>
    Public Sub PopulateForm(ByRef turma As DTOTurmaNew)
        Me.dirtyWarning.SetWarningsToEnableTo(False)
        Me.dirtyWarning.SetOriginalWarningControlTemplate()
        Me.dgtEdProf.SetEditTemplate()
        Me.AddReportBts()
        Me._turma = turma
        Me.PreencheComboTemposLectivos()
        Me.PreencheComboDiasSemana()
        Me.PreencheComboDirectorTurma(Me._turma.PK_Turma)
        Me.CmbDiaAtendimento.SelectedValue = Me._turma.FK_DTAtendimento
        Me.CmbTempoAtendimento.SelectedValue = Me._turma.FK_TempoAtendimento
        Me.PreencheDisciplinasDaTurma()
        ' Only the administrator, Galmelio and services user types can see the save button.
        BtGravar.Visible = UserHelper.TipoUtilizadorProgramaAdministrador Or UserHelper.TipoUtilizadorProgramaGalmelio Or UserHelper.TipoUtilizadorProgramaServicos
        Me.dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    ''' <summary>
    ''' _turma is cleared before the combos are reloaded, so the director combo is filled for class
    ''' ID 0 and nothing is preselected.
    ''' </summary>
    Public Sub Clear()
        Me._turma = Nothing
        Me.PreencheComboTemposLectivos()
        Me.PreencheComboDiasSemana()
        Me.PreencheComboDirectorTurma(0)
        DGSeleccaoDisciplinaAdicionarProfessor.Clear
    End Sub

    ''' <summary>
    ''' Each combo table starts with a row whose key is 0 and whose text is blank, so "no choice" is
    ''' saved as 0.
    ''' </summary>
    Private Sub PreencheComboTemposLectivos()
        Dim dt As New DataTable
        dt.Columns.Add("PK_Tempo", GetType(Integer))
        dt.Columns.Add("Descricao", GetType(String))
        dt.AcceptChanges()
        dt.Rows.Add(0, " ")
        dt.AcceptChanges()
        Dim pkAnoLectivo = New AnoLectivoService().DaPKAnoLectivoAno(UserHelper.IDDaEscola, UserHelper.AnoLectivoInteiro)
        ' Rows with key 0 are skipped so they cannot clash with the blank row.
        Dim rws() As DataRow = ServicoAnoLectivo.DaListaTemposLectivosDataSet(pkAnoLectivo).Tables(0).Select("PK_AnoLectivoTempoLectivo <> 0")
        For Each r As DataRow In rws
            ' Only time slots with a start time are listed. For example, Tempo "1", HoraInicio
            ' "08:15" and HoraTermo "09:05" appear as "1 » 08:15 - 09:05".
            If r.Try("HoraInicio", "") <> "" Then
                dt.Rows.Add(r("PK_AnoLectivoTempoLectivo"), r.Try("Tempo") & " » " & r.Try("HoraInicio") & " - " & r.Try("HoraTermo"))
                dt.AcceptChanges()
            End If
        Next
        Gui.FillCombo(Me.CmbTempoAtendimento, dt, "Descricao", "PK_Tempo")
        Me.CmbTempoAtendimento.SelectedItem = Nothing
    End Sub

    ''' <summary>
    ''' The day keys run from 2 (Monday) to 7 (Saturday). These keys are what gets saved as
    ''' FK_DTAtendimento.
    ''' </summary>
    Private Sub PreencheComboDiasSemana()
        Dim dt As New DataTable
        dt.Columns.Add("PK_Dia", GetType(Integer))
        dt.Columns.Add("Dia", GetType(String))
        dt.AcceptChanges()
        dt.Rows.Add(0, " ")
        dt.Rows.Add(2, "Segunda-Feira")
        dt.Rows.Add(3, "Terça-Feira")
        dt.Rows.Add(4, "Quarta-Feira")
        dt.Rows.Add(5, "Quinta-Feira")
        dt.Rows.Add(6, "Sexta-Feira")
        dt.Rows.Add(7, "Sábado")
        dt.AcceptChanges()
        Gui.FillCombo(Me.CmbDiaAtendimento, dt, "Dia", "PK_Dia")
        Me.CmbDiaAtendimento.SelectedItem = Nothing
    End Sub


    Private Sub PreencheComboDirectorTurma(ByVal IDTurma As Integer)
        Dim dt As New DataTable
        dt.Columns.Add("PK_Professor", GetType(Integer))
        dt.Columns.Add("Professor", GetType(String))
        dt.AcceptChanges()
        dt.Rows.Add(0, " ")
        dt.AcceptChanges()
        For Each row As DataRow In ServicoProfessor.DaListaProfessoresTurma(IDTurma).Rows
            Dim ProReduzido As String = row.Try("ProfessorReduzido")
            ' The short name stored with the teacher is preferred. When it is blank, a short form
            ' is built from the full name.
            If Trim(ProReduzido) = "" Then ProReduzido = ServicoUtil.DaNomeReduzido(CStr(row("Professor")))
            dt.Rows.Add(row("IDProfessor"), ProReduzido)
            dt.AcceptChanges()
        Next
        Gui.FillCombo(Me.CmbDirectorTurma, dt, "Professor", "Pk_Professor")
        Me.CmbDirectorTurma.SelectedItem = Nothing
        ' The stored director is reselected after each reload, which also happens when
        ' RefreshProfs rebuilds this list.
        If Me._turma IsNot Nothing Then Me.CmbDirectorTurma.SelectedValue = Me._turma.FK_DT
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from _turma.ListaDisciplina. Each row's Tag holds its DTO, which the edit,
    ''' delete and dialog handlers read back.
    ''' </summary>
    Private Sub PreencheDisciplinasDaTurma()
        DGSeleccaoDisciplinaAdicionarProfessor.Clear
        For Each dto As DTODisciplinasDaTurma In Me._turma.ListaDisciplina
            Dim dis As String = ""
            ' Groups 21, 24 and 43 get a label suffix. These are the same groups that the
            ' discipline double-click checks.
            Select Case dto.FK_GrupoOpcaoDisciplinar
                Case 21
                    dis = " (Geral 10/11)"
                Case 24
                    dis = " (Esp. 10/11)"
                Case 43
                    dis = " (Esp. 12)"
            End Select
            ' Cell order matches the grid columns: subject, time units, shifts, teacher.
            DGSeleccaoDisciplinaAdicionarProfessor.Rows.Add(dto.NomeDisciplina & dis, dto.Tempos, dto.NumeroTurnos, dto.Nome1Professor)
            With DGSeleccaoDisciplinaAdicionarProfessor.LastRow
                .Tag = dto
                .Cells(Me.dgtProfessor.Name).ToolTipText = "Inserir/Editar Professor"
            End With
            DGSeleccaoDisciplinaAdicionarProfessor.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
            DGSeleccaoDisciplinaAdicionarProfessor.AutoResizeRows()
        Next
    End Sub

    Private Sub BtGravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtGravar.Click
        MyMsg.YN("Deseja guardar as alterações no atendimento?", AddressOf GuardaDTDCAtendimento)
    End Sub

    ''' <summary>
    ''' A blank or unselected combo gives 0, because CInt(Nothing) is 0. The DTO is updated only
    ''' after the service call returns, so it matches what was sent.
    ''' </summary>
    Private Sub GuardaDTDCAtendimento()
        sTurma.GuardaDTeDCeAtendimento(Me._turma.PK_Turma, CInt(Me.CmbDirectorTurma.SelectedValue), 0, CInt(Me.CmbDiaAtendimento.SelectedValue), CInt(Me.CmbTempoAtendimento.SelectedValue))
        Me._turma.FK_DT = CInt(Me.CmbDirectorTurma.SelectedValue)
        Me._turma.FK_DTAtendimento = CInt(Me.CmbDiaAtendimento.SelectedValue)
        Me._turma.FK_TempoAtendimento = CInt(Me.CmbTempoAtendimento.SelectedValue)
    End Sub

    Private Sub BtNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtNovo.Click
        Dim frm As New JAddDisciplinaCurso
        frm.PopulateForm(Me._turma)
        ' When the dialog raises DisciplinasGuardadas, the grid is rebuilt from
        ' _turma.ListaDisciplina.
        AddHandler frm.DisciplinasGuardadas, AddressOf PreencheDisciplinasDaTurma
        frm.ShowDialog()
    End Sub

    Private Sub BtApagar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtApagar.Click
        If DGSeleccaoDisciplinaAdicionarProfessor.CurrentRow IsNot Nothing Then
            MyMsg.YN("Deseja apagar a(s) disciplina(s) selecionada(s)?", AddressOf ApagaMatricula)
        End If
    End Sub

    ''' <summary>
    ''' Each selected cell leads to its row's subject. The first subject that cannot be deleted
    ''' stops the loop with a warning, and subjects already deleted stay deleted. A deleted subject
    ''' is removed from the service, from the class DTO's list and from the grid.
    ''' </summary>
    Private Sub ApagaMatricula()
        For Each c As DataGridViewCell In DGSeleccaoDisciplinaAdicionarProfessor.SelectedCells
            If c.RowIndex >= 0 Then
                Dim fila As DataGridViewRow = Me.DGSeleccaoDisciplinaAdicionarProfessor.Rows(c.RowIndex)
                Dim dto As DTODisciplinasDaTurma = CType(fila.Tag, DTODisciplinasDaTurma)
                If Not Me.sTurma.VerificaSePodeApagarDisciplina(dto.PK_OfertaCurricular) Then
                    MyMsg.W("Enquanto houver alunos ou professores associados não é possivel apagar a disciplina!")
                    Exit Sub
                End If
                Me.sTurma.ApagaDisciplinaDaTurma(dto.PK_OfertaCurricular)
                Me._turma.ListaDisciplina.Remove(dto)
                Me.DGSeleccaoDisciplinaAdicionarProfessor.Rows.Remove(fila)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Called by the teacher dialog with the chosen name. The director list is reloaded because the
    ''' class's teachers may have changed. The name is written to the current row, which must still
    ''' be the row that opened the dialog.
    ''' </summary>
    Private Sub RefreshProfs(ByVal nome As String)
        Me.dirtyWarning.SetWarningsToEnableTo(False)
        Me.PreencheComboDirectorTurma(Me._turma.PK_Turma)
        Dim dto As DTODisciplinasDaTurma = CType(DGSeleccaoDisciplinaAdicionarProfessor.CurrentRow.Tag, DTODisciplinasDaTurma)
        dto.Nome1Professor = nome
        Me.DGSeleccaoDisciplinaAdicionarProfessor.CurrentRow.Cells(Me.dgtProfessor.Name).Value = nome
        DGSeleccaoDisciplinaAdicionarProfessor.Update()
        Me.dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    Private Sub DGSeleccaoDisciplinaAdicionarProfessor_CellBeginEdit(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGSeleccaoDisciplinaAdicionarProfessor.CellBeginEdit
    End Sub

    ''' <summary>
    ''' Any click on a data row makes that row's DTO the one used for reporting. Only the
    ''' edit-teacher column opens the dialog, and this path does not check the user type.
    ''' </summary>
    Private Sub DGSeleccaoDisciplinaAdicionarProfessor_CellClick(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGSeleccaoDisciplinaAdicionarProfessor.CellClick
        If e.RowIndex >= 0 AndAlso Me.DGSeleccaoDisciplinaAdicionarProfessor.CurrentRow IsNot Nothing Then
            Dim disProf As DTODisciplinasDaTurma = CType(DGSeleccaoDisciplinaAdicionarProfessor.Rows(e.RowIndex).Tag, DTODisciplinasDaTurma)
            ReportingHelper.Reporting_DisciplinaDaTurma = disProf
            If e.ColumnIndex = dgtEdProf.Index Then
                Dim frm As New JAdicionaProfessor
                frm.PopulateForm(disProf, _turma.Designacao)
                AddHandler frm.FechouJanela, AddressOf RefreshProfs
                frm.ShowDialog()
            End If
        End If
    End Sub

    Private Sub DGSeleccaoDisciplinaAdicionarProfessor_CellDoubleClick(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGSeleccaoDisciplinaAdicionarProfessor.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' A double-click on the teacher column opens the teacher dialog for administrator,
        ' services and course-director users. A double-click on the subject column opens the type
        ' setup for Galmelio users, but only for groups 21, 24 and 43.
        If DGSeleccaoDisciplinaAdicionarProfessor.Columns(e.ColumnIndex).Name = Me.dgtProfessor.Name Then
            If UserHelper.TipoUtilizadorProgramaAdministrador Or UserHelper.TipoUtilizadorProgramaServicos Or UserHelper.TipoUtilizadorProgramaDirectorCurso Then
                Dim disProf As DTODisciplinasDaTurma = CType(DGSeleccaoDisciplinaAdicionarProfessor.Rows(e.RowIndex).Tag, DTODisciplinasDaTurma)
                Dim frm As New JAdicionaProfessor
                frm.PopulateForm(disProf, _turma.Designacao)
                AddHandler frm.FechouJanela, AddressOf RefreshProfs
                frm.ShowDialog()
            End If
        ElseIf DGSeleccaoDisciplinaAdicionarProfessor.Columns(e.ColumnIndex).Name = Me.dgtDisciplina.Name Then
            If UserHelper.TipoUtilizadorProgramaGalmelio Then
                Dim disProf As DTODisciplinasDaTurma = CType(DGSeleccaoDisciplinaAdicionarProfessor.Rows(e.RowIndex).Tag, DTODisciplinasDaTurma)
                If disProf.FK_GrupoOpcaoDisciplinar.IsIn({21, 24, 43}) Then
                    Dim frm As New JConfigTipo
                    frm.PopulateForm(disProf)
                    frm.ShowDialog()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The checks run in a set order. A non-numeric shift value is reverted first, then a
    ''' non-numeric time-unit value. A valid time-unit edit is saved. Ending an edit in any other
    ''' column re-checks the current shift value: if the service refuses it, the old value is
    ''' restored with a warning; otherwise shifts are generated for the new count. For example,
    ''' typing "abc" in shifts puts dto.NumeroTurnos back.
    ''' </summary>
    Private Sub DGSeleccaoDisciplinaAdicionarProfessor_CellEndEdit(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGSeleccaoDisciplinaAdicionarProfessor.CellEndEdit
        If DGSeleccaoDisciplinaAdicionarProfessor.CurrentRow IsNot Nothing Then
            Dim fila As DataGridViewRow = DGSeleccaoDisciplinaAdicionarProfessor.CurrentRow
            Dim dto As DTODisciplinasDaTurma = CType(fila.Tag, DTODisciplinasDaTurma)
            Dim val As Object = fila.Cells(Me.dgtTurnos.Name).Value
            Dim numTempos As Object = fila.Cells(Me.dgtTempos.Name).Value
            If Not IsNumeric(val) Then
                fila.Cells(Me.dgtTurnos.Name).Value = dto.NumeroTurnos
            ElseIf Not IsNumeric(numTempos) Then
                fila.Cells(Me.dgtTempos.Name).Value = dto.Tempos
            ElseIf DGSeleccaoDisciplinaAdicionarProfessor.Columns(e.ColumnIndex).Name = Me.dgtTempos.Name Then
                ActualizaTempos(dto, CInt(numTempos))
            ElseIf Not Me.sTurma.VerificaAlteracaoTurnos(dto, CInt(val)) Then
                DGSeleccaoDisciplinaAdicionarProfessor.CurrentRow.Cells(Me.dgtTurnos.Name).Value = dto.NumeroTurnos
                MyMsg.W("Não pode alterar o turno!")
            Else
                Me.sTurma.GeraTurnosParaDisciplinas(dto, CInt(val))
                dto.NumeroTurnos = CInt(val)
                DGSeleccaoDisciplinaAdicionarProfessor.CurrentRow.Cells(Me.dgtTurnos.Name).Value = dto.NumeroTurnos
            End If
        End If
    End Sub

    ''' <summary>
    ''' The new time-unit count is saved, then written to the row's DTO and to the list entry with
    ''' the same PK_OfertaCurricular, so a later grid rebuild shows it.
    ''' </summary>
    Private Sub ActualizaTempos(ByVal dto As DTODisciplinasDaTurma, ByVal val As Integer)
        Me.sTurma.AlteraCargaHoraria(dto.PK_OfertaCurricular, val)
        dto.Tempos = val
        Me.DGSeleccaoDisciplinaAdicionarProfessor.CurrentRow.Tag = dto
        Me._turma.ListaDisciplina.Find(Function(x) x.PK_OfertaCurricular = dto.PK_OfertaCurricular).Tempos = val
    End Sub

    Private Sub AddReportBts()
    End Sub

    ''' <summary>
    ''' Saving is the warning control. GroupBox1 and the director combo are the controls whose
    ''' changes mark the form dirty.
    ''' </summary>
    Private Sub MenuCurriculosNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dirtyWarning.SetWarningControl(BtGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty({GroupBox1, CmbDirectorTurma})
    End Sub

End Class
