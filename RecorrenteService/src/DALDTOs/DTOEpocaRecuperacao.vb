Namespace DALDTOs
''' <summary>
''' A name plus two independent flags; nothing stops both flags from being True at once.
''' </summary>
Public Class DTOEpocaRecuperacao

#Region "Atributos"
    Private _NomeEpoca As String
    Private _EpocaActiva As Boolean
    Private _EpocaBloqueada As Boolean
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Both Booleans start as False and the name as Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
    Public Sub New(ByVal NomeEpoca As String, ByVal EpocaActiva As Boolean, ByVal EpocaBloqueada As Boolean)
        Me._NomeEpoca = NomeEpoca
        Me._EpocaActiva = EpocaActiva
        Me._EpocaBloqueada = EpocaBloqueada
    End Sub
#End Region

#Region "Propriedades"
    Public Property NomeEpoca() As String
        Get
            Return Me._NomeEpoca
        End Get
        Set(ByVal value As String)
            Me._NomeEpoca = value
        End Set
    End Property
    Public Property EpocaActiva() As Boolean
        Get
            Return Me._EpocaActiva
        End Get
        Set(ByVal value As Boolean)
            Me._EpocaActiva = value
        End Set
    End Property
    ''' <summary>
    ''' Kept separate from EpocaActiva; setting one never changes the other.
    ''' </summary>
    Public Property EpocaBloqueada() As Boolean
        Get
            Return Me._EpocaBloqueada
        End Get
        Set(ByVal value As Boolean)
            Me._EpocaBloqueada = value
        End Set
    End Property
#End Region

End Class
End Namespace
