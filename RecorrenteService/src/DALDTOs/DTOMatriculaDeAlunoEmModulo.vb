Namespace DALDTOs
''' <summary>
''' Carries a single Integer and has only a parameterless constructor, so Ordem is 0 until it is set
''' through the property.
''' </summary>
Public Class DTOMatriculaDeAlunoEmModulo

#Region "Atributos"
    Private _Ordem As Integer
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
#End Region

#Region "Propriedades"
    Public Property Ordem() As Integer
        Get
            Return Me._Ordem
        End Get
        Set(ByVal value As Integer)
            Me._Ordem = value
        End Set
    End Property
#End Region

End Class
End Namespace
