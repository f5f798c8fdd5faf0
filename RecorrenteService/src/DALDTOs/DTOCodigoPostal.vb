Namespace DALDTOs
''' <summary>
''' Stores a postal code as two text parts plus a locality, with plain pass-through properties.
''' </summary>
Public Class DTOCodigoPostal

#Region "Atributos"
    ''' <summary>
    ''' Keeping the code parts as String preserves leading zeros that an Integer would drop; no
    ''' length or digit check is made.
    ''' </summary>
    Private _CP3 As String
    Private _CP4 As String
    Private _Localidade As String
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
    Public Sub New(ByVal CP3 As String, ByVal CP4 As String, ByVal Localidade As String)
        Me._CP3 = CP3
        Me._CP4 = CP4
        Me._Localidade = Localidade
    End Sub
#End Region

#Region "Propriedades"
    Public Property CP3() As String
        Get
            Return Me._CP3
        End Get
        Set(ByVal value As String)
            Me._CP3 = value
        End Set
    End Property
    Public Property CP4() As String
        Get
            Return Me._CP4
        End Get
        Set(ByVal value As String)
            Me._CP4 = value
        End Set
    End Property
    Public Property Localidade() As String
        Get
            Return Me._Localidade
        End Get
        Set(ByVal value As String)
            Me._Localidade = value
        End Set
    End Property
#End Region

End Class
End Namespace
