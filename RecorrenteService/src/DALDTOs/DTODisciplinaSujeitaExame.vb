Namespace DALDTOs
''' <summary>
''' Wraps a single string. The parameterless constructor leaves it Nothing, and the other
''' constructor stores the given text unchanged.
''' </summary>
Public Class DTODisciplinaSujeitaExame

#Region "Atributos"
    Private _NomeDisciplina As String
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
    Public Sub New(ByVal NomeDisciplina As String)
        Me._NomeDisciplina = NomeDisciplina
    End Sub
#End Region

#Region "Propriedades"
    Public Property NomeDisciplina() As String
        Get
            Return Me._NomeDisciplina
        End Get
        Set(ByVal value As String)
            Me._NomeDisciplina = value
        End Set
    End Property
#End Region

End Class
End Namespace
