' A dialog for creating or editing a turma: PopulateForm fills the course and year lists and, when
' given an existing turma, loads its values and locks its year and course. BtGravar_Click checks
' that a course, a year and a name are present, then passes everything to TurmaService.GuardaTurma
' together with the stored key. It then closes and disposes the form and raises TurmaGuardada.
' Dirty-change warnings are switched off while PopulateForm fills the controls and switched on
' again afterwards.
Imports System.Data
Imports TelsaTra.UserHelper
Imports RecorrenteService
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services

Public Class JAddTurma

    Public Event TurmaGuardada()

    Private sTurma As New TurmaService

    Private dirtyWarning As New WarningOnDirty

    ''' <summary>
    ''' Holds the key of the turma being edited. It stays at its default of zero when PopulateForm
    ''' gets no turma, and it is passed to GuardaTurma unchanged.
    ''' </summary>
    Private _pkTurma As Integer

    Public Sub PopulateForm(Optional turma As DTOTurmaNew = Nothing)

        ' Warnings are off during filling, so values set by code do not count as user edits.
        dirtyWarning.SetWarningsToEnableTo(False)

        dirtyWarning.SetOriginalWarningControlTemplate()

        ' The lists must be bound before SelectedValue is assigned below, so those values can
        ' match a row.
        PreencheCursos()

        PreencheAnos()

        If turma IsNot Nothing Then

            cmbAno.SelectedValue = turma.FK_Ano
            cmbCurriculo.SelectedValue = turma.FK_Curso
            ' While editing, only the name and the two check boxes can change.
            cmbAno.Enabled = False
            cmbCurriculo.Enabled = False
            txtTurma.Text = turma.Designacao
            ckbGlobal.Checked = turma.TGlobal
            _pkTurma = turma.PK_Turma
            ckbMISI.Checked = turma.ExportarMISI

        End If

        dirtyWarning.SetWarningsToEnableTo(True)

    End Sub

    Private Sub PreencheAnos()

        Dim anos As New DataTable

        anos.Columns.Add("ID", GetType(Integer))
        anos.Columns.Add("VALUE", GetType(String))
        anos.AcceptChanges()

        anos.Rows.Add(14, "10º Ano")
        anos.Rows.Add(15, "11º Ano")
        anos.Rows.Add(16, "12º Ano")

        anos.AcceptChanges()

        cmbAno.DataSource = anos.DefaultView
        cmbAno.DisplayMember = "VALUE"
        cmbAno.ValueMember = "ID"
        ' Starts with nothing selected, so the user has to choose and BtGravar_Click can catch a
        ' missing choice.
        cmbAno.SelectedIndex = -1

    End Sub

    Private Sub PreencheCursos()

        Dim cursos As New DataTable

        cursos.Columns.Add("ID", GetType(Integer))
        cursos.Columns.Add("VALUE", GetType(String))
        cursos.AcceptChanges()

        For Each c In sTurma.DaListaCursosDisponiveis()
            cursos.Rows.Add(c.Pk_Curso, c.Nome)
        Next

        cursos.AcceptChanges()

        cmbCurriculo.DataSource = cursos.DefaultView
        cmbCurriculo.DisplayMember = "VALUE"
        cmbCurriculo.ValueMember = "ID"
        cmbCurriculo.SelectedIndex = -1

    End Sub

    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtGravar.Click

        If cmbCurriculo.SelectedValue Is Nothing Then

            MyMsg.W("Tem que escolher um curso.")

            Exit Sub

        End If

        If cmbAno.SelectedValue Is Nothing Then

            MyMsg.W("Tem que escolher um ano.")

            Exit Sub

        End If

        ' Trim makes a name of only spaces count as empty.
        If Trim(txtTurma.Text) = "" Then

            MyMsg.W("Tem que dar um nome a turma.")

            Exit Sub

        End If

        sTurma.GuardaTurma(_pkTurma, CInt(cmbAno.SelectedValue), CInt(cmbCurriculo.SelectedValue), txtTurma.Text, AnoLectivoInteiro, ckbGlobal.Checked, ckbMISI.Checked)

        Close()

        Dispose()

        ' Raised after Close and Dispose, so handlers run once the dialog is already gone.
        RaiseEvent TurmaGuardada()

    End Sub

    Private Sub JAddTurma_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Ties the save button to the dirty warning and tracks changes on every control of this
        ' form.
        dirtyWarning.SetWarningControl(BtGravar)

        dirtyWarning.SetControlsToHandlerWhenDirty(New Gizmox.WebGUI.Forms.Control() {Me})

    End Sub


End Class
