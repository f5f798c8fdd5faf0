''' <summary>
''' Gizmox WebGUI form class that wires the BtNovo click and DGOrdemTrabalhos cell-edit-start events
''' to handlers.
''' </summary>
Public Class OrdemTrabalhos

    Private Sub BtNovo_Click(sender As Object, e As EventArgs) Handles BtNovo.Click

    End Sub

    Private Sub DGOrdemTrabalhos_CellBeginEdit(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGOrdemTrabalhos.CellBeginEdit

    End Sub
End Class
