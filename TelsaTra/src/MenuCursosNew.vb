' Lists the courses and, for the selected course, shows its active disciplines with their hours
' for 10º, 11º and 12º, so the hours can be edited in the grid and saved. The host must call
' PopulateForm to fill the control. Each grid row keeps its data object in Tag: a DTOCursoNew for
' a course row and a DisciplinaCurso for a discipline row. Hour edits are written straight into
' those Tag objects, and the save button gathers them from every row. Dialogs opened from here
' raise events that are wired back to PreencheCursos or PreencheDisciplinas, so the grids reload
' after a save in the dialog.
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService
Imports RecorrenteService.Services
Imports RecorrenteService.DALDTOs
Imports Reports.Recorrente
Imports CrystalDecisions.CrystalReports.Engine
Imports Telerik.Reporting

Public Class MenuCursosNew
    Inherits GalmelioMais.Core.Web.UserControlBase

    ''' <summary>
    ''' sCurso lists courses and deletes courses or disciplines, checking first whether they are
    ''' linked to classes. sg reads a course's disciplines and saves their hours.
    ''' </summary>
    Dim sCurso As New CursoServiceNew
    Dim sg As New GestorDeDisciplinasCurso

    ''' <summary>
    ''' Load points this at the save button and the discipline grid. PopulateForm turns warnings off
    ''' while the grids are refilled and turns them back on afterwards.
    ''' </summary>
    Dim dirtyWarning As New WarningOnDirty

    ''' <summary>
    ''' The delete and new buttons are visible only to administrator or services user types.
    ''' Warnings are switched off before any grid is filled and switched on only at the end.
    ''' </summary>
    Public Sub PopulateForm()

        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        AddReportBt()

        BtApagar.Visible = UserHelper.TipoUtilizadorProgramaAdministrador Or UserHelper.TipoUtilizadorProgramaServicos
        BtNovo.Visible = UserHelper.TipoUtilizadorProgramaAdministrador Or UserHelper.TipoUtilizadorProgramaServicos

        PreencheCursos()

        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub


    ''' <summary>
    ''' Empties the discipline grid as well, because its rows belong to whichever course was
    ''' selected before. Each course row's Tag holds its DTO, and later handlers read PK_Curso and
    ''' CodigoInterno from it. This method also serves as the handler for GravouCurso and
    ''' CursoGuardado.
    ''' </summary>
    Private Sub PreencheCursos()

        Dim ListaCursos As List(Of DTOCursoNew) = sCurso.DaListaCursos()

        DGSeleccaoDisciplinaAdicionarModulo.Clear()

        DGSeleccaoCurso.Clear()

        For Each c As DTOCursoNew In ListaCursos
            DGSeleccaoCurso.Rows.Add(c.Nome)
            DGSeleccaoCurso.LastRow().Tag = c
        Next

    End Sub

    Private Sub btRecuperarCursos_Click(sender As Object, e As EventArgs)
        Dim t As New Services.TransferenciaDeCursosServiceNew
        t.TransitaCursos()
        MyMsg.W("Cursos recuperados para nova versão do programa!")
    End Sub

    Private Sub btDisciplinasMisi_Click(sender As Object, e As EventArgs) Handles btDisciplinasMisi.Click
        Dim frm As New JEquivalenciasProfissional_MISI
        frm.MostraTodasAsDisciplinas = True
        frm.ListaDisciplinasEquiv = Nothing

        frm.PopulateForm()
        frm.ShowDialog()
    End Sub

    Private Sub BtApagar_Click(sender As Object, e As EventArgs) Handles BtApagar.Click

        If DGSeleccaoCurso.CurrentRow Is Nothing Then
            MyMsg.W("Não seleccionou o Curso para eliminar.")
            Exit Sub
        End If
        ' Nothing is deleted here. ConfirmaApagarCurso runs as the callback only once the user
        ' confirms.
        MyMsg.YN("Eliminar o Curso seleccionado?", AddressOf ConfirmaApagarCurso)

    End Sub

    ''' <summary>
    ''' Reads the current row again when the callback runs. The course is deleted only if the
    ''' service allows it, and then the list reloads. The cursor is reset on both paths; the refused
    ''' path resets it before exiting.
    ''' </summary>
    Private Sub ConfirmaApagarCurso()
        Me.Cursor = Cursors.WaitCursor
        Dim c As DTOCursoNew = DGSeleccaoCurso.CurrentRow.Tag
        If sCurso.VerificaPodeApagarCurso(c.PK_Curso) Then
            sCurso.ApagaCurso(c.PK_Curso)
            PreencheCursos()
        Else
            Me.Cursor = Cursors.Default
            MyMsg.W("Existem turmas ligadas a este curso.")
            Exit Sub
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BtNovo_Click(sender As Object, e As EventArgs) Handles BtNovo.Click
        Dim frm As New JCursoNew

        frm.PopulateForm()
        ' The handler is attached before ShowDialog so that a course saved in the dialog refreshes
        ' this list.
        AddHandler frm.GravouCurso, AddressOf PreencheCursos
        frm.ShowDialog()

    End Sub

    Private Sub DGSeleccaoCurso_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGSeleccaoCurso.CellBeginEdit
    End Sub

    ''' <summary>
    ''' A click on any cell of the course grid reloads that course's disciplines.
    ''' </summary>
    Private Sub DGSeleccaoCurso_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGSeleccaoCurso.CellClick
        If DGSeleccaoCurso.CurrentRow Is Nothing Then Exit Sub
        PreencheDisciplinas()
    End Sub

    ''' <summary>
    ''' Only active disciplines get a row. A year's hours of "--" mark that year as not applicable,
    ''' so its cell is made read-only. For example, carga11 = "--" locks the 11º cell of that row.
    ''' The row's Tag keeps the DisciplinaCurso that CellEndEdit changes and the save button
    ''' collects.
    ''' </summary>
    Private Sub PreencheDisciplinas()

        Dim c As DTOCursoNew = DGSeleccaoCurso.CurrentRow.Tag
        DGSeleccaoDisciplinaAdicionarModulo.Clear()
        For Each d As GestorDeDisciplinasCurso.DisciplinaCurso In sg.GetDisciplinas(c.PK_Curso)
            If d.ativa Then
                DGSeleccaoDisciplinaAdicionarModulo.Rows.Add(d.disciplina, d.carga10, d.carga11, d.carga12)
                DGSeleccaoDisciplinaAdicionarModulo.LastRow.Tag = d

                If d.carga10 = "--" Then
                    DGSeleccaoDisciplinaAdicionarModulo.LastRow().Cells(dgt10.Name).ReadOnly = True
                End If
                If d.carga11 = "--" Then
                    DGSeleccaoDisciplinaAdicionarModulo.LastRow().Cells(dgt11.Name).ReadOnly = True
                End If
                If d.carga12 = "--" Then
                    DGSeleccaoDisciplinaAdicionarModulo.LastRow().Cells(dgt12.Name).ReadOnly = True
                End If
            End If
        Next

    End Sub

    Private Sub DGSeleccaoDisciplinaAdicionarModulo_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGSeleccaoDisciplinaAdicionarModulo.CellBeginEdit
    End Sub


    ''' <summary>
    ''' Copies an accepted value into the row's Tag object, which is where btGuardarDisciplinas
    ''' reads it. For example, typing 4 under 10º sets d.carga10 to 4. Edits in columns other than
    ''' the three year columns leave the object untouched.
    ''' </summary>
    Private Sub DGSeleccaoDisciplinaAdicionarModulo_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DGSeleccaoDisciplinaAdicionarModulo.CellEndEdit

        If DGSeleccaoDisciplinaAdicionarModulo.CurrentRow Is Nothing Then Exit Sub

        Dim val As Object = DGSeleccaoDisciplinaAdicionarModulo.CurrentRow.Cells(e.ColumnIndex).Value

        Dim d As GestorDeDisciplinasCurso.DisciplinaCurso = DGSeleccaoDisciplinaAdicionarModulo.CurrentRow.Tag

        Dim i As Integer
        ' Text that is not a whole number within Integer range puts back the hours last kept in
        ' the row's Tag. For example, typing "abc" under 11º restores d.carga11.
        If Not IsNumeric(val) OrElse Not Integer.TryParse(val.ToString(), i) Then
            Select Case DGSeleccaoDisciplinaAdicionarModulo.Columns(e.ColumnIndex).Name
                Case dgt10.Name
                    DGSeleccaoDisciplinaAdicionarModulo.CurrentRow.Cells(e.ColumnIndex).Value = d.carga10
                Case dgt11.Name
                    DGSeleccaoDisciplinaAdicionarModulo.CurrentRow.Cells(e.ColumnIndex).Value = d.carga11
                Case dgt12.Name
                    DGSeleccaoDisciplinaAdicionarModulo.CurrentRow.Cells(e.ColumnIndex).Value = d.carga12
            End Select
        Else

            ' Only whole values within Integer range reach this branch, so the stored hours match
            ' what the cell shows.
            i = DGSeleccaoDisciplinaAdicionarModulo.CurrentRow.Cells(e.ColumnIndex).Value
            Select Case DGSeleccaoDisciplinaAdicionarModulo.Columns(e.ColumnIndex).Name
                Case dgt10.Name
                    d.carga10 = i
                Case dgt11.Name
                    d.carga11 = i
                Case dgt12.Name
                    d.carga12 = i
            End Select
        End If

    End Sub

    ''' <summary>
    ''' The link to classes is checked before the user is asked, so a discipline used by any class
    ''' stops here with a warning.
    ''' </summary>
    Private Sub btDeleteDisc_Click(sender As Object, e As EventArgs)
        If DGSeleccaoDisciplinaAdicionarModulo.CurrentRow Is Nothing Then Exit Sub
        Dim disc As GestorDeDisciplinasCurso.DisciplinaCurso = DGSeleccaoDisciplinaAdicionarModulo.CurrentRow.Tag

        If Not sCurso.VerificaSePodeApagarDisciplinaCurso(disc.idMatriz) Then
            MyMsg.W("Existem turmas com esta disciplina! Não a pode apagar.")
            Exit Sub
        End If

        MyMsg.YN("Deseja apagar esta disciplina do curso?", AddressOf ApagaDisciplina)

    End Sub

    ''' <summary>
    ''' The discipline is deleted in the service at once, keyed by idMatriz, without waiting for the
    ''' save button. Only its grid row is then removed; the grid is not reloaded.
    ''' </summary>
    Private Sub ApagaDisciplina()
        Dim disc As GestorDeDisciplinasCurso.DisciplinaCurso = DGSeleccaoDisciplinaAdicionarModulo.CurrentRow.Tag

        sCurso.ApagaDisciplinaDoCurso(disc.idMatriz)

        DGSeleccaoDisciplinaAdicionarModulo.Rows.Remove(DGSeleccaoDisciplinaAdicionarModulo.CurrentRow)
    End Sub

    ''' <summary>
    ''' Passes the Tag object of every row to SaveCargas, changed or not. Rows already removed by
    ''' ApagaDisciplina are left out.
    ''' </summary>
    Private Sub btGuardarDisciplinas_Click(sender As Object, e As EventArgs) Handles btGuardarDisciplinas.Click

        Dim listaDisciplinas As New List(Of GestorDeDisciplinasCurso.DisciplinaCurso)

        For Each r As DataGridViewRow In DGSeleccaoDisciplinaAdicionarModulo.Rows

            Dim d As GestorDeDisciplinasCurso.DisciplinaCurso = r.Tag
            listaDisciplinas.Add(d)

        Next
        sg.SaveCargas(listaDisciplinas)

        MyMsg.W("Cargas horarias guardadas com sucesso!")
    End Sub

    Private Sub AddReportBt()

    End Sub

    Private Sub btAlineas_Click(sender As Object, e As EventArgs) Handles btAlineas.Click
        Dim frm As New JConfigAlineas
        frm.PopulateForm()
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only courses whose CodigoInterno is "NP" open an edit dialog; double-clicking any other
    ''' course does nothing. A save in that dialog reloads the course list.
    ''' </summary>
    Private Sub DGSeleccaoCurso_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGSeleccaoCurso.CellDoubleClick
        If DGSeleccaoCurso.CurrentRow Is Nothing Then Exit Sub
        Dim cp As DTOCursoNew = DGSeleccaoCurso.CurrentRow.Tag
        If cp.CodigoInterno = "NP" Then
            Dim frm As New JConfigCursoNP
            frm.PopulateToEdit(cp)
            AddHandler frm.CursoGuardado, AddressOf PreencheCursos
            frm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Ties the dirty warning to edits in the discipline grid, with the save button as the control
    ''' it flags.
    ''' </summary>
    Private Sub MenuCursosNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        dirtyWarning.SetWarningControl(btGuardarDisciplinas)
        dirtyWarning.SetControlsToHandlerWhenDirty(New Control() {DGSeleccaoDisciplinaAdicionarModulo})

    End Sub

    ''' <summary>
    ''' Opens the discipline setup for the selected course. On Saved, PreencheDisciplinas rebuilds
    ''' the discipline grid from sg.GetDisciplinas for whichever course row is current at that
    ''' moment.
    ''' </summary>
    Private Sub btDisciplinas_Click(sender As Object, e As EventArgs) Handles btDisciplinas.Click
        If Me.DGSeleccaoCurso.CurrentRow Is Nothing Then Exit Sub

        Dim cp As DTOCursoNew = DGSeleccaoCurso.CurrentRow.Tag
        Dim frm As New JConfigDisciplinas
        frm.PopulateForm(cp.PK_Curso)
        AddHandler frm.Saved, AddressOf PreencheDisciplinas
        frm.ShowDialog()
    End Sub
End Class
