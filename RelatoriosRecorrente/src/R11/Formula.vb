' Holds rows of report data: Formula owns one list of Dados, and each Dados is a flat record of
' String fields. No method here converts or checks a value, so whatever fills the list decides the
' format, and an empty or Nothing field stays as it is.
Imports Telerik.Reporting
Imports Telerik.Reporting.Drawing

Namespace R11
    Public Class Formula
        ''' <summary>
        ''' Created with each instance, so the list starts empty rather than Nothing and rows can be
        ''' added at once; the public setter still lets callers replace it, even with Nothing.
        ''' </summary>
        Public Property ListaDados As New List(Of Dados)
#Region "Classes"
        ''' <summary>
        ''' Nested, so outside code names it Formula.Dados. Disciplines 1 to 12 each repeat the same
        ''' four fields, suffixed FI, FJ, FM and FD, for 48 in all.
        ''' </summary>
        Public Class Dados
            ''' <summary>
            ''' Kept as text, so comparing two values orders them as strings: "10" sorts before "9".
            ''' </summary>
            Public Property Num_Ordem As String
            Public Property Nome As String

            ' Discipinas de 1 a 12  
            Public Property Disc1_FI As String
            Public Property Disc1_FJ As String
            Public Property Disc1_FM As String
            Public Property Disc1_FD As String
            Public Property Disc2_FI As String
            Public Property Disc2_FJ As String
            Public Property Disc2_FM As String
            Public Property Disc2_FD As String
            Public Property Disc3_FI As String
            Public Property Disc3_FJ As String
            Public Property Disc3_FM As String
            Public Property Disc3_FD As String
            Public Property Disc4_FI As String
            Public Property Disc4_FJ As String
            Public Property Disc4_FM As String
            Public Property Disc4_FD As String
            Public Property Disc5_FI As String
            Public Property Disc5_FJ As String
            Public Property Disc5_FM As String
            Public Property Disc5_FD As String
            Public Property Disc6_FI As String
            Public Property Disc6_FJ As String
            Public Property Disc6_FM As String
            Public Property Disc6_FD As String
            Public Property Disc7_FI As String
            Public Property Disc7_FJ As String
            Public Property Disc7_FM As String
            Public Property Disc7_FD As String
            Public Property Disc8_FI As String
            Public Property Disc8_FJ As String
            Public Property Disc8_FM As String
            Public Property Disc8_FD As String
            Public Property Disc9_FI As String
            Public Property Disc9_FJ As String
            Public Property Disc9_FM As String
            Public Property Disc9_FD As String
            Public Property Disc10_FI As String
            Public Property Disc10_FJ As String
            Public Property Disc10_FM As String
            Public Property Disc10_FD As String
            Public Property Disc11_FI As String
            Public Property Disc11_FJ As String
            Public Property Disc11_FM As String
            Public Property Disc11_FD As String
            Public Property Disc12_FI As String
            Public Property Disc12_FJ As String
            Public Property Disc12_FM As String
            Public Property Disc12_FD As String

            ''' <summary>
            ''' Like every field here, it has no default and stays Nothing until set.
            ''' </summary>
            Public Property Num_Processo As String
        End Class

#End Region

    End Class
End Namespace
