' Shows, one row per subject, a student's absence counts and absence limits for one enrolment, and
' reports which subject is selected. The host sets the public properties and then calls
' LoadForm_Mine or FillDGSeleccaoDisciplina. Filling selects the first row and raises
' DisciplinaSeleccionadaChanged, and so does clicking a row. Each row's Tag holds its
' FaltasPorDisciplina, which the click, double-click and ActualizaFaltasMxMi handlers read back.
' Double-clicking a limit column opens an editor dialog, and its GravouDados event writes the
' saved limits back into the current row.
Imports Gizmox.WebGUI.Forms
Imports System.Drawing

Public Class SeleccaoDisciplina
    ''' <summary>
    ''' Carries the row's subject id, this control's ID_Matricula and the row's idLinhaMatricula.
    ''' </summary>
    Public Event DisciplinaSeleccionadaChanged(Disciplina As Integer, IDMatricula As Integer, IDLinhaMatricula As Integer)

    Private ServicoTurma As New RecorrenteService.Services.TurmaService

#Region " Public API "
    <System.ComponentModel.Browsable(False)> _
    Public Property id_Professor As Integer
    <System.ComponentModel.Browsable(False)> _
    Public Property Processo As Integer
    <System.ComponentModel.Browsable(False)> _
    Public Property AnoLectivo As String
    <System.ComponentModel.Browsable(False)> _
    Public Property ID_Aluno As Integer
    <System.ComponentModel.Browsable(False)> _
    Public Property ID_Matricula As Integer
    <System.ComponentModel.Browsable(False)> _
    Public Property ID_Turma As Integer
    <System.ComponentModel.Browsable(False)> _
    Public Property Dia_Limite As Date
    ''' <summary>
    ''' Must be set before filling, because its Count is read on every fill: And evaluates both
    ''' sides even when the user is not class director.
    ''' </summary>
    Public Property ListaAlunos_LimiteFaltas As List(Of RecorrenteService.DALDTOs.DTOAlunoDisciplinasLimiteFaltas)

    Public Sub LoadForm_Mine()
        FillDGSeleccaoDisciplina()
    End Sub
    Public Sub FillDGSeleccaoDisciplina()

        Cursor = Cursors.WaitCursor
        DGSeleccaoDisciplina.Clear()

        ' This one check decides both whether the student's limit list is looked up and whether
        ' any row is coloured orange.
        Dim IsUtilizadorDirectorDeTurma As Boolean = ServicoTurma.VerificaDirectorTumaDaTurma(ID_Turma, id_Professor)
        Dim listaDisciplinasLimiteFaltas As New List(Of Integer)
        If IsUtilizadorDirectorDeTurma And ListaAlunos_LimiteFaltas.Count <> 0 Then
            For i As Integer = 0 To ListaAlunos_LimiteFaltas.Count - 1
                If ListaAlunos_LimiteFaltas(i).FK_Aluno = ID_Aluno Then
                    ' Only the first entry for ID_Aluno is used. If there is none, the list stays
                    ' empty and no row is highlighted.
                    listaDisciplinasLimiteFaltas = ListaAlunos_LimiteFaltas(i).Lista_Disciplinas

                    Exit For
                End If
            Next
        End If


        ' AnoLectivo goes through CInt, so it must hold numeric text.
        For Each Disciplina As FaltasPorDisciplina In New FaltasPorDisciplinaLoader().LoadFrom(Dia_Limite, Me.ID_Aluno, ID_Matricula, ID_Turma, CInt(AnoLectivo))
            ' Cell order matters elsewhere: index 8 holds MaximoFaltasInjustificadas and index 9
            ' holds MaximoFaltas.
            DGSeleccaoDisciplina.Rows.Add(Disciplina.IdDisciplina, Disciplina.Disciplina, Disciplina.FaltasInjustificadas, _
                                                               Disciplina.FaltasJustificadas, Disciplina.FaltasMaterial, Disciplina.FaltasDisciplinares, Disciplina.FaltasRecuperaI, Disciplina.FaltasRecuperaJ, _
                                                               Disciplina.MaximoFaltasInjustificadas, Disciplina.MaximoFaltas)
            Dim row = DGSeleccaoDisciplina.LastRow
            If IsUtilizadorDirectorDeTurma Then
                If listaDisciplinasLimiteFaltas.Contains(Disciplina.IdDisciplina) Then
                    row.DefaultCellStyle.ForeColor = Color.Orange
                End If
            End If
            row.Tag = Disciplina
        Next

        ' Any nonzero count is True. An empty grid selects nothing and raises no event.
        If CBool(DGSeleccaoDisciplina.Rows.Count) Then
            DGSeleccaoDisciplina.CurrentCell = DGSeleccaoDisciplina.Rows(0).Cells(1)
            DGSeleccaoDisciplina.CurrentRow.Selected = True
            Dim Disciplina As FaltasPorDisciplina = DGSeleccaoDisciplina.Rows(0).Tag
            RaiseEvent DisciplinaSeleccionadaChanged(Disciplina.IdDisciplina, ID_Matricula, Disciplina.idLinhaMatricula)
        End If
        Cursor = Cursors.Default
    End Sub


    Private Sub DGSeleccaoDisciplina_CellBeginEdit(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGSeleccaoDisciplina.CellBeginEdit

    End Sub
#End Region

#Region " Eventos "
    Private Sub DGSeleccaoDisciplina_CellClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGSeleccaoDisciplina.CellClick
        ' Header clicks have RowIndex -1 and are ignored.
        If (e.RowIndex >= 0) Then
            Dim Disciplina As FaltasPorDisciplina = DGSeleccaoDisciplina.Rows(e.RowIndex).Tag
            RaiseEvent DisciplinaSeleccionadaChanged(Disciplina.IdDisciplina, ID_Matricula, Disciplina.idLinhaMatricula)
        End If
    End Sub

    Private Sub DGSeleccaoDisciplina_CellDoubleClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGSeleccaoDisciplina.CellDoubleClick


        ' Because this is True, each comparison below just tests its condition: administrator,
        ' class director or course director of ID_Turma. OrElse stops at the first match.
        Dim IsUtilizadorValido As Boolean = True


        If IsUtilizadorValido = UserHelper.TipoUtilizadorProgramaAdministrador OrElse
            IsUtilizadorValido = Me.ServicoTurma.VerificaDirectorTumaDaTurma(ID_Turma, UserHelper.UtilizadorProgramaPKProfessor) OrElse _
            IsUtilizadorValido = ServicoTurma.VerificaDirectorCursoDaTurma(ID_Turma, UserHelper.UtilizadorProgramaPKProfessor) Then
            ' Only the two limit columns (8 and 9) open the editor.
            If (e.ColumnIndex = 8 Or e.ColumnIndex = 9) AndAlso e.RowIndex >= 0 Then
                Dim Disciplina As FaltasPorDisciplina = DGSeleccaoDisciplina.Rows(e.RowIndex).Tag
                Dim frm As New JMaximoFaltasInjustificadas_Total With {.idLinhaMatricula = Disciplina.idLinhaMatricula,
                                                                       .nomeDisciplina = Disciplina.Disciplina}
                ' The handler is attached before ShowDialog, so a save inside the dialog updates
                ' this grid.
                AddHandler frm.GravouDados, AddressOf ActualizaFaltasMxMi
                Call frm.PopulateForm()
                Call frm.ShowDialog()
            End If

        End If

    End Sub

#End Region

#Region " Metodos "
    ''' <summary>
    ''' Writes to CurrentRow, so it relies on the double-clicked row being current. MX is the total
    ''' limit and MI the unjustified limit, and they go to cells 9 and 8 to match the fill order.
    ''' The object in the Tag is updated as well, so later clicks see the new values.
    ''' </summary>
    Private Sub ActualizaFaltasMxMi(MX As Integer, MI As Integer)
        Dim row As Gizmox.WebGUI.Forms.DataGridViewRow = DGSeleccaoDisciplina.CurrentRow
        Dim Disciplina As FaltasPorDisciplina = row.Tag
        Disciplina.MaximoFaltas = MX
        Disciplina.MaximoFaltasInjustificadas = MI
        row.Cells(8).Value = MI
        row.Cells(9).Value = MX
        row.Tag = Disciplina
    End Sub
#End Region
End Class
