Namespace DALDTOs
''' <summary>
''' Holds a single value, NomeProfessor, which is Nothing until it is assigned through the property.
''' The class has no parameterized constructor.
''' </summary>
Public Class DTOProfessoresNotificacoes

#Region "Atributos"
    Private _NomeProfessor As String
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
#End Region

#Region "Propriedades"
    Public Property NomeProfessor() As String
        Get
            Return Me._NomeProfessor
        End Get
        Set(ByVal value As String)
            Me._NomeProfessor = value
        End Set
    End Property
#End Region

End Class
End Namespace
