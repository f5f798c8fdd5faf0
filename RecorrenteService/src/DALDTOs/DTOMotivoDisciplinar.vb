Namespace DALDTOs
''' <summary>
''' A key with a code and a designation, stored as given. No field is checked, so Codigo and
''' Designacao may be Nothing or empty.
''' </summary>
Public Class DTOMotivoDisciplinar

#Region "Atributos"
    Private _PK_MotivoDisciplinar As Integer
    Private _Codigo As String
    Private _Designacao As String
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves PK_MotivoDisciplinar at 0 and both strings as Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Codigo and Designacao are adjacent String parameters, so swapping them compiles and stores
    ''' each value in the other's place.
    ''' </summary>
    Public Sub New(ByVal PK_MotivoDisciplinar As Integer, ByVal Codigo As String, ByVal Designacao As String)
        Me._PK_MotivoDisciplinar = PK_MotivoDisciplinar
        Me._Codigo = Codigo
        Me._Designacao = Designacao
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_MotivoDisciplinar() As Integer
        Get
            Return Me._PK_MotivoDisciplinar
        End Get
        Set(ByVal value As Integer)
            Me._PK_MotivoDisciplinar = value
        End Set
    End Property
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set(ByVal value As String)
            Me._Codigo = value
        End Set
    End Property
    Public Property Designacao() As String
        Get
            Return Me._Designacao
        End Get
        Set(ByVal value As String)
            Me._Designacao = value
        End Set
    End Property
#End Region

End Class
End Namespace
