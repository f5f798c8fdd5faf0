Namespace DALDTOs
''' <summary>
''' Ten fields: eight integers, one Date and one string. Each has an unchecked read-write property,
''' and none is derived from another.
''' </summary>
Public Class DTODisciplinasMatriculaNew

#Region "Atributos"
    Private _PK_Disciplina As Integer
    Private _FK_GrupoOpcaoDisciplinar As Integer
    Private _FK_LinhaMatricula As Integer
    Private _FK_OfertaTurno As Integer
    Private _FK_Situacao As Integer
    ''' <summary>
    ''' Date is a value type, so this field is never Nothing. An unset instance reports
    ''' Date.MinValue, the earliest value the type allows.
    ''' </summary>
    Private _DataSituacao As Date
    Private _ClassificacaoFinal As Integer
    Private _NomeDisciplina As String
    Private _Ordem As Integer
    Private _FK_Componente As Integer
#End Region

#Region "Construtores"
    ''' <summary>
    ''' The integers read 0, NomeDisciplina reads Nothing and DataSituacao holds Date.MinValue until
    ''' each is set.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Copies the ten arguments in order. FK_Situacao and DataSituacao are separate arguments, so
    ''' nothing here ties the date to a change of the situation value.
    ''' </summary>
    Public Sub New(ByVal PK_Disciplina As Integer, ByVal FK_GrupoOpcaoDisciplinar As Integer, ByVal FK_LinhaMatricula As Integer, ByVal FK_OfertaTurno As Integer, ByVal FK_Situacao As Integer, ByVal DataSituacao As Date, ByVal ClassificacaoFinal As Integer, ByVal NomeDisciplina As String, ByVal Ordem As Integer, ByVal FK_Componente As Integer)
        Me._PK_Disciplina = PK_Disciplina
        Me._FK_GrupoOpcaoDisciplinar = FK_GrupoOpcaoDisciplinar
        Me._FK_LinhaMatricula = FK_LinhaMatricula
        Me._FK_OfertaTurno = FK_OfertaTurno
        Me._FK_Situacao = FK_Situacao
        Me._DataSituacao = DataSituacao
        Me._ClassificacaoFinal = ClassificacaoFinal
        Me._NomeDisciplina = NomeDisciplina
        Me._Ordem = Ordem
        Me._FK_Componente = FK_Componente
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_Disciplina() As Integer
        Get
            Return Me._PK_Disciplina
        End Get
        Set(ByVal value As Integer)
            Me._PK_Disciplina = value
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
    Public Property FK_LinhaMatricula() As Integer
        Get
            Return Me._FK_LinhaMatricula
        End Get
        Set(ByVal value As Integer)
            Me._FK_LinhaMatricula = value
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
    ''' <summary>
    ''' Setting this does not touch DataSituacao; callers that want the two to agree must set both.
    ''' </summary>
    Public Property FK_Situacao() As Integer
        Get
            Return Me._FK_Situacao
        End Get
        Set(ByVal value As Integer)
            Me._FK_Situacao = value
        End Set
    End Property
    Public Property DataSituacao() As Date
        Get
            Return Me._DataSituacao
        End Get
        Set(ByVal value As Date)
            Me._DataSituacao = value
        End Set
    End Property
    ''' <summary>
    ''' Integer only, so a fractional classification cannot be held; no range is enforced.
    ''' </summary>
    Public Property ClassificacaoFinal() As Integer
        Get
            Return Me._ClassificacaoFinal
        End Get
        Set(ByVal value As Integer)
            Me._ClassificacaoFinal = value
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
    Public Property Ordem() As Integer
        Get
            Return Me._Ordem
        End Get
        Set(ByVal value As Integer)
            Me._Ordem = value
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
