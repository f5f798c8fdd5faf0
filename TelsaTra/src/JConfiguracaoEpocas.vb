' Manages recovery periods for the current school year: lists them in a grid, adds new ones by
' name, saves active and blocked flags as grid cells are edited, and deletes the selected period
' after confirmation. PopulateForm must run before any handler, since every handler uses epocasVM.
' After each save or delete, the grid is rebuilt from the view model.
Imports GalmelioMais.Core.Ext
Imports GalmelioMais.Core.Web
Imports RecorrenteService.DALDTOs

Partial Class JConfiguracaoEpocas
    Inherits FormBase

    Private epocasVM As ConfiguracaoEpocaVM
    ''' <summary>
    ''' Load points this at btSave and watches txtNomeEpoca for changes.
    ''' </summary>
    Private dirtyWarning As WarningOnDirty = New WarningOnDirty()

    Public sub PopulateForm()
        ' Warnings stay off while the form fills, so loading data is not counted as a user change.
        dirtyWarning.SetWarningsToEnableTo(false)
        dirtyWarning.SetOriginalWarningControlTemplate()

        epocasVM = New ConfiguracaoEpocaVM(UserHelper.AnoLectivoInteiro)
        PreencheEpocas()

        dirtyWarning.SetWarningsToEnableTo(true)
    End sub

    Private sub PreencheEpocas()
        DGEpocas.Clear()
        For each dto As DTOEpocaRecuperacao in epocasVM.DaListaEpocas()
            DGEpocas.Rows.Add(dto.NomeEpoca, dto.EpocaActiva, dto.EpocaBloqueada)
            ' The row's Tag keeps its DTO, so edit and delete can find the period from the current
            ' row.
            DGEpocas.LastRow.Tag = dto
        Next
    End sub

    Private sub btAddEpoca_Click(sender As Object, e As EventArgs) Handles btAddEpoca.Click
        txtNomeEpoca.Text = ""
        GroupBox1.Enabled = True
    End sub

    Private sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.Click
        if not epocasVM.VerificaSePodeGuardarNovaEpoca(txtNomeEpoca.Text) Then
            MyMsg.W("Já existe uma época com este nome.")
            Exit sub
        End If

        ' A new period starts as neither active nor blocked.
        epocasVM.GuardaEpoca(txtNomeEpoca.Text, false,false)
        PreencheEpocas()

        txtNomeEpoca.Text = ""
        GroupBox1.Enabled = False
    End sub

    Private sub DGEpocas_CellBeginEdit(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGEpocas.CellBeginEdit

    End sub

    Private sub DGEpocas_CellEndEdit(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGEpocas.CellEndEdit
        if DGEpocas.CurrentRow is nothing Then Exit sub

        Dim dto as DTOEpocaRecuperacao = DGEpocas.CurrentRow.Tag

        ' The period is found by the DTO's name, and the row's checkbox values are saved as its
        ' flags.
        epocasVM.GuardaEpoca(dto.NomeEpoca, DGEpocas.CurrentRow.cells(dgtAtivo.Name).value, DGEpocas.CurrentRow.cells(ckbBloq.Name).value)

        ' An edit may change which period is active, so the user's active period is refreshed.
        UserHelper.EpocaActiva = epocasVM.DaEpocaActiva()
    End sub

    Private sub JConfiguracaoEpocas_Load(sender As Object, e As EventArgs) Handles Me.Load
        dirtyWarning.SetWarningControl(btSave)
        dirtyWarning.SetControlsToHandlerWhenDirty(new Gizmox.WebGUI.Forms.Control() {txtNomeEpoca})
    End sub

    Private sub btApagar_Click(sender As Object, e As EventArgs) Handles btApagar.Click
        if DGEpocas.CurrentRow is nothing Then Exit sub
        MyMsg.YN("Deseja apagar a época selecionada?", AddressOf Apaga)
    End sub

    Private sub Apaga()
        Dim dto as DTOEpocaRecuperacao = DGEpocas.CurrentRow.Tag

        ' A non-empty result is shown as a warning, and the grid is reloaded either way.
        dim res as String = epocasVM.ApagaEpoca(dto)
        if res <> "" Then
            MyMsg.W(res)
        End If

        PreencheEpocas()
    End sub

End Class
