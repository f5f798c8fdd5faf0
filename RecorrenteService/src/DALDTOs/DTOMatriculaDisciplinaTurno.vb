Namespace DALDTOs
''' <summary>
''' A flat record of seven Integers and one String. Every member is a value type or an immutable
''' String, so values read out of it cannot later be changed through this object.
''' </summary>
Public Class DTOMatriculaDisciplinaTurno

#Region "Atributos"
    Private _PK_LinhaMatricula As Integer
    Private _FK_Matricula As Integer
    Private _NumeroTurno As Integer
    Private _NumeroOrdem As Integer
    Private _Processo As Integer
    Private _FK_OfertaTurno As Integer
    Private _FK_Situacao As Integer
    Private _Nome As String
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves every Integer at 0 and Nome as Nothing. An instance built this way cannot be told
    ''' apart from one whose keys really are 0.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' The parameters are positional and seven of them are Integers. Swapping two of them, for
    ''' example NumeroTurno and NumeroOrdem, compiles without a warning and silently stores the
    ''' wrong values; named arguments avoid this.
    ''' </summary>
    Public Sub New(ByVal PK_LinhaMatricula As Integer, ByVal FK_Matricula As Integer, ByVal NumeroTurno As Integer, ByVal NumeroOrdem As Integer, ByVal Processo As Integer, ByVal FK_OfertaTurno As Integer, ByVal FK_Situacao As Integer, ByVal Nome As String)
        Me._PK_LinhaMatricula = PK_LinhaMatricula
        Me._FK_Matricula = FK_Matricula
        Me._NumeroTurno = NumeroTurno
        Me._NumeroOrdem = NumeroOrdem
        Me._Processo = Processo
        Me._FK_OfertaTurno = FK_OfertaTurno
        Me._FK_Situacao = FK_Situacao
        Me._Nome = Nome
    End Sub
#End Region

#Region "Propriedades"
    ''' <summary>
    ''' No property validates its value, so zero or negative keys are stored exactly as given.
    ''' </summary>
    Public Property PK_LinhaMatricula() As Integer
        Get
            Return Me._PK_LinhaMatricula
        End Get
        Set(ByVal value As Integer)
            Me._PK_LinhaMatricula = value
        End Set
    End Property
    Public Property FK_Matricula() As Integer
        Get
            Return Me._FK_Matricula
        End Get
        Set(ByVal value As Integer)
            Me._FK_Matricula = value
        End Set
    End Property
    Public Property NumeroTurno() As Integer
        Get
            Return Me._NumeroTurno
        End Get
        Set(ByVal value As Integer)
            Me._NumeroTurno = value
        End Set
    End Property
    Public Property NumeroOrdem() As Integer
        Get
            Return Me._NumeroOrdem
        End Get
        Set(ByVal value As Integer)
            Me._NumeroOrdem = value
        End Set
    End Property
    Public Property Processo() As Integer
        Get
            Return Me._Processo
        End Get
        Set(ByVal value As Integer)
            Me._Processo = value
        End Set
    End Property
    Public Property FK_OfertaTurno() As Integer
        Get
            Return Me._FK_OfertaTurno
        End Get
        Set(ByVal value As Integer)
            Me._FK_OfertaTurno = value
        End Set
    End Property
    Public Property FK_Situacao() As Integer
        Get
            Return Me._FK_Situacao
        End Get
        Set(ByVal value As Integer)
            Me._FK_Situacao = value
        End Set
    End Property
    ''' <summary>
    ''' Nome can be Nothing, either from the parameterless constructor or from an explicit
    ''' assignment, so callers should check it before doing string operations on it.
    ''' </summary>
    Public Property Nome() As String
        Get
            Return Me._Nome
        End Get
        Set(ByVal value As String)
            Me._Nome = value
        End Set
    End Property
#End Region

End Class
End Namespace
