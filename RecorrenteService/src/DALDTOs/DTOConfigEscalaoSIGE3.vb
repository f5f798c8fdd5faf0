' Carries one record: a PK_ConfigSige key, an escalão key and name, and the list of
' DTOEquivaEscalaoSIGE3 entries that go with them. All four values are set together through the
' constructor and can be replaced afterwards through the matching properties, which read and write
' the private fields with no checks.
Namespace DALDTOs
Public Class DTOConfigEscalaoSIGE3
#Region "Atributos"
    Private _PK_ConfigSige As Integer
    Private _PK_EscalaoSIGENormal As Integer
    Private _Nome_EscalaoSIGENormal As String
    ''' <summary>
    ''' Holds whatever list reference the constructor or setter received. It can be Nothing, and
    ''' changes made through another reference to the same list show here.
    ''' </summary>
    Private _Lista_Escaloes As List(Of RecorrenteService.DALDTOs.DTOEquivaEscalaoSIGE3)
#End Region

#Region "Propriedades"
    Public Property PK_ConfigSige() As Integer
        Get
            Return Me._PK_ConfigSige
        End Get
        Set(ByVal value As Integer)
            Me._PK_ConfigSige = value
        End Set
    End Property

    Public Property PK_EscalaoSIGENormal() As Integer
        Get
            Return Me._PK_EscalaoSIGENormal
        End Get
        Set(ByVal value As Integer)
            Me._PK_EscalaoSIGENormal = value
        End Set
    End Property

    Public Property Nome_EscalaoSIGENormal() As String
        Get
            Return Me._Nome_EscalaoSIGENormal
        End Get
        Set(ByVal value As String)
            Me._Nome_EscalaoSIGENormal = value
        End Set
    End Property

    Public Property Lista_Escaloes() As List(Of RecorrenteService.DALDTOs.DTOEquivaEscalaoSIGE3)
        Get
            Return Me._Lista_Escaloes
        End Get
        Set(ByVal value As List(Of RecorrenteService.DALDTOs.DTOEquivaEscalaoSIGE3))
            Me._Lista_Escaloes = value
        End Set
    End Property
#End Region

#Region "Construtor"
    Public Sub New(ByVal PKConfigSige As Integer, ByVal PKEscalaoSIGENormal As Integer, ByVal NomeEscalaoSIGENormal As String, ByVal ListaEscaloes As List(Of DTOEquivaEscalaoSIGE3))
        _PK_ConfigSige = PKConfigSige
        _PK_EscalaoSIGENormal = PKEscalaoSIGENormal
        _Nome_EscalaoSIGENormal = NomeEscalaoSIGENormal
        _Lista_Escaloes = ListaEscaloes
    End Sub
#End Region
End Class
End Namespace
