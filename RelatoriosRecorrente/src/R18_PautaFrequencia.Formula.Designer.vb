Partial Public Class R18_PautaFrequencia
    Inherits Telerik.Reporting.Report

    Public Class Formula
        Public Property Num_Matricula() As Integer
        Public Property Num_Processo() As String
        Public Property Averbamentos() As String
        Public Property Observacoes() As String

        Public Property Nome() As String

        Public Property FJ1() As String
        Public Property FI1() As String
        Public Property CF1() As String

        Public Property FJ2() As String
        Public Property FI2() As String
        Public Property CF2() As String

        Public Property FJ3() As String
        Public Property FI3() As String
        Public Property CF3() As String

        Public Property FJ4() As String
        Public Property FI4() As String
        Public Property CF4() As String

        Public Property FJ5() As String
        Public Property FI5() As String
        Public Property CF5() As String

        Public Property FJ6() As String
        Public Property FI6() As String
        Public Property CF6() As String

        Public Property FJ7() As String
        Public Property FI7() As String
        Public Property CF7() As String

        Public Property FJ8() As String
        Public Property FI8() As String
        Public Property CF8() As String

        Public Property FJ9() As String
        Public Property FI9() As String
        Public Property CF9() As String

        Public Property FJ10() As String
        Public Property FI10() As String
        Public Property CF10() As String

    End Class

End Class
