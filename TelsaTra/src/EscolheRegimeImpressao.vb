' Maps the checked radio buttons of two groups to integer codes and passes the pair to listeners
' through RegimeEscolhido when the print button is clicked.
Imports Gizmox.WebGUI.Forms

Public Class EscolheRegimeImpressao

    Public Event RegimeEscolhido(idSituacao As Integer, idAno As Integer)

    Private Sub BtFechar_Click(sender As Object, e As EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtImprimir.Click
        ' Each code stays zero if no button in its group is checked, and a later If overrides an
        ' earlier one.
        Dim idSituacao As Integer = 0
        Dim idAno As Integer = 0
        'Ano / Tp
        If rbtPresencial.Checked Then
            idSituacao = 6
        End If
        If rbtNaoPresencial.Checked Then
            idSituacao = 7
        End If
        If rbtAutoPropostos.Checked Then
            idSituacao = 8
        End If

        If rbt10.Checked Then
            idAno = 14
        End If
        If rbt11.Checked Then
            idAno = 15
        End If
        If rbt12.Checked Then
            idAno = 16
        End If

        ' The form stays open after raising the event.
        RaiseEvent RegimeEscolhido(idSituacao, idAno)
    End Sub

End Class
