''' <summary>
''' MyMsg without a type argument, as the screens call it (MyMsg.W, MyMsg.YN): MyMsg(Of Object).
''' </summary>
Class MyMsg
    Inherits MyMsg(Of Object)

    ''' <summary>
    ''' Shows the errors gathered by a long job (progress bar) in JErrosProgressBar, from where they
    ''' can be printed (R97).
    ''' </summary>
    Friend Shared Sub ProgressErrors(ByVal erros As String)
        Dim janela As New JErrosProgressBar
        janela.PopulateForm(erros)
        janela.ShowDialog()
    End Sub
End Class
