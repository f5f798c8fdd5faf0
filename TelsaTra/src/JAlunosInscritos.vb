' Fills the student grid with the given names, sorted ascending by name. The close button closes
' the form and disposes it.
Imports GalmelioDal.DALIDENT

Public Class JAlunosInscritos
    Public Sub PopulateForm(lIdentificacoes As List(Of IdentAluno))
        For Each ident As IdentAluno In lIdentificacoes
            DGAlunos.Rows.Add(ident.Nome)
        Next
        DGAlunos.Sort(dgtNome, System.ComponentModel.ListSortDirection.Ascending)

    End Sub

    Private Sub BtFechar_Click(sender As Object, e As EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub
End Class
