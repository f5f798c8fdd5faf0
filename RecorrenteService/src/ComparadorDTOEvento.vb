Imports RecorrenteService.DALDTOs

''' <summary>
''' Sorts events newest first: by Data descending, then by Tempo descending.
''' </summary>
Public Class ComparadorDTOEventoDecrescenteDataTempo
    Implements IComparer(Of DTOEvento)

    Public Function Compare(x As DTOEvento, y As DTOEvento) As Integer Implements IComparer(Of DTOEvento).Compare
        Dim r As Integer = y.Data.CompareTo(x.Data)
        If r <> 0 Then Return r
        Return y.Tempo.CompareTo(x.Tempo)
    End Function
End Class
