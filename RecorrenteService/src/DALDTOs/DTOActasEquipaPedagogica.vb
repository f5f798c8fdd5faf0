Namespace DALDTOs
''' <summary>
''' Plain data holder for one record: key, date, time, president, secretary and a lock flag. Every
''' property reads or writes its field directly, with no checks.
''' </summary>
Public Class DTOActasEquipaPedagogica

#Region "Atributos"
    Private _PK_EquipaPedagogicaActas As Integer
    ''' <summary>
    ''' Date and time are kept as text, so no parsing or validation happens here, and the format is
    ''' whatever the filler supplied.
    ''' </summary>
    Private _Data As String
    Private _Hora As String
    ''' <summary>
    ''' Each person is carried twice, as a key and as a display name; nothing here keeps the two in
    ''' step.
    ''' </summary>
    Private _FK_Presidente As Integer
    Private _Presidente As String
    Private _FK_Secretario As Integer
    Private _Secretario As String
    ''' <summary>
    ''' False until set, including after the parameterless constructor.
    ''' </summary>
    Private _ActaBloqueada As Boolean
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves the integers at 0, the strings at Nothing and the lock flag False, for callers that
    ''' fill the object through its properties.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Takes the eight values in field order: key, date, time, president key and name, secretary
    ''' key and name, lock flag.
    ''' </summary>
    Public Sub New(ByVal PK_EquipaPedagogicaActas As Integer, ByVal Data As String, ByVal Hora As String, ByVal FK_Presidente As Integer, ByVal Presidente As String, ByVal FK_Secretario As Integer, ByVal Secretario As String, ByVal ActaBloqueada As Boolean)
        Me._PK_EquipaPedagogicaActas = PK_EquipaPedagogicaActas
        Me._Data = Data
        Me._Hora = Hora
        Me._FK_Presidente = FK_Presidente
        Me._Presidente = Presidente
        Me._FK_Secretario = FK_Secretario
        Me._Secretario = Secretario
        Me._ActaBloqueada = ActaBloqueada
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_EquipaPedagogicaActas() As Integer
        Get
            Return Me._PK_EquipaPedagogicaActas
        End Get
        Set(ByVal value As Integer)
            Me._PK_EquipaPedagogicaActas = value
        End Set
    End Property
    Public Property Data() As String
        Get
            Return Me._Data
        End Get
        Set(ByVal value As String)
            Me._Data = value
        End Set
    End Property
    Public Property Hora() As String
        Get
            Return Me._Hora
        End Get
        Set(ByVal value As String)
            Me._Hora = value
        End Set
    End Property
    Public Property FK_Presidente() As Integer
        Get
            Return Me._FK_Presidente
        End Get
        Set(ByVal value As Integer)
            Me._FK_Presidente = value
        End Set
    End Property
    Public Property Presidente() As String
        Get
            Return Me._Presidente
        End Get
        Set(ByVal value As String)
            Me._Presidente = value
        End Set
    End Property
    Public Property FK_Secretario() As Integer
        Get
            Return Me._FK_Secretario
        End Get
        Set(ByVal value As Integer)
            Me._FK_Secretario = value
        End Set
    End Property
    Public Property Secretario() As String
        Get
            Return Me._Secretario
        End Get
        Set(ByVal value As String)
            Me._Secretario = value
        End Set
    End Property
    Public Property ActaBloqueada() As Boolean
        Get
            Return Me._ActaBloqueada
        End Get
        Set(ByVal value As Boolean)
            Me._ActaBloqueada = value
        End Set
    End Property
#End Region

End Class
End Namespace
