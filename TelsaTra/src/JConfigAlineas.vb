' Lists the alineas in a grid, each row keeping its Alinea object in Tag so that delete and edit
' can get it back. Adding or double-clicking opens a JAddAlinea dialog whose NovaAlinea event
' reloads the grid through PopulateForm. Deletion goes through a confirmation prompt first.
Imports Gizmox.WebGUI.Forms
Imports Galvinia
Imports GalmelioMais.Core.Ext
Imports TelsaTraDAL.DAL
Imports RecorrenteService.Services

Public Class JConfigAlineas

    Private sAlinea As New AlineasService

    Public Sub PopulateForm()

        ' Clearing first lets repeated calls from NovaAlinea rebuild the grid instead of adding
        ' duplicate rows.
        Me.DG.Clear()

        For Each oAlin As Alinea In sAlinea.ListAlineas
            Me.DG.Rows.Add(oAlin.Sigla, oAlin.Descricao)
            ' Tag holds the source object, so Delete and the editor need no lookup.
            Me.DG.LastRow.Tag = oAlin
        Next
    End Sub
    Private Sub BtFechar_Click(sender As Object, e As EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btDelete_Click(sender As Object, e As EventArgs) Handles btDelete.Click

        If Me.DG.CurrentRow Is Nothing Then
            Exit Sub
        End If

        ' Delete is passed as the callback for the confirmation and reads CurrentRow when it runs.
        MyMsg.YN("Deseja apagar esta alínea?", New Action(AddressOf Delete))

    End Sub

    Private Sub Delete()
        Dim oAlin As Alinea = DirectCast(Me.DG.CurrentRow.Tag, Alinea)
        sAlinea.DeleteAlinea(oAlin)
        ' Removes only the local row rather than reloading the whole list.
        Me.DG.Rows.Remove(Me.DG.CurrentRow)
    End Sub


    Private Sub btAdd_Click(sender As Object, e As System.EventArgs) Handles btAdd.Click
        Dim frm As New JAddAlinea
        frm.PopulateForm(New Alinea)
        ' The grid reloads whenever the dialog raises NovaAlinea.
        AddHandler frm.NovaAlinea, AddressOf PopulateForm
        frm.ShowDialog()
    End Sub

    Private Sub DG_CellDoubleClick(sender As System.Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DG.CellDoubleClick

        If Me.DG.CurrentRow Is Nothing Then
            Exit Sub
        End If

        Dim oAlin As Alinea = DirectCast(Me.DG.CurrentRow.Tag, Alinea)

        Dim frm As New JAddAlinea
        frm.PopulateForm(oAlin)
        AddHandler frm.NovaAlinea, AddressOf PopulateForm
        frm.ShowDialog()

    End Sub
End Class
