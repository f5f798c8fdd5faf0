' A plain data holder with no logic, where every member is a read-write String auto-property that
' stays Nothing until assigned, except NomeMod.
Namespace R07
Public Class Construtor

	Property NomeCurso As String
	Property AnoInicioFim As String

	''' <summary>
	''' The fifteen numbered slots, Disc1 through Disc15, are separate properties, so any value
	''' beyond fifteen needs a new property.
	''' </summary>
	Property Disc1 As String
	Property Disc2 As String
	Property Disc3 As String
	Property Disc4 As String
	Property Disc5 As String
	Property Disc6 As String
	Property Disc7 As String
	Property Disc8 As String
	Property Disc9 As String
	Property Disc10 As String
	Property Disc11 As String
	Property Disc12 As String
	Property Disc13 As String
	Property Disc14 As String
	Property Disc15 As String

	''' <summary>
	''' Starts as "R07" but can be overwritten.
	''' </summary>
	Public Property NomeMod As String = "R07"
	Public Property AnoLetivo As String
	Public Property NomeTurma As String

End Class
End Namespace
