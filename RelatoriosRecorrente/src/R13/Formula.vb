' Holds the data for one R13 report: four header strings, a model name, and a list of rows. Each
' row carries an internal number, a name and the string columns Disc1 to Disc23; the class has no
' logic of its own.
Imports System.Collections.Generic

Namespace R13
Public Class Formula

    Public Property Escola As String
    Public Property AnoLetivo As String
    Public Property Epoca As String
    Public Property Regime As String

    ''' <summary>
    ''' NomeMod starts as "R13" and keeps that value unless a caller assigns another.
    ''' </summary>
    Public Property NomeMod As String = "R13"

    ''' <summary>
    ''' The list is created with each Formula, so rows can be added at once without a null check; it
    ''' starts empty.
    ''' </summary>
    Public Property ListaDados() As List(Of Dados) = New List(Of Dados)

    ''' <summary>
    ''' Each Dados is one row of the report. All of its fields are plain strings, so any number
    ''' format or blank value is set by the code that fills them.
    ''' </summary>
    Public Class Dados
        Public Property NumInterno As String
        Public Property Nome As String
        Public Property Disc1 As String
        Public Property Disc2 As String
        Public Property Disc3 As String
        Public Property Disc4 As String
        Public Property Disc5 As String
        Public Property Disc6 As String
        Public Property Disc7 As String
        Public Property Disc8 As String
        Public Property Disc9 As String
        Public Property Disc10 As String
        Public Property Disc11 As String
        Public Property Disc12 As String
        Public Property Disc13 As String
        Public Property Disc14 As String
        Public Property Disc15 As String
        Public Property Disc16 As String
        Public Property Disc17 As String
        Public Property Disc18 As String
        Public Property Disc19 As String
        Public Property Disc20 As String
        Public Property Disc21 As String
        Public Property Disc22 As String
        Public Property Disc23 As String
    End Class
End Class
End Namespace
