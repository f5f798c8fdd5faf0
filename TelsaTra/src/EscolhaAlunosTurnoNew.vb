' Lets a user view and change the shift number of each student enrolled in one discipline of a
' class, then save the changes. PopulateForm stores the discipline, class id and maximum shift
' count, and fills the grid. Each grid row's Tag holds that student's enrolment object. Cell edits
' are checked and written into that object, and the save button persists every row's object and
' reloads the grid. Dirty-change warnings are switched off while the form is being filled and back
' on afterwards.
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService
Imports RecorrenteService.Services


Public Class EscolhaAlunosTurnoNew

    Private sMatric As New MatriculaService
    Private ServicoTurma As New TurmaService
    Private ServicoProfessorWeb As New ProfessorService
    Private dirtyWarning As New WarningOnDirty
    Private _idTurma As Integer
    Private _nTurnosMax As Integer
    Private _disciplina As DALDTOs.DTODisciplinasDaTurma


    Public Sub PopulateForm(disciplina As DALDTOs.DTODisciplinasDaTurma, idTurma As Integer)


        ' Warnings stay off until the end of this method, so the grid filling done here does not
        ' register as a user change.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        _disciplina = disciplina
        _idTurma = idTurma
        ' Upper bound for valid shift numbers, used by the read-only check and by cell validation.
        _nTurnosMax = New Services.TurmaService().DaNumerosTurnosDisciplina(_disciplina.PK_OfertaCurricular)

        LblDisciplina.Text = _disciplina.NomeDisciplina
        FillDGSeleccaoAlunoTurnos()

        ' Must run after the fill, which resets the button's visibility.
        If UserHelper.TipoUtilizadorProgramaContabilidade Then Me.BtGravar.Visible = False
        dirtyWarning.SetWarningsToEnableTo(True)

    End Sub
 


    ''' <summary>
    ''' Resets only the visible controls; the stored discipline, class id and shift limit keep their
    ''' values.
    ''' </summary>
    Public Sub Clean()
        DGSeleccaoAlunoTurnos.Clear()
        LblDisciplina.Text = ""

    End Sub

    ''' <summary>
    ''' Each call restores edit access and the save button, then may take them away again.
    ''' </summary>
    Private Sub FillDGSeleccaoAlunoTurnos()

        dgtTurnoAluno.ReadOnly = False
        BtGravar.Visible = True
        Dim ltMatriculas = sMatric.DaListaMatriculasNaDisciplina(_disciplina.PK_OfertaCurricular)

        DGSeleccaoAlunoTurnos.Clear()
        For Each linhaMatricula In ltMatriculas

            DGSeleccaoAlunoTurnos.Rows.Add(linhaMatricula.Processo, linhaMatricula.Nome, linhaMatricula.NumeroTurno, linhaMatricula.NumeroOrdem)
            ' CellEndEdit and BtGravar_Click read and update this object, not the cell text.
            DGSeleccaoAlunoTurnos.LastRow.Tag = linhaMatricula
        Next
        If UserHelper.NumPautaTurmaProcesso Then
            DGSeleccaoAlunoTurnos.Sort(Me.dgtNomeAluno, System.ComponentModel.ListSortDirection.Ascending)
        Else
            DGSeleccaoAlunoTurnos.Sort(Me.dgtNOrdem, System.ComponentModel.ListSortDirection.Ascending)
        End If

        ' With a limit of 0 or 1 there is no shift to choose, so the column is locked.
        dgtTurnoAluno.ReadOnly = _nTurnosMax <= 1

        ' A professor who is neither course director nor class director, and does not teach this
        ' discipline, gets a read-only grid with no save button.
        If UserHelper.TipoUtilizadorProgramaProfessor AndAlso (Not ServicoTurma.VerificaDirectorCursoDaTurma(_idTurma, UserHelper.UtilizadorProgramaPKProfessor) And Not ServicoTurma.VerificaDirectorTumaDaTurma(_idTurma, UserHelper.UtilizadorProgramaPKProfessor)) Then
            If Not ServicoProfessorWeb.VerificaDisciplinaDoProfessor(UserHelper.UtilizadorProgramaPKProfessor, _disciplina.PK_OfertaCurricular) Then 'DIRECTOR DE CURSO OU TURMA
                dgtTurnoAluno.ReadOnly = True
                BtGravar.Visible = False
            End If
        End If

    End Sub

    Private Sub DGSeleccaoAlunoTurnos_CellBeginEdit(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGSeleccaoAlunoTurnos.CellBeginEdit

    End Sub

    Private Sub DGSeleccaoAlunoTurnos_CellEndEdit(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGSeleccaoAlunoTurnos.CellEndEdit
        If DGSeleccaoAlunoTurnos.Columns(e.ColumnIndex).Name = Me.dgtTurnoAluno.Name Then
            If DGSeleccaoAlunoTurnos.CurrentRow IsNot Nothing Then
                Dim itemLinha As DALDTOs.DTOMatriculaDisciplinaTurno
                itemLinha = DGSeleccaoAlunoTurnos.CurrentRow.Tag
                Dim valorTurno As Object = DGSeleccaoAlunoTurnos.CurrentRow.Cells.Item(Me.dgtTurnoAluno.Name).Value
                ' Non-numeric input becomes 0, which the next check rejects. With a limit of 3,
                ' entering 4 shows a warning and restores the row's previous shift.
                Dim nTurno As Integer = If(IsNumeric(valorTurno), CInt(valorTurno), 0)
                If Not IsNumeric(nTurno) OrElse nTurno <= 0 OrElse nTurno > _nTurnosMax Then
                    MyMsg.W("Turno Inválido")
                    DGSeleccaoAlunoTurnos.CurrentRow.Cells.Item(Me.dgtTurnoAluno.Name).Value = itemLinha.NumeroTurno
                    Return
                End If
                ' Only the in-memory object changes here; nothing is stored until the save button
                ' is pressed.
                itemLinha.NumeroTurno = nTurno
                Return
            End If
        End If
    End Sub


    Private Sub BtGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtGravar.Click
        If DGSeleccaoAlunoTurnos.Rows.Count = 0 Then Return
        Me.Cursor = Cursors.WaitCursor
        For Each row As DataGridViewRow In DGSeleccaoAlunoTurnos.Rows
            Dim objTag As DALDTOs.DTOMatriculaDisciplinaTurno = row.Tag
            ' Every row is sent, changed or not.
            sMatric.GuardaTurnoMatricula(objTag.PK_LinhaMatricula, _disciplina.PK_OfertaCurricular, objTag.NumeroTurno)
        Next
        ' Reloads from the service, so the grid shows the stored values.
        FillDGSeleccaoAlunoTurnos()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub EscolhaAlunosTurnoNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dirtyWarning.SetWarningControl(Me.BtGravar)
        ' Any change on the form then counts toward the warning tied to the save button.
        dirtyWarning.SetControlsToHandlerWhenDirty({Me})


    End Sub
End Class
