Namespace DALDTOs
''' <summary>
''' Carries one grade record with twelve fields, including two Integer grade/date pairs, Nota with
''' DataNota and NotaHabilitacao with DataHabilitacao. Every property only returns or stores its
''' field.
''' </summary>
Public Class DTOAvaliacaoNew

#Region "Atributos"
    Private _Pk_HabilitacaoModulo As Integer
    Private _Fk_Aluno As Integer
    Private _NomeAluno As String
    Private _Processo As Integer
    Private _NOrdem As Integer
    ''' <summary>
    ''' Nota and NotaHabilitacao are Integer, so fractional values cannot be held, and an unset
    ''' grade reads as 0, which is indistinguishable from a real zero.
    ''' </summary>
    Private _Nota As Integer
    ''' <summary>
    ''' DataNota and DataHabilitacao default to Date.MinValue when unset, and no ordering between
    ''' the two dates is enforced.
    ''' </summary>
    Private _DataNota As Date
    Private _Fk_HabDisciplina As Integer
    Private _Fk_Alinea As Integer
    ''' <summary>
    ''' The five Integer key fields are stored independently, so nothing here checks that they refer
    ''' to related records.
    ''' </summary>
    Private _Fk_LinhaMatriculaModulo As Integer
    Private _NotaHabilitacao As Integer
    Private _DataHabilitacao As Date
#End Region

#Region "Construtores"
    ''' <summary>
    ''' The parameterless constructor leaves all Integers at 0, _NomeAluno at Nothing and both dates
    ''' at Date.MinValue.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Assigns the twelve arguments in declaration order; most are Integer, so a transposed pair
    ''' such as Nota and NOrdem compiles and is stored silently.
    ''' </summary>
    Public Sub New(ByVal Pk_HabilitacaoModulo As Integer, ByVal Fk_Aluno As Integer, ByVal NomeAluno As String, ByVal Processo As Integer, ByVal NOrdem As Integer, ByVal Nota As Integer, ByVal DataNota As Date, ByVal Fk_HabDisciplina As Integer, ByVal Fk_Alinea As Integer, ByVal Fk_LinhaMatriculaModulo As Integer, ByVal NotaHabilitacao As Integer, ByVal DataHabilitacao As Date)
        Me._Pk_HabilitacaoModulo = Pk_HabilitacaoModulo
        Me._Fk_Aluno = Fk_Aluno
        Me._NomeAluno = NomeAluno
        Me._Processo = Processo
        Me._NOrdem = NOrdem
        Me._Nota = Nota
        Me._DataNota = DataNota
        Me._Fk_HabDisciplina = Fk_HabDisciplina
        Me._Fk_Alinea = Fk_Alinea
        Me._Fk_LinhaMatriculaModulo = Fk_LinhaMatriculaModulo
        Me._NotaHabilitacao = NotaHabilitacao
        Me._DataHabilitacao = DataHabilitacao
    End Sub
#End Region

#Region "Propriedades"
    Public Property Pk_HabilitacaoModulo() As Integer
        Get
            Return Me._Pk_HabilitacaoModulo
        End Get
        Set(ByVal value As Integer)
            Me._Pk_HabilitacaoModulo = value
        End Set
    End Property
    Public Property Fk_Aluno() As Integer
        Get
            Return Me._Fk_Aluno
        End Get
        Set(ByVal value As Integer)
            Me._Fk_Aluno = value
        End Set
    End Property
    Public Property NomeAluno() As String
        Get
            Return Me._NomeAluno
        End Get
        Set(ByVal value As String)
            Me._NomeAluno = value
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
    Public Property NOrdem() As Integer
        Get
            Return Me._NOrdem
        End Get
        Set(ByVal value As Integer)
            Me._NOrdem = value
        End Set
    End Property
    Public Property Nota() As Integer
        Get
            Return Me._Nota
        End Get
        Set(ByVal value As Integer)
            Me._Nota = value
        End Set
    End Property
    Public Property DataNota() As Date
        Get
            Return Me._DataNota
        End Get
        Set(ByVal value As Date)
            Me._DataNota = value
        End Set
    End Property
    Public Property Fk_HabDisciplina() As Integer
        Get
            Return Me._Fk_HabDisciplina
        End Get
        Set(ByVal value As Integer)
            Me._Fk_HabDisciplina = value
        End Set
    End Property
    Public Property Fk_Alinea() As Integer
        Get
            Return Me._Fk_Alinea
        End Get
        Set(ByVal value As Integer)
            Me._Fk_Alinea = value
        End Set
    End Property
    Public Property Fk_LinhaMatriculaModulo() As Integer
        Get
            Return Me._Fk_LinhaMatriculaModulo
        End Get
        Set(ByVal value As Integer)
            Me._Fk_LinhaMatriculaModulo = value
        End Set
    End Property
    Public Property NotaHabilitacao() As Integer
        Get
            Return Me._NotaHabilitacao
        End Get
        Set(ByVal value As Integer)
            Me._NotaHabilitacao = value
        End Set
    End Property
    Public Property DataHabilitacao() As Date
        Get
            Return Me._DataHabilitacao
        End Get
        Set(ByVal value As Date)
            Me._DataHabilitacao = value
        End Set
    End Property
#End Region

End Class
End Namespace
