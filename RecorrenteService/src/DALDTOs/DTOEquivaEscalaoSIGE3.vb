' Holds one entry that pairs a SIGE escalão key and name with a Nome_EscalaoInovar name under its
' own PK_EquivEscaloes key. DTOConfigEscalaoSIGE3.Lista_Escaloes holds a list of these. Fields are
' set by the constructor and exposed through unchecked read-write properties.
Namespace DALDTOs
Public Class DTOEquivaEscalaoSIGE3
#Region "Atributos"
    Private _PK_EquivEscaloes As Integer
    Private _PK_EscalaoSIGE As Integer
    Private _Nome_EscalaoSIGE As String
    Private _Nome_EscalaoInovar As String
#End Region

#Region "Propriedades"
    Public Property PK_EquivEscaloes() As Integer
        Get
            Return Me._PK_EquivEscaloes
        End Get
        Set(ByVal value As Integer)
            Me._PK_EquivEscaloes = value
        End Set
    End Property

    Public Property PK_EscalaoSIGE() As Integer
        Get
            Return Me._PK_EscalaoSIGE
        End Get
        Set(ByVal value As Integer)
            Me._PK_EscalaoSIGE = value
        End Set
    End Property

    Public Property Nome_EscalaoSIGE() As String
        Get
            Return Me._Nome_EscalaoSIGE
        End Get
        Set(ByVal value As String)
            Me._Nome_EscalaoSIGE = value
        End Set
    End Property

    Public Property Nome_EscalaoInovar() As String
        Get
            Return Me._Nome_EscalaoInovar
        End Get
        Set(ByVal value As String)
            Me._Nome_EscalaoInovar = value
        End Set
    End Property
#End Region

#Region "Construtor"
    ''' <summary>
    ''' Argument order matches field order. The two integer keys can be swapped without a compile
    ''' error, and the two strings likewise, so callers must keep this order.
    ''' </summary>
    Public Sub New(ByVal PKEquivEscaloes As Integer, ByVal PKEscalaoSIGE As Integer, ByVal NomeEscalaoSIGE As String, ByVal NomeEscalaoInovar As String)
        _PK_EquivEscaloes = PKEquivEscaloes
        _PK_EscalaoSIGE = PKEscalaoSIGE
        _Nome_EscalaoSIGE = NomeEscalaoSIGE
        _Nome_EscalaoInovar = NomeEscalaoInovar
    End Sub
#End Region
End Class
End Namespace
