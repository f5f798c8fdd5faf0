''' <summary>
''' Contract for report controls: printing with a send flag, PDF bytes, and short and long report
''' names.
''' </summary>
Public Interface IAmReportButton
    Sub Print(send As Boolean)
    ReadOnly Property PDF As Byte()
    ReadOnly Property NomeReduzidoRelatorio As String
    ReadOnly Property NomeExtensoRelatorio() As String
End Interface
