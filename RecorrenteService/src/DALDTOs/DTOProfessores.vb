Namespace DALDTOs
''' <summary>
''' Holds one row of identity, contact and login values. Every property passes its value straight
''' through, with no trimming, format check or uniqueness check.
''' </summary>
Public Class DTOProfessores

#Region "Atributos"
    Private _Nome As String
    Private _NomeReduzido As String
    ''' <summary>
    ''' NumeroContribuinte, Telefone and NumBI are strings, so leading zeros, spaces and non-digit
    ''' characters are kept as given; nothing here parses them as numbers.
    ''' </summary>
    Private _NumeroContribuinte As String
    Private _Email As String
    Private _FK_Escola As Integer
    Private _PK_Professor As Integer
    Private _Telefone As String
    Private _NumBI As String
    Private _Login As String
    ''' <summary>
    ''' Passw is stored and returned as the exact string assigned; this class applies no
    ''' transformation to it.
    ''' </summary>
    Private _Passw As String
    ''' <summary>
    ''' Professor_Externo is False by default, so an object built with the empty constructor is not
    ''' external until the flag is set.
    ''' </summary>
    Private _Professor_Externo As Boolean
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves FK_Escola and PK_Professor at 0, the eight strings at Nothing and Professor_Externo
    ''' at False.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Takes eleven positional arguments: eight strings, two integers and one Boolean. FK_Escola
    ''' comes before PK_Professor here, and a swap among the adjacent strings, such as Login and
    ''' Passw, compiles without error.
    ''' </summary>
    Public Sub New(ByVal Nome As String, ByVal NomeReduzido As String, ByVal NumeroContribuinte As String, ByVal Email As String, ByVal FK_Escola As Integer, ByVal PK_Professor As Integer, ByVal Telefone As String, ByVal NumBI As String, ByVal Login As String, ByVal Passw As String, ByVal Professor_Externo As Boolean)
        Me._Nome = Nome
        Me._NomeReduzido = NomeReduzido
        Me._NumeroContribuinte = NumeroContribuinte
        Me._Email = Email
        Me._FK_Escola = FK_Escola
        Me._PK_Professor = PK_Professor
        Me._Telefone = Telefone
        Me._NumBI = NumBI
        Me._Login = Login
        Me._Passw = Passw
        Me._Professor_Externo = Professor_Externo
    End Sub
#End Region

#Region "Propriedades"
    Public Property Nome() As String
        Get
            Return Me._Nome
        End Get
        Set(ByVal value As String)
            Me._Nome = value
        End Set
    End Property
    Public Property NomeReduzido() As String
        Get
            Return Me._NomeReduzido
        End Get
        Set(ByVal value As String)
            Me._NomeReduzido = value
        End Set
    End Property
    Public Property NumeroContribuinte() As String
        Get
            Return Me._NumeroContribuinte
        End Get
        Set(ByVal value As String)
            Me._NumeroContribuinte = value
        End Set
    End Property
    Public Property Email() As String
        Get
            Return Me._Email
        End Get
        Set(ByVal value As String)
            Me._Email = value
        End Set
    End Property
    Public Property FK_Escola() As Integer
        Get
            Return Me._FK_Escola
        End Get
        Set(ByVal value As Integer)
            Me._FK_Escola = value
        End Set
    End Property
    Public Property PK_Professor() As Integer
        Get
            Return Me._PK_Professor
        End Get
        Set(ByVal value As Integer)
            Me._PK_Professor = value
        End Set
    End Property
    Public Property Telefone() As String
        Get
            Return Me._Telefone
        End Get
        Set(ByVal value As String)
            Me._Telefone = value
        End Set
    End Property
    Public Property NumBI() As String
        Get
            Return Me._NumBI
        End Get
        Set(ByVal value As String)
            Me._NumBI = value
        End Set
    End Property
    Public Property Login() As String
        Get
            Return Me._Login
        End Get
        Set(ByVal value As String)
            Me._Login = value
        End Set
    End Property
    Public Property Passw() As String
        Get
            Return Me._Passw
        End Get
        Set(ByVal value As String)
            Me._Passw = value
        End Set
    End Property
    Public Property Professor_Externo() As Boolean
        Get
            Return Me._Professor_Externo
        End Get
        Set(ByVal value As Boolean)
            Me._Professor_Externo = value
        End Set
    End Property
#End Region

End Class
End Namespace
