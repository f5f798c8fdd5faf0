''' <summary>
''' Lists the reports of the current print bar; double-clicking one prints it.
''' </summary>
Public Class JListagemRelatorios

    Public Sub PopulateForm(ByVal relatorios As List(Of Relatorio))
        DGRelatorios.Rows.Clear()
        For Each r As Relatorio In relatorios
            Dim i As Integer = DGRelatorios.Rows.Add(r.NomeReduzido, r.NomeExtenso)
            DGRelatorios.Rows(i).Tag = r
        Next
    End Sub

    Private Sub DGRelatorios_CellDoubleClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGRelatorios.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim r As Relatorio = DGRelatorios.Rows(e.RowIndex).Tag
        Me.Close()
        r.Botao.Print(False)
    End Sub
End Class
