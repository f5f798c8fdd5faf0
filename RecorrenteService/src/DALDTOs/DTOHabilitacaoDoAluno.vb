Namespace DALDTOs
''' <summary>
''' Pass-through properties over twelve fields. It nests a list of DTOHabilitacaoDisciplina, each of
''' which nests its own list of DTOHabilitacaoDisciplinaModulo, so one instance can carry a
''' three-level tree.
''' </summary>
Public Class DTOHabilitacaoDoAluno

#Region "Atributos"
    Private _PK_HabilitacoesRecorrente As Integer
    Private _FK_Curso As Integer
    Private _FK_Aluno As Integer
    ''' <summary>
    ''' MediaCurso and MediaAcessoES are stored, not computed. Nothing here averages the entries in
    ''' ListaDisciplinasHabilitacao, so the stored values can disagree with the disciplines if they
    ''' are set separately.
    ''' </summary>
    Private _MediaCurso As Double
    ''' <summary>
    ''' Unset Date fields such as DataCartaCurso and DataConclusao read as Date.MinValue, not
    ''' Nothing.
    ''' </summary>
    Private _DataCartaCurso As Date
    Private _MediaAcessoES As Double
    ''' <summary>
    ''' TermoLivro and TermoFolha are strings, so values are kept exactly as typed, leading zeros
    ''' included.
    ''' </summary>
    Private _TermoLivro As String
    Private _TermoFolha As String
    ''' <summary>
    ''' AnoLectivoConclusao is a String while DataConclusao is a Date. The class does not keep the
    ''' two consistent.
    ''' </summary>
    Private _AnoLectivoConclusao As String
    Private _NomeCurso As String
    ''' <summary>
    ''' Starts as an empty list, so the parameterless constructor gives a collection that can be
    ''' used at once.
    ''' </summary>
    Private _ListaDisciplinasHabilitacao As New List(Of DTOHabilitacaoDisciplina)
    Private _DataConclusao As Date
#End Region

#Region "Construtores"
    ''' <summary>
    ''' The Integers are 0, the Doubles 0.0 and the Dates Date.MinValue; the strings are Nothing and
    ''' the discipline list is empty.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Stores the caller's list reference, not a copy. Disciplines added later through that
    ''' reference appear here too, and passing Nothing leaves the property Nothing.
    ''' </summary>
    Public Sub New(ByVal PK_HabilitacoesRecorrente As Integer, ByVal FK_Curso As Integer, ByVal FK_Aluno As Integer, ByVal MediaCurso As Double, ByVal DataCartaCurso As Date, ByVal MediaAcessoES As Double, ByVal TermoLivro As String, ByVal TermoFolha As String, ByVal AnoLectivoConclusao As String, ByVal NomeCurso As String, ByVal ListaDisciplinasHabilitacao As List(Of DTOHabilitacaoDisciplina), ByVal DataConclusao As Date)
        Me._PK_HabilitacoesRecorrente = PK_HabilitacoesRecorrente
        Me._FK_Curso = FK_Curso
        Me._FK_Aluno = FK_Aluno
        Me._MediaCurso = MediaCurso
        Me._DataCartaCurso = DataCartaCurso
        Me._MediaAcessoES = MediaAcessoES
        Me._TermoLivro = TermoLivro
        Me._TermoFolha = TermoFolha
        Me._AnoLectivoConclusao = AnoLectivoConclusao
        Me._NomeCurso = NomeCurso
        Me._ListaDisciplinasHabilitacao = ListaDisciplinasHabilitacao
        Me._DataConclusao = DataConclusao
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_HabilitacoesRecorrente() As Integer
        Get
            Return Me._PK_HabilitacoesRecorrente
        End Get
        Set(ByVal value As Integer)
            Me._PK_HabilitacoesRecorrente = value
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
    Public Property FK_Aluno() As Integer
        Get
            Return Me._FK_Aluno
        End Get
        Set(ByVal value As Integer)
            Me._FK_Aluno = value
        End Set
    End Property
    ''' <summary>
    ''' A Double keeps fractional averages, so 14.5 is stored as 14.5. This differs from the Integer
    ''' ClassificacaoFinal on each discipline.
    ''' </summary>
    Public Property MediaCurso() As Double
        Get
            Return Me._MediaCurso
        End Get
        Set(ByVal value As Double)
            Me._MediaCurso = value
        End Set
    End Property
    Public Property DataCartaCurso() As Date
        Get
            Return Me._DataCartaCurso
        End Get
        Set(ByVal value As Date)
            Me._DataCartaCurso = value
        End Set
    End Property
    Public Property MediaAcessoES() As Double
        Get
            Return Me._MediaAcessoES
        End Get
        Set(ByVal value As Double)
            Me._MediaAcessoES = value
        End Set
    End Property
    Public Property TermoLivro() As String
        Get
            Return Me._TermoLivro
        End Get
        Set(ByVal value As String)
            Me._TermoLivro = value
        End Set
    End Property
    Public Property TermoFolha() As String
        Get
            Return Me._TermoFolha
        End Get
        Set(ByVal value As String)
            Me._TermoFolha = value
        End Set
    End Property
    Public Property AnoLectivoConclusao() As String
        Get
            Return Me._AnoLectivoConclusao
        End Get
        Set(ByVal value As String)
            Me._AnoLectivoConclusao = value
        End Set
    End Property
    Public Property NomeCurso() As String
        Get
            Return Me._NomeCurso
        End Get
        Set(ByVal value As String)
            Me._NomeCurso = value
        End Set
    End Property
    ''' <summary>
    ''' The setter swaps in a whole new list. Code still holding the old reference keeps seeing the
    ''' old list.
    ''' </summary>
    Public Property ListaDisciplinasHabilitacao() As List(Of DTOHabilitacaoDisciplina)
        Get
            Return Me._ListaDisciplinasHabilitacao
        End Get
        Set(ByVal value As List(Of DTOHabilitacaoDisciplina))
            Me._ListaDisciplinasHabilitacao = value
        End Set
    End Property
    Public Property DataConclusao() As Date
        Get
            Return Me._DataConclusao
        End Get
        Set(ByVal value As Date)
            Me._DataConclusao = value
        End Set
    End Property
#End Region

End Class
End Namespace
