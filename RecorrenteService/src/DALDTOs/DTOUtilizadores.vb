Namespace DALDTOs
''' <summary>
''' One row of user data: the IDUtilizador and IDEscola integers plus the Nome, Login, Email and
''' Roles strings, all passed straight through.
''' </summary>
Public Class DTOUtilizadores

#Region "Atributos"
    Private _IDUtilizador As Integer
    Private _IDEscola As Integer
    Private _Nome As String
    Private _Login As String
    Private _Email As String
    ''' <summary>
    ''' Roles is a single string, not a collection. Any splitting into separate roles happens
    ''' outside this class, which stores the text unchanged.
    ''' </summary>
    Private _Roles As String
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves both IDs at 0 and the four strings at Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Nome, Login, Email and Roles are adjacent strings, so swapping any two at a call site
    ''' compiles without error.
    ''' </summary>
    Public Sub New(ByVal IDUtilizador As Integer, ByVal IDEscola As Integer, ByVal Nome As String, ByVal Login As String, ByVal Email As String, ByVal Roles As String)
        Me._IDUtilizador = IDUtilizador
        Me._IDEscola = IDEscola
        Me._Nome = Nome
        Me._Login = Login
        Me._Email = Email
        Me._Roles = Roles
    End Sub
#End Region

#Region "Propriedades"
    Public Property IDUtilizador() As Integer
        Get
            Return Me._IDUtilizador
        End Get
        Set(ByVal value As Integer)
            Me._IDUtilizador = value
        End Set
    End Property
    Public Property IDEscola() As Integer
        Get
            Return Me._IDEscola
        End Get
        Set(ByVal value As Integer)
            Me._IDEscola = value
        End Set
    End Property
    Public Property Nome() As String
        Get
            Return Me._Nome
        End Get
        Set(ByVal value As String)
            Me._Nome = value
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
    Public Property Email() As String
        Get
            Return Me._Email
        End Get
        Set(ByVal value As String)
            Me._Email = value
        End Set
    End Property
    Public Property Roles() As String
        Get
            Return Me._Roles
        End Get
        Set(ByVal value As String)
            Me._Roles = value
        End Set
    End Property
#End Region

End Class
End Namespace
