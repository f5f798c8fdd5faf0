Namespace DALDTOs
''' <summary>
''' Describes one vaccine entry through six fields with pass-through properties and no logic of its
''' own.
''' </summary>
Public Class DTOAlunoVacinas

#Region "Atributos"
    Private _PK_BoletimVacinas As Integer
    Private _FK_Vacina As Integer
    Private _Vacina As String
    Private _DataTexto As String
    ''' <summary>
    ''' Both date-like values are kept as text rather than Date, so nothing parses or checks them
    ''' here; empty strings or free text are stored as they are, and sorting them compares
    ''' characters, not dates.
    ''' </summary>
    Private _ProximaDoseTexto As String
    ''' <summary>
    ''' Defaults to False when the parameterless constructor is used, so an object built that way
    ''' reads as not mandatory until set.
    ''' </summary>
    Private _Obrigatoria As Boolean
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Copies the six arguments into the fields in parameter order, with no checks.
    ''' </summary>
    Public Sub New(ByVal PK_BoletimVacinas As Integer, ByVal FK_Vacina As Integer, ByVal Vacina As String, ByVal DataTexto As String, ByVal ProximaDoseTexto As String, ByVal Obrigatoria As Boolean)
        Me._PK_BoletimVacinas = PK_BoletimVacinas
        Me._FK_Vacina = FK_Vacina
        Me._Vacina = Vacina
        Me._DataTexto = DataTexto
        Me._ProximaDoseTexto = ProximaDoseTexto
        Me._Obrigatoria = Obrigatoria
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_BoletimVacinas() As Integer
        Get
            Return Me._PK_BoletimVacinas
        End Get
        Set(ByVal value As Integer)
            Me._PK_BoletimVacinas = value
        End Set
    End Property
    Public Property FK_Vacina() As Integer
        Get
            Return Me._FK_Vacina
        End Get
        Set(ByVal value As Integer)
            Me._FK_Vacina = value
        End Set
    End Property
    Public Property Vacina() As String
        Get
            Return Me._Vacina
        End Get
        Set(ByVal value As String)
            Me._Vacina = value
        End Set
    End Property
    Public Property DataTexto() As String
        Get
            Return Me._DataTexto
        End Get
        Set(ByVal value As String)
            Me._DataTexto = value
        End Set
    End Property
    Public Property ProximaDoseTexto() As String
        Get
            Return Me._ProximaDoseTexto
        End Get
        Set(ByVal value As String)
            Me._ProximaDoseTexto = value
        End Set
    End Property
    Public Property Obrigatoria() As Boolean
        Get
            Return Me._Obrigatoria
        End Get
        Set(ByVal value As Boolean)
            Me._Obrigatoria = value
        End Set
    End Property
#End Region

End Class
End Namespace
