' Lets the user pick an official course from a combo box and create it, or open a separate dialog
' instead; either path closes the form and raises GravouCurso. PopulateForm fills the combo, and
' the load handler links the dirty-warning helper to the save button and the form's controls.
Imports RecorrenteService.Services
Public Class JCursoNew
    Public Event GravouCurso()
    Private sCurso As New CursoServiceNew
    Private dirtyWarning As New WarningOnDirty

    Public Sub PopulateForm()

        ' Warnings are off while the combo is filled, so the data binding does not mark the form
        ' dirty.
        dirtyWarning.SetWarningsToEnableTo(False)

        dirtyWarning.SetOriginalWarningControlTemplate()

        PreencheComboCursos()

        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    Private Sub PreencheComboCursos()
        Dim LstCursos As TelsaTraDAL.DAL.CursoCollection = sCurso.DaListaCursosOficiais
        Dim dtCursos As New DataTable
        dtCursos.Columns.Add("Key", GetType(String))
        dtCursos.Columns.Add("Value", GetType(String))
        dtCursos.AcceptChanges()
        For Each curso As TelsaTraDAL.DAL.Curso In LstCursos
            ' Each row pairs CodigoInterno as the key with Nome as the shown text.
            dtCursos.Rows.Add(curso.CodigoInterno, curso.Nome)
        Next
        Me.CmbCurso.DataSource = dtCursos.DefaultView
        Me.CmbCurso.DisplayMember = "Value"
        Me.CmbCurso.ValueMember = "Key"
        ' With no initial selection, a save is refused until the user chooses a course.
        Me.CmbCurso.SelectedItem = Nothing
    End Sub

    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtGravar.Click
        If Me.CmbCurso.SelectedItem Is Nothing Then
            MyMsg.W("Tem que selecionar um curso!")
            Exit Sub
        End If
        ' Through ValueMember "Key", SelectedValue is the chosen course's CodigoInterno.
        sCurso.CriaCurso(CStr(Me.CmbCurso.SelectedValue))
        Guardado()
    End Sub

    Private Sub btCursoNP_Click(sender As Object, e As EventArgs) Handles btCursoNP.Click
        Dim cfg As New JConfigCursoNP
        cfg.PopulateForm()
        ' The handler is attached before the modal dialog opens, so a save there also closes this
        ' form.
        AddHandler cfg.CursoGuardado, AddressOf Guardado
        cfg.ShowDialog()
    End Sub

    Private Sub Guardado()

        Me.Close()
        Me.Dispose()
        ' The event is raised after Close and Dispose, so handlers should not use this form's
        ' controls.
        RaiseEvent GravouCurso()
    End Sub

    Private Sub JCursoNew_Load(sender As Object, e As EventArgs) Handles Me.Load
        dirtyWarning.SetWarningControl(BtGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(New Gizmox.WebGUI.Forms.Control() {Me})
    End Sub
End Class
