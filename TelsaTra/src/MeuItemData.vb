''' <summary>
''' Pairs a key in Valor with display text in Descricao, which ToString returns so list boxes show
''' the text.
''' </summary>
Public Class MeuItemData

    Public Valor As Object
    Public Descricao As String

    Public Sub New(ByVal NovoValor As Object, ByVal NovaDescricao As String)
        Me.Valor = NovoValor
        Me.Descricao = NovaDescricao
    End Sub

    Public Overrides Function ToString() As String
        Return Descricao
    End Function

End Class
