Namespace DALDTOs
''' <summary>
''' Records one access entry for a user. The entry and exit times are kept as strings and the
''' address as free text, with pass-through properties only.
''' </summary>
Public Class DTOControloAcesso

#Region "Atributos"
    Private _PK_ControloAcesso As Integer
    Private _FK_Utilizador As Integer
    Private _TipoUtilizador As String
    Private _NomeUtilizador As String
    ''' <summary>
    ''' The IP is an unchecked string, so any text, including an empty one, is stored.
    ''' </summary>
    Private _IP As String
    ''' <summary>
    ''' Both timestamps are strings, so no parsing or ordering check happens here; an exit earlier
    ''' than the entry, or a missing exit, is stored as given.
    ''' </summary>
    Private _DataEntrada As String
    Private _DataSaida As String
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Sets no fields, leaving the two Integers at 0 and all five strings at Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Copies the seven arguments in order; five adjacent String parameters mean a swapped pair,
    ''' such as entry and exit, compiles unnoticed.
    ''' </summary>
    Public Sub New(ByVal PK_ControloAcesso As Integer, ByVal FK_Utilizador As Integer, ByVal TipoUtilizador As String, ByVal NomeUtilizador As String, ByVal IP As String, ByVal DataEntrada As String, ByVal DataSaida As String)
        Me._PK_ControloAcesso = PK_ControloAcesso
        Me._FK_Utilizador = FK_Utilizador
        Me._TipoUtilizador = TipoUtilizador
        Me._NomeUtilizador = NomeUtilizador
        Me._IP = IP
        Me._DataEntrada = DataEntrada
        Me._DataSaida = DataSaida
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_ControloAcesso() As Integer
        Get
            Return Me._PK_ControloAcesso
        End Get
        Set(ByVal value As Integer)
            Me._PK_ControloAcesso = value
        End Set
    End Property
    Public Property FK_Utilizador() As Integer
        Get
            Return Me._FK_Utilizador
        End Get
        Set(ByVal value As Integer)
            Me._FK_Utilizador = value
        End Set
    End Property
    Public Property TipoUtilizador() As String
        Get
            Return Me._TipoUtilizador
        End Get
        Set(ByVal value As String)
            Me._TipoUtilizador = value
        End Set
    End Property
    Public Property NomeUtilizador() As String
        Get
            Return Me._NomeUtilizador
        End Get
        Set(ByVal value As String)
            Me._NomeUtilizador = value
        End Set
    End Property
    Public Property IP() As String
        Get
            Return Me._IP
        End Get
        Set(ByVal value As String)
            Me._IP = value
        End Set
    End Property
    Public Property DataEntrada() As String
        Get
            Return Me._DataEntrada
        End Get
        Set(ByVal value As String)
            Me._DataEntrada = value
        End Set
    End Property
    Public Property DataSaida() As String
        Get
            Return Me._DataSaida
        End Get
        Set(ByVal value As String)
            Me._DataSaida = value
        End Set
    End Property
#End Region

End Class
End Namespace
