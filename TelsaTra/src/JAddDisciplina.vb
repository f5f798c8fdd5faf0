' Lets the user pick extra disciplines for a student's habilitação and, optionally, disciplines
' from a chosen course, then hands both selections back to the caller. PopulateForm must be called
' first: it stores the habilitação, fills the disciplines grid, then loads the course combo, whose
' selection fills the course grid. Saving gathers the checked rows from both grids, raises
' PassaDisciplinasEModulos with them and the selected course id, then closes the form.
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService
Imports TelsaTraDAL

Public Class JAddDisciplina

#Region "Properties"

    Public Event PassaDisciplinasEModulos(disciplina As List(Of DALDTOs.DTOHabilitacaoDisciplina), discDoCurso As List(Of DALDTOs.DTODisciplinasMatriculaNew), idCurso As Integer)

    Dim sHab As New RecorrenteService.Services.HabilitacoesServiceNew
    Dim dirtyWarning As New WarningOnDirty
    Dim _habilitacao As RecorrenteService.DALDTOs.DTOHabilitacaoDoAluno

#End Region

    Public Sub PopulateForm(habilitacao As RecorrenteService.DALDTOs.DTOHabilitacaoDoAluno)
        ' Warnings are switched off while the grids and combo are filled, so the programmatic
        ' loading does not count as a user edit, and are switched back on only after both fills
        ' finish.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()
        _habilitacao = habilitacao
        PreencheDisciplinas()
        PreencheCursos()
        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    Private Sub PreencheCursos()
        ' Detaching first keeps the DataSource rebinding from loading course disciplines, and
        ' stops repeated calls from subscribing the handler twice.
        RemoveHandler cmbCurriculos.SelectedValueChanged, AddressOf cmbCurriculosSelectedValueChanged
        Dim dt As DataTable = New DataTable
        dt.Columns.Add("ID", GetType(Int32))
        dt.Columns.Add("Value", GetType(String))
        dt.AcceptChanges()
        ' The ID 0 placeholder row comes first, so it is the initial selection.
        dt.Rows.Add(0, "<Cursos>")
        For Each item In sHab.DaCurriculosParaHabilitacoes
            dt.Rows.Add(item.Pk_Curso, item.Nome)
        Next

        cmbCurriculos.DataSource = dt.DefaultView
        cmbCurriculos.DisplayMember = "Value"
        cmbCurriculos.ValueMember = "ID"
        AddHandler cmbCurriculos.SelectedValueChanged, AddressOf cmbCurriculosSelectedValueChanged
    End Sub

    Private Sub cmbCurriculosSelectedValueChanged(sender As Object, e As EventArgs)
        ' The placeholder's 0 also passes this check, so its lookup still runs.
        If IsNumeric(cmbCurriculos.SelectedValue) Then
            PreencheDisciplinasDoCurso()
        End If
    End Sub

    Private Sub PreencheDisciplinasDoCurso()
        DGCurso.Clear

        Dim sCurso As New Services.CursoServiceNew
        For Each disc In sCurso.DaListaDisciplinasParaHabilitacao(cmbCurriculos.SelectedValue)
            DGCurso.Rows.Add(disc.NomeDisciplina, False)
            ' The row's Tag keeps the DTO so btGravar_Click can return it without a second lookup.
            DGCurso.LastRow.Tag = disc
        Next
    End Sub

    Private Sub PreencheDisciplinas()
        DGDisciplinas.Clear

        For Each disc In sHab.DaDisciplinasDoCursoForaHab(_habilitacao)
            Dim grupo = ""
            ' Only the three listed group ids get a label suffix; any other group shows the bare
            ' name.
            Select Case disc.FK_GrupoOpcaoDisciplinar
                Case 21
                    grupo = " (Geral 10/11)"
                Case 24
                    grupo = " (Esp. 10/11)"
                Case 43
                    grupo = " (Esp. 12)"
            End Select
            DGDisciplinas.Rows.Add(disc.NomeDisciplina & grupo, False)
            DGDisciplinas.LastRow.Tag = disc
        Next
    End Sub

    Private Sub btGravar_Click(sender As Object, e As EventArgs) Handles btGravar.Click
        Dim disciplinas As New List(Of DALDTOs.DTOHabilitacaoDisciplina)
        Dim discsDoCurso As New List(Of DALDTOs.DTODisciplinasMatriculaNew)
        For Each dgr As DataGridViewRow In Me.DGDisciplinas.Rows
            ' The checkbox column was seeded with False when each row was added, so the cast
            ' always sees a Boolean.
            If DirectCast(dgr.Cells(ckbAdicionar.Name).Value, Boolean) = True Then
                disciplinas.Add(CType(dgr.Tag, DALDTOs.DTOHabilitacaoDisciplina))
            End If
        Next

        For Each dgr As DataGridViewRow In Me.DGCurso.Rows
            If DirectCast(dgr.Cells(ckbUsa.Name).Value, Boolean) = True Then
                discsDoCurso.Add(CType(dgr.Tag, DALDTOs.DTODisciplinasMatriculaNew))
            End If
        Next

        ' The event is raised before Close so subscribers receive the lists while the form still
        ' exists.
        RaiseEvent PassaDisciplinasEModulos(disciplinas, discsDoCurso, cmbCurriculos.SelectedValue)
        Me.Close()
        Me.Dispose()
    End Sub


    Private Sub DGDisciplinas_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGDisciplinas.CellBeginEdit

    End Sub

    Private Sub JAddDisciplina_Load(sender As Object, e As EventArgs) Handles Me.Load
        dirtyWarning.SetWarningControl(btGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(Me)
    End Sub

End Class
