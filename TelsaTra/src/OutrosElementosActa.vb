Imports Gizmox.WebGUI.Forms

Public Class OutrosElementosActa

    ''' <summary>
    ''' Handles the grid's CellBeginEdit event, but with an empty body it never cancels an edit.
    ''' </summary>
    Private Sub DGOutrosElemtosActa_CellBeginEdit(sender As System.Object, e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGOutrosElemtosActa.CellBeginEdit

    End Sub
End Class
