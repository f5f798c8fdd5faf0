''' <summary>
''' Asks whether a report is printed for the selected student or for every student of the class;
''' PodeImprimir gets True for the whole class.
''' </summary>
Public Class EscolherAluno_Todos_Seleccionado
    Public Event PodeImprimir(ByVal TodosOsAlunos As Boolean)

    Private Sub BtImprimir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtImprimir.Click
        Me.Close()
        Me.Dispose()
        RaiseEvent PodeImprimir(Me.CkbTodosAlunos.Checked)
    End Sub
End Class
