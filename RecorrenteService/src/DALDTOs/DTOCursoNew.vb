Namespace DALDTOs
''' <summary>
''' Describes one course with scalar fields plus a list of DTOMatrizDoCursoNew entries; only the
''' list field has an initializer, so the list exists even after the parameterless constructor.
''' </summary>
Public Class DTOCursoNew

#Region "Atributos"
    Private _PK_Curso As Integer
    Private _Nome As String
    Private _FK_NivelEnsino As Integer
    Private _CodigoInterno As String
    Private _CursoOficial As Boolean
    ''' <summary>
    ''' Starts as a new empty list, so ListaMatriz is not Nothing after the parameterless
    ''' constructor and callers can add items directly.
    ''' </summary>
    Private _ListaMatriz As New List(Of DTOMatrizDoCursoNew)
    Private _CodME As String
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Stores the ListaMatriz argument by reference, replacing the initial empty list; later
    ''' changes to the caller's list show up here, and passing Nothing leaves ListaMatriz Nothing.
    ''' </summary>
    Public Sub New(ByVal PK_Curso As Integer, ByVal Nome As String, ByVal FK_NivelEnsino As Integer, ByVal CodigoInterno As String, ByVal CursoOficial As Boolean, ByVal ListaMatriz As List(Of DTOMatrizDoCursoNew), ByVal CodME As String)
        Me._PK_Curso = PK_Curso
        Me._Nome = Nome
        Me._FK_NivelEnsino = FK_NivelEnsino
        Me._CodigoInterno = CodigoInterno
        Me._CursoOficial = CursoOficial
        Me._ListaMatriz = ListaMatriz
        Me._CodME = CodME
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_Curso() As Integer
        Get
            Return Me._PK_Curso
        End Get
        Set(ByVal value As Integer)
            Me._PK_Curso = value
        End Set
    End Property
    Public Property Nome() As String
        Get
            Return Me._Nome
        End Get
        Set(ByVal value As String)
            Me._Nome = value
        End Set
    End Property
    Public Property FK_NivelEnsino() As Integer
        Get
            Return Me._FK_NivelEnsino
        End Get
        Set(ByVal value As Integer)
            Me._FK_NivelEnsino = value
        End Set
    End Property
    Public Property CodigoInterno() As String
        Get
            Return Me._CodigoInterno
        End Get
        Set(ByVal value As String)
            Me._CodigoInterno = value
        End Set
    End Property
    Public Property CursoOficial() As Boolean
        Get
            Return Me._CursoOficial
        End Get
        Set(ByVal value As Boolean)
            Me._CursoOficial = value
        End Set
    End Property
    ''' <summary>
    ''' The setter also replaces the reference, so assigning Nothing removes the empty-list default
    ''' and later Add calls would fail.
    ''' </summary>
    Public Property ListaMatriz() As List(Of DTOMatrizDoCursoNew)
        Get
            Return Me._ListaMatriz
        End Get
        Set(ByVal value As List(Of DTOMatrizDoCursoNew))
            Me._ListaMatriz = value
        End Set
    End Property
    Public Property CodME() As String
        Get
            Return Me._CodME
        End Get
        Set(ByVal value As String)
            Me._CodME = value
        End Set
    End Property
#End Region

End Class
End Namespace
