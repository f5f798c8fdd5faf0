Namespace DALDTOs
''' <summary>
''' Each property is a direct get/set over its field. Nothing checks that Endereco_De and
''' Endereco_Ate are in order or well formed, so any relation between them rests on the callers.
''' </summary>
Public Class DTOGamaIP

#Region "Atributos"
    Private _PK_GamaIP As Integer
    Private _Endereco_ParteI_II_III As String
    Private _Endereco_De As String
    Private _Endereco_Ate As String
    Private _IP_Fixo As Boolean
#End Region

#Region "Construtores"
    ''' <summary>
    ''' With this constructor PK_GamaIP is 0, the three strings are Nothing and IP_Fixo is False
    ''' until set.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Values are stored exactly as passed, including Nothing or empty strings. The three strings
    ''' are next to each other and share a type, so swapping them in a positional call still
    ''' compiles.
    ''' </summary>
    Public Sub New(ByVal PK_GamaIP As Integer, ByVal Endereco_ParteI_II_III As String, ByVal Endereco_De As String, ByVal Endereco_Ate As String, ByVal IP_Fixo As Boolean)
        Me._PK_GamaIP = PK_GamaIP
        Me._Endereco_ParteI_II_III = Endereco_ParteI_II_III
        Me._Endereco_De = Endereco_De
        Me._Endereco_Ate = Endereco_Ate
        Me._IP_Fixo = IP_Fixo
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_GamaIP() As Integer
        Get
            Return Me._PK_GamaIP
        End Get
        Set(ByVal value As Integer)
            Me._PK_GamaIP = value
        End Set
    End Property
    Public Property Endereco_ParteI_II_III() As String
        Get
            Return Me._Endereco_ParteI_II_III
        End Get
        Set(ByVal value As String)
            Me._Endereco_ParteI_II_III = value
        End Set
    End Property
    Public Property Endereco_De() As String
        Get
            Return Me._Endereco_De
        End Get
        Set(ByVal value As String)
            Me._Endereco_De = value
        End Set
    End Property
    Public Property Endereco_Ate() As String
        Get
            Return Me._Endereco_Ate
        End Get
        Set(ByVal value As String)
            Me._Endereco_Ate = value
        End Set
    End Property
    ''' <summary>
    ''' Reads False unless set, because a Boolean field defaults to False.
    ''' </summary>
    Public Property IP_Fixo() As Boolean
        Get
            Return Me._IP_Fixo
        End Get
        Set(ByVal value As Boolean)
            Me._IP_Fixo = value
        End Set
    End Property
#End Region

End Class
End Namespace
