Namespace DALDTOs
''' <summary>
''' Pairs a String TipoFalta with an Integer TotalFaltas. With only the parameterless constructor,
''' TotalFaltas reads 0 and TipoFalta reads Nothing until they are set.
''' </summary>
Public Class DTOFaltasAlunoDisciplinaTotal

#Region "Atributos"
    Private _TipoFalta As String
    Private _TotalFaltas As Integer
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
#End Region

#Region "Propriedades"
    Public Property TipoFalta() As String
        Get
            Return Me._TipoFalta
        End Get
        Set(ByVal value As String)
            Me._TipoFalta = value
        End Set
    End Property
    Public Property TotalFaltas() As Integer
        Get
            Return Me._TotalFaltas
        End Get
        Set(ByVal value As Integer)
            Me._TotalFaltas = value
        End Set
    End Property
#End Region

End Class
End Namespace
