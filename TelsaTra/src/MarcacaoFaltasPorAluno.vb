' Shows and edits per-student absence marks for one summary in a grid. PopulateForm stores the
' summary id and fills the grid, with the Inicio flag and the dirty-warning helper kept quiet
' while it loads. Each row's Tag holds its FaltaPorAluno. Cell clicks read that Tag to raise
' AlunoSeleccionadoChanged and keep the three absence columns exclusive. The save button validates
' every row, writes the checkbox states back into the Tags, sends them to ProfessorService and
' then reloads through PopulateForm.
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService.Services
Imports RecorrenteService.DALDTOs
Imports TelsaTraDAL.DAL
Imports GalmelioMais.Core.Extensions.Collections


Public Class MarcacaoFaltasPorAluno
    Private ServicoProfessorWeb As New ProfessorService()
    Private ServicoGamaIPs As New GamaIPService()

    ''' <summary>
    ''' Tracks unsaved edits. Its warnings are switched off and its template reset around each
    ''' reload, so that refilling the grid is not treated as a user change.
    ''' </summary>
    Dim dirtyWarning As New WarningOnDirty()

    Public Event AlunoSeleccionadoChanged(Aluno As RecorrenteService.Entidade)

    ''' <summary>
    ''' True only while PopulateForm fills the grid, and DGMarcacaoFaltasPorAlunoChange ignores
    ''' calls while it is set.
    ''' </summary>
    Dim Inicio As Boolean


    ''' <summary>
    ''' Called with the summary id and also after saving. The order matters: warnings off and
    ''' template reset, then store the id, then fill, and only then re-enable warnings.
    ''' </summary>
    Public Sub PopulateForm(ByVal idSumario As Integer)
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        _idSumario = idSumario

        Inicio = True

        FillDGMarcacaoFaltasPorAluno()

        Inicio = False

        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub


    ''' <summary>
    ''' Set only by PopulateForm. The fill, click and save paths all work against this summary id.
    ''' </summary>
    Dim _idSumario As Integer
    ''' <summary>
    ''' Starts by making the grid editable and the save button visible, so a lock from an earlier
    ''' load does not carry over; the user checks at the end may lock it again.
    ''' </summary>
    Public Sub FillDGMarcacaoFaltasPorAluno()
        DGMarcacaoFaltasPorAluno.Clear()

        btGravarFaltas.Visible = True
        DGMarcacaoFaltasPorAluno.ReadOnly = False

        Dim F As New FaltasPorAlunoLoader

        ' Columns are 0 number, 1 name, 2 unjustified, 3 missing material, 4 disciplinary and 5
        ' justified. The row Tag keeps the loaded object for the click and save handlers.
        For Each FA As FaltaPorAluno In F.LoadFrom(_idSumario)
            Dim i As Integer = 0
            ' One setting picks whether the process number or the ordinal number is shown, and the
            ' same setting later picks the sort column.
            If UserHelper.NumPautaTurmaProcesso = True Then
                i = FA.NumeroProcesso
            Else
                i = FA.NumeroOrdem
            End If
            Dim AlunoNP As Boolean = ServicoProfessorWeb.VerificaAlunoNP(FA.FK_LinhaMatricula, UserHelper.AnoLectivoPeriodoActivo)
            DGMarcacaoFaltasPorAluno.Rows.Add(i, FA.Aluno + If(AlunoNP, " (NP)", ""), FA.FaltaInjustificada, FA.FaltamMaterial, FA.FaltaDisciplinar, FA.FaltaJustificada)
            DGMarcacaoFaltasPorAluno.LastRow.Tag = FA

            ' The variable is reused here for a new check. When either service check is true, all
            ' six cells get a yellow-green background and become read-only.
            AlunoNP = ServicoProfessorWeb.VerificaSeAlunoConcluiuDisciplina(FA.FK_LinhaMatricula)
            If Not AlunoNP Then
                AlunoNP = ServicoProfessorWeb.VerificaEFAMTRMT(FA.FK_LinhaMatricula)
            End If

            If AlunoNP Then
                For k As Integer = 0 To 5
                    DGMarcacaoFaltasPorAluno.LastRow.Cells(k).Style.BackColor = System.Drawing.Color.FromArgb(226, 238, 140)
                    DGMarcacaoFaltasPorAluno.LastRow.Cells(k).ReadOnly = True
                Next
            End If

            ' A justified absence locks the other three absence columns of that row but leaves
            ' column 5 as it was.
            If FA.FaltaJustificada <> 0 Then
                DGMarcacaoFaltasPorAluno.LastRow.Cells(2).ReadOnly = True
                DGMarcacaoFaltasPorAluno.LastRow.Cells(3).ReadOnly = True
                DGMarcacaoFaltasPorAluno.LastRow.Cells(4).ReadOnly = True
            End If
        Next
        ' When process numbers are shown the grid sorts by name; otherwise it sorts by the ordinal
        ' number.
        If UserHelper.NumPautaTurmaProcesso = True Then
            DGMarcacaoFaltasPorAluno.Sort(DGMarcacaoFaltasPorAluno.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        Else
            DGMarcacaoFaltasPorAluno.Sort(DGMarcacaoFaltasPorAluno.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        End If

        ' Only professor users get these extra locks. The professor is checked against this
        ' summary first. The IP range is checked only if the school uses ranges, and the day limit
        ' only when it does not.
        If UserHelper.TipoUtilizadorProgramaProfessor Then
            Dim pSumario As New ProfessorSumario(_idSumario)
            If Not ServicoProfessorWeb.VerificaProfessorPodeFazerSumarioDisciplina(UserHelper.UtilizadorProgramaPKProfessor, pSumario.Fk_Turma, pSumario.Fk_Disciplina, pSumario.Fk_OfertaTurno, _idSumario) Then
                btGravarFaltas.Visible = False
                DGMarcacaoFaltasPorAluno.ReadOnly = True
            Else
                If UserHelper.EscolaUsaGamaIPS Then
                    If Not ServicoGamaIPs.VerificaIPDentroDaGamaPrevista(UserHelper.IDDaEscola, GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me)) Then
                        btGravarFaltas.Visible = False
                        DGMarcacaoFaltasPorAluno.ReadOnly = True
                    End If
                Else
                    If UserHelper.ConfigLimiteMaximoDiasSumarios > 0 Then
                        Dim pSumarioDoProfessor As New ProfessorSumario(_idSumario)
                        ' Example: a limit of 3 with a summary dated the 10th gives the 13th, so
                        ' the grid can still be edited on the 13th and is locked from the 14th.
                        Dim DataMaximaPossivelDeAlteracao As Date = DateAdd(DateInterval.Day, UserHelper.ConfigLimiteMaximoDiasSumarios, pSumarioDoProfessor.DataSumario).Date
                        If DataMaximaPossivelDeAlteracao < Date.Now.Date Then
                            btGravarFaltas.Visible = False
                            DGMarcacaoFaltasPorAluno.ReadOnly = True
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub DGMarcacaoFaltasPorAluno_CellBeginEdit(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGMarcacaoFaltasPorAluno.CellBeginEdit

    End Sub

    ''' <summary>
    ''' Row index -1 is a header click and is skipped. The student is reached through the Tag's
    ''' LinhaMatricula, then Matricula, then the student key, before the event is raised.
    ''' </summary>
    Private Sub DGMarcacaoFaltasPorAluno_CellClick(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGMarcacaoFaltasPorAluno.CellClick
        If (e.RowIndex >= 0) Then
            Dim fa As FaltaPorAluno = DGMarcacaoFaltasPorAluno.Rows(e.RowIndex).Tag
            Dim L As New LinhaMatricula(fa.FK_LinhaMatricula)
            Dim M As New Matricula(L.Fk_Matricula)

            Dim oAlunoSelec As New RecorrenteService.Entidade
            oAlunoSelec.LoadAluno(M.Fk_Aluno)

            RaiseEvent AlunoSeleccionadoChanged(oAlunoSelec)

            ' Only the absence columns 2 to 5 go on to the change logic.
            If e.ColumnIndex > 1 Then
                DGMarcacaoFaltasPorAlunoChange(e.RowIndex, e.ColumnIndex)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Returns at once during loading. Otherwise it applies the enrolment-situation rule and the
    ''' permission rules, then keeps columns 2 to 4 exclusive.
    ''' </summary>
    Private Sub DGMarcacaoFaltasPorAlunoChange(ByVal indexR As Integer, ByVal indexC As Integer)
        If Inicio = False Then
            Dim fa As FaltaPorAluno = DGMarcacaoFaltasPorAluno.Rows(indexR).Tag
            Dim l As New LinhaMatricula(fa.FK_LinhaMatricula)

            ' Only situations 1 and 6 allow marking. For any other, all four absence cells are
            ' restored from the Tag and the dirty template is reset, so the reverted row does not
            ' count as an edit.
            If Not Lists.IsIn(l.Fk_SituacaoMatricula, {1, 6}) Then
                MyMsg.W("A situação do Aluno não permite a marcação de faltas.")
                DGMarcacaoFaltasPorAluno.Rows(indexR).Cells(2).Value = fa.FaltaInjustificada
                DGMarcacaoFaltasPorAluno.Rows(indexR).Cells(3).Value = fa.FaltamMaterial
                DGMarcacaoFaltasPorAluno.Rows(indexR).Cells(4).Value = fa.FaltaDisciplinar
                DGMarcacaoFaltasPorAluno.Rows(indexR).Cells(5).Value = fa.FaltaJustificada
                dirtyWarning.SetOriginalWarningControlTemplate()
            Else
                ' Administrators and professors who may delete summaries skip this guard. Everyone
                ' else stops if the cell is read-only, the absence already has a key, or it is
                ' justified.
                If Not UserHelper.TipoUtilizadorProgramaAdministrador Then
                    If UserHelper.TipoUtilizadorProgramaProfessor Then
                        If Not UserHelper.ProfessorPodeApagarSumario Then
                            If (DGMarcacaoFaltasPorAluno.Rows(indexR).Cells(indexC).ReadOnly = True) = True Or (fa.PK_LinhaMatriculaFalta <> 0) = True Or fa.FaltaJustificada = 1 Then
                                Exit Sub
                            End If
                        End If
                    Else
                        If (DGMarcacaoFaltasPorAluno.Rows(indexR).Cells(indexC).ReadOnly = True) = True Or (fa.PK_LinhaMatriculaFalta <> 0) = True Or fa.FaltaJustificada = 1 Then
                            Exit Sub
                        End If
                    End If
                End If


                ' A DBNull cell becomes 0 so that the CBool checks below do not fail. These steps
                ' act on CurrentRow, not on indexR.
                If DGMarcacaoFaltasPorAluno.CurrentRow.Cells(indexC).Value Is DBNull.Value Then
                    DGMarcacaoFaltasPorAluno.CurrentRow.Cells(indexC).Value = 0
                End If

                ' When the clicked column reads false, the other two of columns 2 to 4 are set to
                ' 0. For example, clicking column 3 while false clears 2 and 4.
                Select Case indexC
                    Case 2
                        If Not CBool(DGMarcacaoFaltasPorAluno.CurrentRow.Cells(indexC).Value) Then
                            DGMarcacaoFaltasPorAluno.CurrentRow.Cells(3).Value = 0
                            DGMarcacaoFaltasPorAluno.CurrentRow.Cells(4).Value = 0
                        End If
                    Case 3
                        If Not CBool(DGMarcacaoFaltasPorAluno.CurrentRow.Cells(indexC).Value) Then
                            DGMarcacaoFaltasPorAluno.CurrentRow.Cells(2).Value = 0
                            DGMarcacaoFaltasPorAluno.CurrentRow.Cells(4).Value = 0
                        End If
                    Case 4
                        If Not CBool(DGMarcacaoFaltasPorAluno.CurrentRow.Cells(indexC).Value) Then
                            DGMarcacaoFaltasPorAluno.CurrentRow.Cells(2).Value = 0
                            DGMarcacaoFaltasPorAluno.CurrentRow.Cells(3).Value = 0
                        End If
                End Select
            End If
        End If

    End Sub

    Private Sub DGMarcacaoFaltasPorAluno_DataError(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewDataErrorEventArgs) Handles DGMarcacaoFaltasPorAluno.DataError

    End Sub

    ''' <summary>
    ''' An empty grid does nothing at all and leaves the cursor unchanged.
    ''' </summary>
    Private Sub btGravarFaltas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btGravarFaltas.Click
        If DGMarcacaoFaltasPorAluno.Rows.Count <> 0 Then
            Me.Cursor = Cursors.WaitCursor


            ' The first pass only validates. If any row has more than one of columns 2 to 4
            ' checked (for example 2 and 4 gives Total 2), the whole save stops before anything is
            ' changed.
            For Each R As DataGridViewRow In DGMarcacaoFaltasPorAluno.Rows
                Dim Total As Integer = 0

                If CBool(R.Cells(2).Value) Then
                    Total += 1
                End If

                If CBool(R.Cells(4).Value) Then
                    Total += 1
                End If

                If CBool(R.Cells(3).Value) Then
                    Total += 1
                End If

                If Total > 1 Then
                    Me.Cursor = Cursors.Default
                    MyMsg.W("Não pode assinalar mais do que um tipo de Falta.")
                    Exit Sub
                End If
            Next


            ' The second pass turns each checkbox into 0 or 1 on the tagged object.
            ' FaltaJustificada goes through as loaded, and column 5 is never read here.
            Dim ListaFAParaSumario As New List(Of DTOFaltasAlunoParaSumario)

            For Each R As DataGridViewRow In DGMarcacaoFaltasPorAluno.Rows
                Dim FA As FaltaPorAluno = R.Tag

                If CBool(R.Cells(2).Value) Then
                    FA.FaltaInjustificada = 1
                Else
                    FA.FaltaInjustificada = 0
                End If

                If CBool(R.Cells(3).Value) Then
                    FA.FaltamMaterial = 1
                Else
                    FA.FaltamMaterial = 0
                End If

                If CBool(R.Cells(4).Value) Then
                    FA.FaltaDisciplinar = 1
                Else
                    FA.FaltaDisciplinar = 0
                End If
                R.Tag = FA

                ListaFAParaSumario.Add(New DTOFaltasAlunoParaSumario(FA.PK_LinhaMatriculaFalta, FA.FK_LinhaMatricula, 0, "", 0, 0, FA.FaltaInjustificada, FA.FaltaJustificada, FA.FaltamMaterial, FA.FaltaDisciplinar))
            Next

            ' Sends every row in one call, with the user-type name and the "WEB" label. The reload
            ' after it rebuilds the Tags and reapplies every lock.
            ServicoProfessorWeb.GravaMarcacaoFaltasAlunos(ListaFAParaSumario, _idSumario, UserHelper.NomeTipoUtilizadorPrograma, "WEB")

            PopulateForm(_idSumario)

            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Sets the save button as the control the dirty warning watches and attaches change handlers
    ''' to the controls of this form.
    ''' </summary>
    Private Sub MarcacaoFaltasPorAluno_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dirtyWarning.SetWarningControl(btGravarFaltas)
        dirtyWarning.SetControlsToHandlerWhenDirty(Me)
    End Sub

End Class
