Public Class MenuObservacoes
    Dim gestor As RecorrenteService.GestorDeObservacoes
    Dim lObs As List(Of RecorrenteService.GestorDeObservacoes.Observacoes)
    Dim dirtyWarning As New WarningOnDirty
    Public Sub PopulateForm()
        ' Warnings stay off while the grid is filled, so loading does not mark the form as
        ' unsaved.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        gestor = New RecorrenteService.GestorDeObservacoes()
        Me.lObs = gestor.GetObservacoes()
        PreencheObservacoes()

        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    Private Sub PreencheObservacoes()
        dgtApagar.SetDeleteTemplate()
        DG.Clear()

        For Each obs As RecorrenteService.GestorDeObservacoes.Observacoes In lObs
            DG.Rows.Add(obs.Designacao, obs.Descricao, obs.Ativa)
            ' The row's Tag is the same note held in lObs, so edits written through it are saved.
            DG.LastRow.Tag = obs

        Next
    End Sub

    Private Sub DG_CellBeginEdit(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DG.CellBeginEdit

    End Sub

    Private Sub DG_CellClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DG.CellClick
        If e.ColumnIndex = dgtApagar.Index Then


            MyMsg.YN("Deseja apagar a observação selecionada?", AddressOf Apaga)
        End If
    End Sub
    Private Sub Apaga()
        ' Runs only after the user confirms, and relies on the current row still being the clicked
        ' one. The note leaves lObs, so it is dropped at the next save.
        If DG.CurrentRow Is Nothing Then Return
        Dim obs As RecorrenteService.GestorDeObservacoes.Observacoes = DG.CurrentRow.Tag
        lObs.Remove(obs)
        DG.Rows.Remove(DG.CurrentRow)
    End Sub
    Private Sub DG_CellEndEdit(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DG.CellEndEdit
        Dim CurrentRow As Gizmox.WebGUI.Forms.DataGridViewRow = DG.CurrentRow
        Dim current As RecorrenteService.GestorDeObservacoes.Observacoes = CurrentRow.Tag

        Dim designacao As String = CStr(CurrentRow.Cells(dgtDesignacao.Name).Value)

        ' A clash only warns; the new title is still stored below, so duplicates can reach the
        ' save.
        If current.Designacao <> designacao AndAlso lObs.Find(Function(x) x.Designacao = designacao And x.GuidID <> current.GuidID) IsNot Nothing Then
            MyMsg.W("Já existe uma observação com esta designação.")
        End If


        current.Ativa = CBool(CurrentRow.Cells(ckbAtivo.Name).Value)
        current.Designacao = designacao
        current.Descricao = CStr(CurrentRow.Cells(dgtDescricao.Name).Value)
    End Sub

    Private Sub btAdicionar_Click(sender As Object, e As EventArgs) Handles btAdicionar.Click
        dirtyWarning.IsInEditMode = True

        DG.Rows.Add("", "", False)

        Dim obs As New RecorrenteService.GestorDeObservacoes.Observacoes
        ' A fresh GuidID lets the title check skip the row's own note.
        obs.GuidID = Guid.NewGuid.ToString
        Me.DG.LastRow.Tag = obs

        lObs.Add(obs)
    End Sub

    Private Sub btGuardar_Click(sender As Object, e As EventArgs) Handles btGuardar.Click
        gestor.SaveObservacoes(lObs)
    End Sub

    Private Sub MenuObservacoes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dirtyWarning.SetWarningCostumeTemplate("btToWarningRed")
        dirtyWarning.SetWarningControl(btGuardar)

        dirtyWarning.SetControlsToHandlerWhenDirty(
                    {DG})
    End Sub
End Class
