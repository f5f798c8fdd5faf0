' Lists the current school's teachers in a grid and routes each row's icon columns to
' joint-lesson, edit and delete actions. PopulateForm switches dirty warnings off while it sets
' button state and loads the grid, then switches them back on. FillDGListaDocentes rebuilds the
' whole grid and stores each teacher DTO in its row's Tag. The cell-click handler and ApagaDocente
' read the teacher back from that Tag. The create, edit and import dialogs receive
' FillDGListaDocentes as a callback or event handler, so the list reloads after they change data.
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService.DALDTOs
Imports GalmelioMais.Core.Web.Extensions.UI
Imports RecorrenteService.Services
Public Class MenuDocentes

    Private ServicoProfessor As New ProfessorService

    'PopulateForm
    Dim dirtyWarning As New WarningOnDirty

#Region "UserControl"
    Public Sub PopulateForm()

        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        btImportar.Visible = UserHelper.TipoUtilizadorProgramaAdministrador

        FillDGListaDocentes()

        'Estado dos Buttons
        btNovo.Enabled = Not UserHelper.EscolaTemProgramaGestRec

        dirtyWarning.SetWarningsToEnableTo(True)

    End Sub
    Public Sub FillDGListaDocentes()

        Cursor = Cursors.WaitCursor

        'Limpar DataGrid
        DGListaDocentes.Clear()
        DGListaDocentes.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True

        ' Rows are sorted by Nome, whatever order the service returns them in.
        For Each Docente As DTOProfessores In ServicoProfessor.DaListaProfessores(UserHelper.IDDaEscola).OrderBy(Function(x) x.Nome)
            DGListaDocentes.Rows.Add(Docente.Nome, Docente.NomeReduzido, Docente.Professor_Externo, _
                                     MyResources.GetIcon(MyResourcesIcons.config), _
                                     MyResources.GetIcon(MyResourcesIcons.editar), _
                                     MyResources.GetIcon(MyResourcesIcons.delete))

            ' The DTO kept in Tag is the only link from a grid row to its teacher record; the
            ' click and delete code depend on it.
            DGListaDocentes.LastRow.Tag = Docente
        Next

        DGListaDocentes.AutoResizeRows()

        Cursor = Cursors.Default

    End Sub
#End Region

#Region "Button Events"

    '###---> Botão NOVO PROFESSOR
    Private Sub btNovo_Click(sender As Object, e As EventArgs) Handles btNovo.Click

        ' A blank DTO with zero keys is how JDocente is given a new teacher rather than an
        ' existing one.
        Dim Docente As New DTOProfessores("", "", "", "", 0, 0, "", "0", "", "", False)

        Using FormCriaProfessor As New JDocente
            ' JDocente gets FillDGListaDocentes as a callback so it can reload the list after
            ' saving.
            FormCriaProfessor.Populate(Docente, AddressOf FillDGListaDocentes)
            FormCriaProfessor.ShowDialog()
        End Using

    End Sub

    '###---> Botão IMPORTAR
    Private Sub btImportar_Click(sender As Object, e As EventArgs) Handles btImportar.Click


        Dim F = New JImportarDocente
        F.PopulateForm()
        ' The grid reloads whenever the import dialog raises ImportouDocentes.
        AddHandler F.ImportouDocentes, AddressOf Me.FillDGListaDocentes
        F.ShowDialog()

    End Sub

#End Region

#Region "DataGrid Events"

    Private Sub DGListaDocentes_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGListaDocentes.CellClick

        ' Returns before CurrentRow.Tag is read whenever SkipCellClick rejects the click.
        If SkipCellClick(DGListaDocentes, e) Then Exit Sub

        Dim Professor As DTOProfessores
        Professor = DGListaDocentes.CurrentRow.Tag


        '#-------> LINKS AULAS CONJUNTAS
        If e.ColumnIndex = dgtC.Index Then
            Using F As New JAulasConjuntas
                F.idProfessor = Professor.PK_Professor
                F.NomeProfessor = Professor.Nome
                F.PopulateForm()
                F.ShowDialog()
            End Using

            '#==================================================================================================
            '#-------> LINKS REMOVER PROFESSOR
        ElseIf e.ColumnIndex = dgtDelete.Index Then

            Dim TurmasDoProfessor = ServicoProfessor.DaListaTurmasProfessor(Professor.PK_Professor)
            ' The integer Count becomes Boolean here, so any non-zero number of classes blocks the
            ' delete.
            If TurmasDoProfessor.Count Then

                Dim strList = {"Não pode apagar este docente porque tem Turmas associadas."}.ToList
                ' At most five classes are listed; with seven, the message has the header, five
                ' class lines and a final " » ..." line.
                For Each Turma In TurmasDoProfessor.Take({5, TurmasDoProfessor.Count}.Min)
                    strList.Add(" » " & Turma.Ano_Lectivo & " - " & Turma.Ano_Turma & " " & Turma.Nome_Turma)
                Next
                If TurmasDoProfessor.Count > 5 Then strList.Add(" » ...")

                MyMsg.W(String.Join(System.Environment.NewLine, strList))

                Exit Sub

            End If
            ' ApagaDocente is passed as the action for the yes/no prompt, not called directly
            ' here.
            MyMsg.YN("Apagar o docente seleccionado?", New Action(AddressOf ApagaDocente))
            '#==================================================================================================

            '#-------> LINKS EDITAR
        ElseIf e.ColumnIndex = dgtEdit.Index Then

            '================================================================================ EDITAR OK
            Using FormEditaProfessor As New JDocente
                FormEditaProfessor.Populate(Professor, AddressOf FillDGListaDocentes)
                FormEditaProfessor.ShowDialog()
            End Using
            '================================================================================ EDITAR OK

        End If

    End Sub
    Private Sub ApagaDocente()

        Cursor = Cursors.WaitCursor

        Dim Professor As DTOProfessores
        ' The current row is read again here, so the delete goes to whichever row is selected when
        ' the prompt's action runs.
        Professor = DGListaDocentes.CurrentRow.Tag

        ServicoProfessor.ApagaProfessor(Professor.PK_Professor)
        ' The grid is rebuilt so the deleted teacher's row disappears.
        FillDGListaDocentes()

        Cursor = Cursors.Default

    End Sub

#End Region

End Class
