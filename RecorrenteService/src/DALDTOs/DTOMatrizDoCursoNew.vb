Namespace DALDTOs
''' <summary>
''' Describes one row keyed by PK_MatrizCurricular, with several foreign keys and a list of
''' DTODistribuicaoDaMatrizNew entries. The list is held by reference, and no field is checked
''' against another.
''' </summary>
Public Class DTOMatrizDoCursoNew

#Region "Atributos"
    Private _PK_MatrizCurricular As Integer
    Private _FK_Curso As Integer
    Private _Ordem As Integer
    Private _CargaHoraria As Integer
    Private _FK_Disciplina As Integer
    ''' <summary>
    ''' Stored as a plain Integer, so a row with no group and a row whose group key is 0 look
    ''' identical here.
    ''' </summary>
    Private _FK_GrupoOpcaoDisciplinar As Integer
    Private _FK_TipoAvaliacao As Integer
    ''' <summary>
    ''' Starts empty so callers can add entries directly after using the parameterless constructor.
    ''' The full constructor and the setter overwrite it with whatever reference they receive,
    ''' including Nothing.
    ''' </summary>
    Private _ListaDistribuicao As New List(Of DTODistribuicaoDaMatrizNew)
    Private _NomeDisciplina As String
    Private _FK_Componente As Integer
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves all Integers at 0, NomeDisciplina as Nothing and ListaDistribuicao empty.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' NomeDisciplina is stored independently of FK_Disciplina, so the name and the key can
    ''' disagree if the caller passes mismatched values.
    ''' </summary>
    Public Sub New(ByVal PK_MatrizCurricular As Integer, ByVal FK_Curso As Integer, ByVal Ordem As Integer, ByVal CargaHoraria As Integer, ByVal FK_Disciplina As Integer, ByVal FK_GrupoOpcaoDisciplinar As Integer, ByVal FK_TipoAvaliacao As Integer, ByVal ListaDistribuicao As List(Of DTODistribuicaoDaMatrizNew), ByVal NomeDisciplina As String, ByVal FK_Componente As Integer)
        Me._PK_MatrizCurricular = PK_MatrizCurricular
        Me._FK_Curso = FK_Curso
        Me._Ordem = Ordem
        Me._CargaHoraria = CargaHoraria
        Me._FK_Disciplina = FK_Disciplina
        Me._FK_GrupoOpcaoDisciplinar = FK_GrupoOpcaoDisciplinar
        Me._FK_TipoAvaliacao = FK_TipoAvaliacao
        ' Keeps the caller's list object itself, so later changes the caller makes to it are
        ' visible through ListaDistribuicao.
        Me._ListaDistribuicao = ListaDistribuicao
        Me._NomeDisciplina = NomeDisciplina
        Me._FK_Componente = FK_Componente
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_MatrizCurricular() As Integer
        Get
            Return Me._PK_MatrizCurricular
        End Get
        Set(ByVal value As Integer)
            Me._PK_MatrizCurricular = value
        End Set
    End Property
    Public Property FK_Curso() As Integer
        Get
            Return Me._FK_Curso
        End Get
        Set(ByVal value As Integer)
            Me._FK_Curso = value
        End Set
    End Property
    ''' <summary>
    ''' Ordem and CargaHoraria are plain Integers with no range check, so zero or negative values
    ''' are stored unchanged.
    ''' </summary>
    Public Property Ordem() As Integer
        Get
            Return Me._Ordem
        End Get
        Set(ByVal value As Integer)
            Me._Ordem = value
        End Set
    End Property
    Public Property CargaHoraria() As Integer
        Get
            Return Me._CargaHoraria
        End Get
        Set(ByVal value As Integer)
            Me._CargaHoraria = value
        End Set
    End Property
    Public Property FK_Disciplina() As Integer
        Get
            Return Me._FK_Disciplina
        End Get
        Set(ByVal value As Integer)
            Me._FK_Disciplina = value
        End Set
    End Property
    Public Property FK_GrupoOpcaoDisciplinar() As Integer
        Get
            Return Me._FK_GrupoOpcaoDisciplinar
        End Get
        Set(ByVal value As Integer)
            Me._FK_GrupoOpcaoDisciplinar = value
        End Set
    End Property
    Public Property FK_TipoAvaliacao() As Integer
        Get
            Return Me._FK_TipoAvaliacao
        End Get
        Set(ByVal value As Integer)
            Me._FK_TipoAvaliacao = value
        End Set
    End Property
    ''' <summary>
    ''' Hands out the live list rather than a copy, so edits to the returned list change this row.
    ''' </summary>
    Public Property ListaDistribuicao() As List(Of DTODistribuicaoDaMatrizNew)
        Get
            Return Me._ListaDistribuicao
        End Get
        Set(ByVal value As List(Of DTODistribuicaoDaMatrizNew))
            Me._ListaDistribuicao = value
        End Set
    End Property
    Public Property NomeDisciplina() As String
        Get
            Return Me._NomeDisciplina
        End Get
        Set(ByVal value As String)
            Me._NomeDisciplina = value
        End Set
    End Property
    Public Property FK_Componente() As Integer
        Get
            Return Me._FK_Componente
        End Get
        Set(ByVal value As Integer)
            Me._FK_Componente = value
        End Set
    End Property
#End Region

End Class
End Namespace
