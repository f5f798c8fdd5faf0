''' <summary>
''' Asks the user for a title and hands it to subscribers through the EscolheuTitulo event. On
''' print, a blank or whitespace-only name only shows a warning. Otherwise the form closes and
''' disposes itself, raises the event with the trimmed text, and then detaches every handler so
''' subscribers are not kept referenced.
''' </summary>
Public Class Escolher_Titulo

    Private Sub BtFechar_Click(sender As Object, e As EventArgs)
        Me.Close()
        Me.Dispose()
        DisposeHandlers()
    End Sub


    Private Sub DisposeHandlers()
        If (EscolheuTituloEvent IsNot Nothing) Then
            For Each d As EscolheuTituloEventHandler In EscolheuTituloEvent.GetInvocationList()
                RemoveHandler EscolheuTitulo, d
            Next
        End If
    End Sub

    Public Event EscolheuTitulo(titulo As String)

    Private Sub btImprimir_Click(sender As Object, e As EventArgs) Handles btImprimir.Click
        If Trim(txtTitulo.Text) = "" Then
            MyMsg.W("Impressões", "Nome inválido.")

            Exit Sub
        End If


        Me.Close()
        Me.Dispose()
        RaiseEvent EscolheuTitulo(Trim(txtTitulo.Text))
        DisposeHandlers()

    End Sub

End Class
