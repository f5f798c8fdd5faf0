Namespace DALDTOs
''' <summary>
''' Three values, Designacao, Lutacao and Ordem, each stored and returned unchanged.
''' </summary>
Public Class DTOSala

#Region "Atributos"
    Private _Designacao As String
    Private _Lutacao As Integer
    ''' <summary>
    ''' Ordem is only a stored integer. The class neither sorts by it nor checks that it is unique,
    ''' so any ordering happens where lists of these objects are built.
    ''' </summary>
    Private _Ordem As Integer
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves Designacao at Nothing and Lutacao and Ordem at 0.
    ''' </summary>
    Public Sub New()
    End Sub
    Public Sub New(ByVal Designacao As String, ByVal Lutacao As Integer, ByVal Ordem As Integer)
        Me._Designacao = Designacao
        Me._Lutacao = Lutacao
        Me._Ordem = Ordem
    End Sub
#End Region

#Region "Propriedades"
    Public Property Designacao() As String
        Get
            Return Me._Designacao
        End Get
        Set(ByVal value As String)
            Me._Designacao = value
        End Set
    End Property
    Public Property Lutacao() As Integer
        Get
            Return Me._Lutacao
        End Get
        Set(ByVal value As Integer)
            Me._Lutacao = value
        End Set
    End Property
    Public Property Ordem() As Integer
        Get
            Return Me._Ordem
        End Get
        Set(ByVal value As Integer)
            Me._Ordem = value
        End Set
    End Property
#End Region

End Class
End Namespace
