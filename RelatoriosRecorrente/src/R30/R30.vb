' Holds the data for one R30 report as two plain property bags with no logic. Formula carries a
' student's identity fields, a photo and a list of per-subject rows, while Construtor carries a
' flag and four numbered sets of year, class, number and final result. Nothing here validates or
' formats values, so callers fill and read the properties directly.
Imports System.Drawing

Namespace R30

    Public Class Formula
        Public Property NumProcesso As String
        Public Property NivelEnsino As String
        Public Property NomeAluno As String
        Public Property Naturalidade As String
        Public Property NomePai As String
        Public Property NumDocIdent As String
        Public Property TipoDocIdent As String
        ''' <summary>
        ''' Kept as text, so no date parsing or format check happens here, and any string set is
        ''' stored as given.
        ''' </summary>
        Public Property DataNascimento As String
        Public Property NomeMae As String
        Public Property Foto As Image
        Public Property Transferencia As String
        Public Property Legenda As String
        Public Property Observacoes As String
        ''' <summary>
        ''' Defaults to the namespace name R30 when a caller does not set it.
        ''' </summary>
        Public Property NomeMod As String = "R30"

        ''' <summary>
        ''' Created empty with each Formula, so it is not Nothing unless a caller replaces it, and
        ''' rows keep the order in which they were added.
        ''' </summary>
        Public Property ListaDados As New List(Of Dados)

        ''' <summary>
        ''' One row per subject with twelve grade cells: three periods for each of four groups,
        ''' whose suffixes 1 to 4 match those on the Construtor properties.
        ''' </summary>
        Public Class Dados
            Public Property Disciplina As String

            Public Property PrimeiroPeriodo1 As String
            Public Property SegundoPeriodo1 As String
            Public Property TerceiroPeriodo1 As String

            Public Property PrimeiroPeriodo2 As String
            Public Property SegundoPeriodo2 As String
            Public Property TerceiroPeriodo2 As String

            Public Property PrimeiroPeriodo3 As String
            Public Property SegundoPeriodo3 As String
            Public Property TerceiroPeriodo3 As String

            Public Property PrimeiroPeriodo4 As String
            Public Property SegundoPeriodo4 As String
            Public Property TerceiroPeriodo4 As String
        End Class
    End Class

    Public Class Construtor

        Public Property SuprimirObservacoes As Boolean

        Public Property ResultadoFinal1 As String
        Public Property ResultadoFinal2 As String
        Public Property ResultadoFinal3 As String
        Public Property ResultadoFinal4 As String

        Public Property AnoEscolar1 As String
        Public Property AnoEscolar2 As String
        Public Property AnoEscolar3 As String
        Public Property AnoEscolar4 As String

        Public Property Ano1 As String
        Public Property Ano2 As String
        Public Property Ano3 As String
        Public Property Ano4 As String

        Public Property Turma1 As String
        Public Property Turma2 As String
        Public Property Turma3 As String
        Public Property Turma4 As String

        Public Property Numero1 As String
        Public Property Numero2 As String
        Public Property Numero3 As String
        Public Property Numero4 As String

    End Class

End Namespace
