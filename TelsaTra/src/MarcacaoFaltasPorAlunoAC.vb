' A grid control for marking student absences against one summary, identified by idSumario, and
' saving them through the professor service. PopulateForm fills the grid from the loader while the
' Inicio flag is set, and switches the dirty-state warning off during the fill. Each row's Tag
' holds its FaltaPorAluno. The click and validation handlers use that Tag and the shared
' FaltaInvalida flag to block or clear absence ticks for students who cannot be marked. Saving
' copies the ticks back into the tags, rejects any row with more than one absence type, sends one
' DTO per row and then reloads the grid through PopulateForm.
Imports Gizmox.WebGUI.Forms

Public Class MarcacaoFaltasPorAlunoAC
    Inherits Gizmox.WebGUI.Forms.UserControl

#Region "Variáveis Globais"

    Dim ServicoProfessorWeb As New RecorrenteService.Services.ProfessorService
    Dim ServicoGamaIPs As New RecorrenteService.Services.GamaIPService
    Dim sMatricula As New RecorrenteService.Services.MatriculaService

    ''' <summary>
    ''' Raised on every click on a data row, whatever the column, with the student entity loaded
    ''' from that row's enrolment.
    ''' </summary>
    Public Event AlunoSeleccionadoChanged(ByVal Aluno As RecorrenteService.Entidade)

    ''' <summary>
    ''' True only while PopulateForm is filling the grid, so CellValidating ignores the cells being
    ''' added.
    ''' </summary>
    Private Inicio As Boolean
    ''' <summary>
    ''' Set by CellClick and CellValidating when the current row must not hold absences;
    ''' CellValidated then zeroes the row's three absence columns.
    ''' </summary>
    Dim FaltaInvalida As Boolean = False
    ''' <summary>
    ''' Enrolment line keys listed here are treated like a blocked enrolment situation by both
    ''' CellClick and CellValidating.
    ''' </summary>
    Dim LLMNotasEquivalencia As New List(Of Integer)

    Dim dirtyWarning As New WarningOnDirty()

    ''' <summary>
    ''' Warnings are disabled and the template restored before the fill, so loading rows does not
    ''' mark the form dirty. They are only re-enabled after Inicio is cleared.
    ''' </summary>
    Public Sub PopulateForm()
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()
        Inicio = True
        FillDGMarcacaoFaltasPorAluno()
        Inicio = False
        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    Private _idSumario As Integer
    <System.ComponentModel.Browsable(False)> _
    Public Property idSumario() As Integer
        Get
            Return _idSumario
        End Get
        Set(ByVal value As Integer)
            _idSumario = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' The grid is rebuilt on every call. The save button and editability are reset first, so a
    ''' lock from an earlier load does not carry over before the permission checks below run again.
    ''' </summary>
    Public Sub FillDGMarcacaoFaltasPorAluno()
        DGMarcacaoFaltasPorAluno.Clear()

        btGravarFaltas.Visible = True
        DGMarcacaoFaltasPorAluno.ReadOnly = False

        Dim ldr As New FaltasPorAlunoLoader

        For Each falta As FaltaPorAluno In ldr.LoadFromAulasConjuntas(idSumario)
            Dim NumChamada As Integer = 0
            ' The call number shown in column 0 is the process number or the order number,
            ' depending on the school setting.
            If UserHelper.NumPautaTurmaProcesso Then NumChamada = falta.NumeroProcesso Else NumChamada = falta.NumeroOrdem
            ' Column layout used throughout: 0 call number, 1 student, 2 unjustified, 3 material,
            ' 4 disciplinary, 5 justified.
            DGMarcacaoFaltasPorAluno.Rows.Add(NumChamada, falta.Aluno, falta.FaltaInjustificada, falta.FaltamMaterial, falta.FaltaDisciplinar, falta.FaltaJustificada)
            Dim Row As DataGridViewRow = DGMarcacaoFaltasPorAluno.Rows(DGMarcacaoFaltasPorAluno.Rows.Count - 1)

            Row.Tag = falta

            ' A justified absence locks the three other absence columns of that row.
            If falta.FaltaJustificada Then
                Row.Cells(2).ReadOnly = True
                Row.Cells(3).ReadOnly = True
                Row.Cells(4).ReadOnly = True
            End If

        Next

        ' With process numbers the rows are sorted by student name (column 1); otherwise they are
        ' sorted by call number (column 0).
        If UserHelper.NumPautaTurmaProcesso = True Then
            DGMarcacaoFaltasPorAluno.Sort(DGMarcacaoFaltasPorAluno.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        Else
            DGMarcacaoFaltasPorAluno.Sort(DGMarcacaoFaltasPorAluno.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        End If

        ' Only professor users are checked. Failing the permission check locks the grid. The
        ' IP-range check and the day-limit check are exclusive: the day limit is applied only when
        ' the school does not use IP ranges.
        If UserHelper.TipoUtilizadorProgramaProfessor = True Then
            Dim pSumario As New TelsaTraDAL.DAL.ProfessorSumario(idSumario)

            If Not ServicoProfessorWeb.VerificaProfessorPodeFazerSumarioDisciplina(UserHelper.UtilizadorProgramaPKProfessor, pSumario.Fk_Turma, pSumario.Fk_Disciplina, pSumario.Fk_OfertaTurno, idSumario) Then
                btGravarFaltas.Visible = False
                DGMarcacaoFaltasPorAluno.ReadOnly = True
            Else
                If UserHelper.EscolaUsaGamaIPS = True Then
                    If Not ServicoGamaIPs.VerificaIPDentroDaGamaPrevista(UserHelper.IDDaEscola, GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me)) Then
                        btGravarFaltas.Visible = False
                        DGMarcacaoFaltasPorAluno.ReadOnly = True
                    End If
                Else
                    If UserHelper.ConfigLimiteMaximoDiasSumarios > 0 Then
                        Dim pSumarioDoProfessor As New TelsaTraDAL.DAL.ProfessorSumario(idSumario)

                        ' Example: with a limit of 3 days and a summary dated the 10th, the
                        ' deadline is the 13th. The grid stays editable on the 13th and is locked
                        ' from the 14th.
                        If DateAdd(DateInterval.Day, UserHelper.ConfigLimiteMaximoDiasSumarios, pSumarioDoProfessor.DataSumario).Date < Date.Now.Date Then
                            btGravarFaltas.Visible = False
                            DGMarcacaoFaltasPorAluno.ReadOnly = True
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub DGMarcacaoFaltasPorAluno_CellBeginEdit(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGMarcacaoFaltasPorAluno.CellBeginEdit

    End Sub

    Private Sub DGMarcacaoFaltasPorAluno_CellClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGMarcacaoFaltasPorAluno.CellClick
        If e.RowIndex <> -1 Then
            Dim FaltaDoAluno As FaltaPorAluno = DGMarcacaoFaltasPorAluno.Rows(e.RowIndex).Tag
            Dim oLinha As New TelsaTraDAL.DAL.LinhaMatricula(FaltaDoAluno.FK_LinhaMatricula)
            Dim MatriculaDoAluno As New TelsaTraDAL.DAL.Matricula(oLinha.Fk_Matricula)

            ' Columns above 1 are the absence columns. Clicking the number or name column only
            ' selects the student.
            If e.ColumnIndex > 1 Then
                ' Only enrolment situations 1, 5 and 6 allow absences to be marked.
                If Not GalmelioMais.Core.Extensions.Collections.Lists.IsIn(oLinha.Fk_SituacaoMatricula, New Integer() {1, 5, 6}) Then
                    MyMsg.W("A situação do Aluno não permite a marcação de faltas.")
                    FaltaInvalida = True
                    ' The warning template is restored so the blocked click does not leave the
                    ' form flagged as dirty.
                    dirtyWarning.SetOriginalWarningControlTemplate()
                Else
                    If LLMNotasEquivalencia.Contains(FaltaDoAluno.FK_LinhaMatricula) Then
                        MyMsg.W("A situação do Aluno não permite a marcação de faltas (Nota ao Módulo por Equivalência).")
                        FaltaInvalida = True
                        dirtyWarning.SetOriginalWarningControlTemplate()
                    End If
                End If

            End If

            Dim oAlunoSelec As New RecorrenteService.Entidade
            oAlunoSelec.LoadAluno(MatriculaDoAluno.Fk_Aluno)

            RaiseEvent AlunoSeleccionadoChanged(oAlunoSelec)
        End If
    End Sub
    ''' <summary>
    ''' Clears all three absence types on the current row whenever the preceding validation or click
    ''' marked the row invalid.
    ''' </summary>
    Private Sub DGMarcacaoFaltasPorAluno_CellValidated(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGMarcacaoFaltasPorAluno.CellValidated
        If FaltaInvalida = True Then
            DGMarcacaoFaltasPorAluno.CurrentRow.Cells(2).Value = 0
            DGMarcacaoFaltasPorAluno.CurrentRow.Cells(3).Value = 0
            DGMarcacaoFaltasPorAluno.CurrentRow.Cells(4).Value = 0
        End If
    End Sub
    ''' <summary>
    ''' The flag is cleared first and set again only when a rule fails, so a stale block from
    ''' another row does not persist.
    ''' </summary>
    Private Sub DGMarcacaoFaltasPorAluno_CellValidating(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellValidatingEventArgs) Handles DGMarcacaoFaltasPorAluno.CellValidating
        FaltaInvalida = False
        If Not Inicio Then
            Dim FaltaDoAluno As FaltaPorAluno = DGMarcacaoFaltasPorAluno.CurrentRow.Tag
            Dim oLinha As New TelsaTraDAL.DAL.LinhaMatricula(FaltaDoAluno.FK_LinhaMatricula)

            If Not GalmelioMais.Core.Extensions.Collections.Lists.IsIn(oLinha.Fk_SituacaoMatricula, New Integer() {1, 5, 6}) Or LLMNotasEquivalencia.Contains(FaltaDoAluno.FK_LinhaMatricula) Then
                FaltaInvalida = True
                Exit Sub
            End If

            ' For non-administrators, a cell is blocked when it is read-only, already saved
            ' (non-zero key) or justified. The one exception is a professor who has
            ' ProfessorPodeApagarSumario; other non-administrator users have no exception.
            If Not UserHelper.TipoUtilizadorProgramaAdministrador Then
                If UserHelper.TipoUtilizadorProgramaProfessor Then
                    If Not UserHelper.ProfessorPodeApagarSumario Then
                        If DGMarcacaoFaltasPorAluno.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly Or FaltaDoAluno.PK_LinhaMatriculaFalta <> 0 Or FaltaDoAluno.FaltaJustificada = 1 Then
                            FaltaInvalida = True
                            Exit Sub
                        End If
                    End If
                Else
                    If DGMarcacaoFaltasPorAluno.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly Or FaltaDoAluno.PK_LinhaMatriculaFalta <> 0 Or FaltaDoAluno.FaltaJustificada = 1 Then
                        FaltaInvalida = True
                        Exit Sub
                    End If
                End If
            End If

            ' An empty cell is treated as 0 so that CBool below does not fail.
            If DGMarcacaoFaltasPorAluno.CurrentRow.Cells(e.ColumnIndex).Value Is DBNull.Value Then DGMarcacaoFaltasPorAluno.CurrentRow.Cells(e.ColumnIndex).Value = 0

            ' In WinForms-style grids, Value still holds the pre-edit value during validation. So
            ' false here means the box is being ticked, and the other two types are cleared to
            ' keep at most one per row.
            Select Case e.ColumnIndex
                Case 2 'Falta Injustificada 
                    If Not CBool(DGMarcacaoFaltasPorAluno.CurrentRow.Cells(e.ColumnIndex).Value) Then
                        DGMarcacaoFaltasPorAluno.CurrentRow.Cells(3).Value = 0 'Falta Material
                        DGMarcacaoFaltasPorAluno.CurrentRow.Cells(4).Value = 0 'Falta Disciplinar
                    End If
                Case 3 'Falta Material
                    If Not CBool(DGMarcacaoFaltasPorAluno.CurrentRow.Cells(e.ColumnIndex).Value) Then
                        DGMarcacaoFaltasPorAluno.CurrentRow.Cells(2).Value = 0 'Falta Injustificada
                        DGMarcacaoFaltasPorAluno.CurrentRow.Cells(4).Value = 0 'Falta Disciplinar
                    End If
                Case 4 'Falta Disciplinar
                    If Not CBool(DGMarcacaoFaltasPorAluno.CurrentRow.Cells(e.ColumnIndex).Value) Then
                        DGMarcacaoFaltasPorAluno.CurrentRow.Cells(2).Value = 0
                        DGMarcacaoFaltasPorAluno.CurrentRow.Cells(3).Value = 0
                    End If
            End Select
        End If
    End Sub
    Private Sub DGMarcacaoFaltasPorAluno_DataError(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewDataErrorEventArgs) Handles DGMarcacaoFaltasPorAluno.DataError

    End Sub


    ' GRAVAR FALTAS
    Private Sub btGravarFaltas_Click(sender As System.Object, e As System.EventArgs) Handles btGravarFaltas.Click
        ' With no rows there is nothing to send.
        If DGMarcacaoFaltasPorAluno.Rows.Count = 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        ' The first pass copies the ticks into each row's FaltaPorAluno. It stops at the first row
        ' with more than one type (for example, columns 2 and 4 both ticked gives cont = 2), and
        ' in that case nothing is sent to the service.
        For Each Linha As DataGridViewRow In DGMarcacaoFaltasPorAluno.Rows
            Dim cont As Integer = 0
            Dim FaltaDoAluno As FaltaPorAluno = Linha.Tag

            If CBool(Linha.Cells(2).Value) Then
                FaltaDoAluno.FaltaInjustificada = 1
            Else
                FaltaDoAluno.FaltaInjustificada = 0
            End If

            If CBool(Linha.Cells(3).Value) Then
                FaltaDoAluno.FaltamMaterial = 1
            Else
                FaltaDoAluno.FaltamMaterial = 0
            End If

            If CBool(Linha.Cells(4).Value) Then
                FaltaDoAluno.FaltaDisciplinar = 1
            Else
                FaltaDoAluno.FaltaDisciplinar = 0
            End If

            If FaltaDoAluno.FaltaInjustificada = 1 Then cont += 1
            If FaltaDoAluno.FaltaDisciplinar = 1 Then cont += 1
            If FaltaDoAluno.FaltamMaterial = 1 Then cont += 1

            If cont > 1 Then
                Me.Cursor = Cursors.Default
                MyMsg.W("Não pode assinalar mais do que um tipo de Falta.")
                Exit Sub
            End If

            Linha.Tag = FaltaDoAluno
        Next

        ' The second pass builds one DTO for every row, including rows with no ticks. Each DTO
        ' carries the existing absence key so saved absences can be matched; the other fields are
        ' passed as 0 or an empty string.
        Dim ListaFaltasAlunos As New List(Of RecorrenteService.DALDTOs.DTOFaltasAlunoParaSumario)
        For Each linha As DataGridViewRow In DGMarcacaoFaltasPorAluno.Rows
            Dim FaltaDoAluno As FaltaPorAluno = linha.Tag

            ListaFaltasAlunos.Add(New RecorrenteService.DALDTOs.DTOFaltasAlunoParaSumario(FaltaDoAluno.PK_LinhaMatriculaFalta, FaltaDoAluno.FK_LinhaMatricula, 0, "", _
            0, 0, FaltaDoAluno.FaltaInjustificada, 0, FaltaDoAluno.FaltamMaterial, FaltaDoAluno.FaltaDisciplinar))
        Next

        ' The save is tagged with the user's type name and the "WEB" origin.
        ServicoProfessorWeb.GravaMarcacaoFaltasAlunos(ListaFaltasAlunos, idSumario, UserHelper.NomeTipoUtilizadorPrograma, "WEB")

        ' Reloading picks up the saved keys and resets the dirty-state warning.
        PopulateForm()

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Registers the save button as the dirty-warning control and watches the whole control for
    ''' changes.
    ''' </summary>
    Private Sub MarcacaoFaltasPorAlunoAC_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        dirtyWarning.SetWarningControl(btGravarFaltas)
        dirtyWarning.SetControlsToHandlerWhenDirty({Me})

    End Sub
End Class
