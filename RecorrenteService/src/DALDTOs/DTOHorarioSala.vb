Namespace DALDTOs
''' <summary>
''' Three pass-through properties, with no checks on PK_Sala, Abreviatura or Sala.
''' </summary>
Public Class DTOHorarioSala

#Region "Atributos"
    Private _PK_Sala As Integer
    Private _Abreviatura As String
    Private _Sala As String
#End Region

#Region "Construtores"
    ''' <summary>
    ''' PK_Sala stays at 0 and both strings stay Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Abreviatura and Sala are both strings, so passing them in swapped order still compiles.
    ''' </summary>
    Public Sub New(ByVal PK_Sala As Integer, ByVal Abreviatura As String, ByVal Sala As String)
        Me._PK_Sala = PK_Sala
        Me._Abreviatura = Abreviatura
        Me._Sala = Sala
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_Sala() As Integer
        Get
            Return Me._PK_Sala
        End Get
        Set(ByVal value As Integer)
            Me._PK_Sala = value
        End Set
    End Property
    Public Property Abreviatura() As String
        Get
            Return Me._Abreviatura
        End Get
        Set(ByVal value As String)
            Me._Abreviatura = value
        End Set
    End Property
    Public Property Sala() As String
        Get
            Return Me._Sala
        End Get
        Set(ByVal value As String)
            Me._Sala = value
        End Set
    End Property
#End Region

End Class
End Namespace
