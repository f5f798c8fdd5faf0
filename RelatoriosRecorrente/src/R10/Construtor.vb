' Holds the string values for one "R10" record as a flat set of auto-implemented properties, with
' no logic of its own; callers create it with the parameterless constructor and then assign each
' property. Four groups of fifteen numbered properties sit beside a few single values, so code
' that fills or reads them must address each slot by its own name rather than by an index.
Namespace R10

    Public Class Construtor

        ''' <summary>
        ''' Does nothing beyond the default initialisation, so every property except NomeMod starts
        ''' as Nothing until it is assigned.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Property NomeCurso As String
        Public Property AnoInicioFim As String
        ''' <summary>
        ''' Numbered from 1 to 15 with no 0 slot; the three groups below use the same 1 to 15
        ''' numbering, and a sixteenth entry would need a new property in each group that uses it.
        ''' </summary>
        Public Property DezPorCentoFJFI_1 As String
        Public Property DezPorCentoFJFI_2 As String
        Public Property DezPorCentoFJFI_3 As String
        Public Property DezPorCentoFJFI_4 As String
        Public Property DezPorCentoFJFI_5 As String
        Public Property DezPorCentoFJFI_6 As String
        Public Property DezPorCentoFJFI_7 As String
        Public Property DezPorCentoFJFI_8 As String
        Public Property DezPorCentoFJFI_9 As String
        Public Property DezPorCentoFJFI_10 As String
        Public Property DezPorCentoFJFI_11 As String
        Public Property DezPorCentoFJFI_12 As String
        Public Property DezPorCentoFJFI_13 As String
        Public Property DezPorCentoFJFI_14 As String
        Public Property DezPorCentoFJFI_15 As String

        Public Property SetePorCentoFI_1 As String
        Public Property SetePorCentoFI_2 As String
        Public Property SetePorCentoFI_3 As String
        Public Property SetePorCentoFI_4 As String
        Public Property SetePorCentoFI_5 As String
        Public Property SetePorCentoFI_6 As String
        Public Property SetePorCentoFI_7 As String
        Public Property SetePorCentoFI_8 As String
        Public Property SetePorCentoFI_9 As String
        Public Property SetePorCentoFI_10 As String
        Public Property SetePorCentoFI_11 As String
        Public Property SetePorCentoFI_12 As String
        Public Property SetePorCentoFI_13 As String
        Public Property SetePorCentoFI_14 As String
        Public Property SetePorCentoFI_15 As String

        ''' <summary>
        ''' Unlike the two groups above, these names have no underscore before the number (TTempos1
        ''' rather than TTempos_1), so any name-based lookup must follow each group's own pattern.
        ''' </summary>
        Public Property TTempos1 As String
        Public Property TTempos2 As String
        Public Property TTempos3 As String
        Public Property TTempos4 As String
        Public Property TTempos5 As String
        Public Property TTempos6 As String
        Public Property TTempos7 As String
        Public Property TTempos8 As String
        Public Property TTempos9 As String
        Public Property TTempos10 As String
        Public Property TTempos11 As String
        Public Property TTempos12 As String
        Public Property TTempos13 As String
        Public Property TTempos14 As String
        Public Property TTempos15 As String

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

        ''' <summary>
        ''' The only property with an initial value: a new instance already reads "R10", matching
        ''' the namespace, though callers may still overwrite it.
        ''' </summary>
        Public Property NomeMod As String = "R10"
        Public Property AnoLetivo As String
        Public Property NomeTurma As String
        ''' <summary>
        ''' Like every property here this is a String, so any conversion or formatting of its value
        ''' is left to the code that sets or reads it.
        ''' </summary>
        Public Property DataDeXaY As String

    End Class

End Namespace
