Namespace DALDTOs
''' <summary>
''' Pass-through properties over nine fields, one of which is a list of
''' DTOHabilitacaoDisciplinaModulo. Each instance therefore carries its module rows along with its
''' own values.
''' </summary>
Public Class DTOHabilitacaoDisciplina

#Region "Atributos"
    Private _PK_HabilitacoesREcorrenteDisciplina As Integer
    Private _FK_HabilitacoesRecorrente As Integer
    Private _Fk_Disciplina As Integer
    Private _FK_GrupoOpcaoDisciplinar As Integer
    Private _NomeDisciplina As String
    Private _ClassificacaoFinal As Integer
    ''' <summary>
    ''' Initialised here so that an object made with the empty constructor exposes an empty list
    ''' rather than Nothing, and callers can Add to it straight away.
    ''' </summary>
    Private _ListaModulos As New List(Of DTOHabilitacaoDisciplinaModulo)
    Private _FK_Componente As Integer
    Private _Ordem As Integer
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Apart from ListaModulos, which starts as an empty list, every field keeps its default: the
    ''' Integers are 0 and NomeDisciplina is Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' The ListaModulos argument replaces the initial empty list with the caller's reference, not a
    ''' copy. Later changes through either reference show in both, and passing Nothing leaves the
    ''' property Nothing.
    ''' </summary>
    Public Sub New(ByVal PK_HabilitacoesREcorrenteDisciplina As Integer, ByVal FK_HabilitacoesRecorrente As Integer, ByVal Fk_Disciplina As Integer, ByVal FK_GrupoOpcaoDisciplinar As Integer, ByVal NomeDisciplina As String, ByVal ClassificacaoFinal As Integer, ByVal ListaModulos As List(Of DTOHabilitacaoDisciplinaModulo), ByVal FK_Componente As Integer, ByVal Ordem As Integer)
        Me._PK_HabilitacoesREcorrenteDisciplina = PK_HabilitacoesREcorrenteDisciplina
        Me._FK_HabilitacoesRecorrente = FK_HabilitacoesRecorrente
        Me._Fk_Disciplina = Fk_Disciplina
        Me._FK_GrupoOpcaoDisciplinar = FK_GrupoOpcaoDisciplinar
        Me._NomeDisciplina = NomeDisciplina
        Me._ClassificacaoFinal = ClassificacaoFinal
        Me._ListaModulos = ListaModulos
        Me._FK_Componente = FK_Componente
        Me._Ordem = Ordem
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_HabilitacoesREcorrenteDisciplina() As Integer
        Get
            Return Me._PK_HabilitacoesREcorrenteDisciplina
        End Get
        Set(ByVal value As Integer)
            Me._PK_HabilitacoesREcorrenteDisciplina = value
        End Set
    End Property
    Public Property FK_HabilitacoesRecorrente() As Integer
        Get
            Return Me._FK_HabilitacoesRecorrente
        End Get
        Set(ByVal value As Integer)
            Me._FK_HabilitacoesRecorrente = value
        End Set
    End Property
    Public Property Fk_Disciplina() As Integer
        Get
            Return Me._Fk_Disciplina
        End Get
        Set(ByVal value As Integer)
            Me._Fk_Disciplina = value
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
    Public Property NomeDisciplina() As String
        Get
            Return Me._NomeDisciplina
        End Get
        Set(ByVal value As String)
            Me._NomeDisciplina = value
        End Set
    End Property
    ''' <summary>
    ''' Holds whole numbers only. Any fraction must be dealt with by the caller before assignment,
    ''' and no range is enforced here.
    ''' </summary>
    Public Property ClassificacaoFinal() As Integer
        Get
            Return Me._ClassificacaoFinal
        End Get
        Set(ByVal value As Integer)
            Me._ClassificacaoFinal = value
        End Set
    End Property
    ''' <summary>
    ''' The setter accepts Nothing or a shared list without copying it. Code that iterates the
    ''' result gets whatever the last setter or constructor stored.
    ''' </summary>
    Public Property ListaModulos() As List(Of DTOHabilitacaoDisciplinaModulo)
        Get
            Return Me._ListaModulos
        End Get
        Set(ByVal value As List(Of DTOHabilitacaoDisciplinaModulo))
            Me._ListaModulos = value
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
    ''' <summary>
    ''' Ordem is only stored; nothing here sorts by it or checks it for duplicates.
    ''' </summary>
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
