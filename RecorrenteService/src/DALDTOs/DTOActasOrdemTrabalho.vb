Namespace DALDTOs
''' <summary>
''' Holds one item's key and description; both properties read and write their fields with no
''' checks.
''' </summary>
Public Class DTOActasOrdemTrabalho

#Region "Atributos"
    Private _PK_EquipaPedagogicaActasOrdemTrabalhos As Integer
    Private _Descricao As String
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves the key at 0 and the description Nothing until the properties are set.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Sets the key and the description together, in that order.
    ''' </summary>
    Public Sub New(ByVal PK_EquipaPedagogicaActasOrdemTrabalhos As Integer, ByVal Descricao As String)
        Me._PK_EquipaPedagogicaActasOrdemTrabalhos = PK_EquipaPedagogicaActasOrdemTrabalhos
        Me._Descricao = Descricao
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_EquipaPedagogicaActasOrdemTrabalhos() As Integer
        Get
            Return Me._PK_EquipaPedagogicaActasOrdemTrabalhos
        End Get
        Set(ByVal value As Integer)
            Me._PK_EquipaPedagogicaActasOrdemTrabalhos = value
        End Set
    End Property
    Public Property Descricao() As String
        Get
            Return Me._Descricao
        End Get
        Set(ByVal value As String)
            Me._Descricao = value
        End Set
    End Property
#End Region

End Class
End Namespace
