Namespace DALDTOs
''' <summary>
''' Groups scalar fields about one enrolment with two dates and a list of DTODisciplinasMatriculaNew
''' objects. The list is the only mutable reference held, and it is shared with the caller rather
''' than copied.
''' </summary>
Public Class DTOMatriculaNew

#Region "Atributos"
    Private _PK_Matricula As Integer
    Private _FK_Aluno As Integer
    Private _NomeAluno As String
    Private _Numero As Integer
    Private _Presencial As Boolean
    ''' <summary>
    ''' Idade is stored on its own. Nothing here derives it or keeps it consistent with any other
    ''' field, so whoever fills the object must set it.
    ''' </summary>
    Private _Idade As Integer
    Private _Processo As Integer
    Private _NomeEncEdu As String
    Private _FK_EncEdu As Integer
    Private _FK_Turma As Integer
    ''' <summary>
    ''' Initialised to an empty list so that Add works on a default-constructed instance. The full
    ''' constructor and the setter replace this reference, and passing Nothing to either replaces it
    ''' with Nothing.
    ''' </summary>
    Private _ListaDisciplinasMatricula As New List(Of DTODisciplinasMatriculaNew)
    ''' <summary>
    ''' Date is a value type, so an unset date reads as Date.MinValue rather than Nothing. Any test
    ''' for "no date" must compare against that value.
    ''' </summary>
    Private _DataMatricula As Date
    Private _DataInicioContrato As Date
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves Integers at 0, Booleans False, Strings Nothing, both dates at Date.MinValue and the
    ''' list empty.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Takes thirteen positional parameters, and FK_Aluno, Numero, Idade, Processo, FK_EncEdu and
    ''' FK_Turma are all Integers. Passing two of them in the wrong order causes no compile error.
    ''' </summary>
    Public Sub New(ByVal PK_Matricula As Integer, ByVal FK_Aluno As Integer, ByVal NomeAluno As String, ByVal Numero As Integer, ByVal Presencial As Boolean, ByVal Idade As Integer, ByVal Processo As Integer, ByVal NomeEncEdu As String, ByVal FK_EncEdu As Integer, ByVal FK_Turma As Integer, ByVal ListaDisciplinasMatricula As List(Of DTODisciplinasMatriculaNew), ByVal DataMatricula As Date, ByVal DataInicioContrato As Date)
        Me._PK_Matricula = PK_Matricula
        Me._FK_Aluno = FK_Aluno
        Me._NomeAluno = NomeAluno
        Me._Numero = Numero
        Me._Presencial = Presencial
        Me._Idade = Idade
        Me._Processo = Processo
        Me._NomeEncEdu = NomeEncEdu
        Me._FK_EncEdu = FK_EncEdu
        Me._FK_Turma = FK_Turma
        ' Keeps the caller's list as the same object, so items the caller adds or removes
        ' afterwards also appear here.
        Me._ListaDisciplinasMatricula = ListaDisciplinasMatricula
        Me._DataMatricula = DataMatricula
        Me._DataInicioContrato = DataInicioContrato
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_Matricula() As Integer
        Get
            Return Me._PK_Matricula
        End Get
        Set(ByVal value As Integer)
            Me._PK_Matricula = value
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
    Public Property NomeAluno() As String
        Get
            Return Me._NomeAluno
        End Get
        Set(ByVal value As String)
            Me._NomeAluno = value
        End Set
    End Property
    Public Property Numero() As Integer
        Get
            Return Me._Numero
        End Get
        Set(ByVal value As Integer)
            Me._Numero = value
        End Set
    End Property
    Public Property Presencial() As Boolean
        Get
            Return Me._Presencial
        End Get
        Set(ByVal value As Boolean)
            Me._Presencial = value
        End Set
    End Property
    Public Property Idade() As Integer
        Get
            Return Me._Idade
        End Get
        Set(ByVal value As Integer)
            Me._Idade = value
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
    Public Property NomeEncEdu() As String
        Get
            Return Me._NomeEncEdu
        End Get
        Set(ByVal value As String)
            Me._NomeEncEdu = value
        End Set
    End Property
    Public Property FK_EncEdu() As Integer
        Get
            Return Me._FK_EncEdu
        End Get
        Set(ByVal value As Integer)
            Me._FK_EncEdu = value
        End Set
    End Property
    Public Property FK_Turma() As Integer
        Get
            Return Me._FK_Turma
        End Get
        Set(ByVal value As Integer)
            Me._FK_Turma = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the live list, not a copy. Adding to the result changes this enrolment without going
    ''' through the setter.
    ''' </summary>
    Public Property ListaDisciplinasMatricula() As List(Of DTODisciplinasMatriculaNew)
        Get
            Return Me._ListaDisciplinasMatricula
        End Get
        Set(ByVal value As List(Of DTODisciplinasMatriculaNew))
            Me._ListaDisciplinasMatricula = value
        End Set
    End Property
    Public Property DataMatricula() As Date
        Get
            Return Me._DataMatricula
        End Get
        Set(ByVal value As Date)
            Me._DataMatricula = value
        End Set
    End Property
    ''' <summary>
    ''' Nothing enforces any order between DataMatricula and DataInicioContrato, so either date may
    ''' be the earlier one.
    ''' </summary>
    Public Property DataInicioContrato() As Date
        Get
            Return Me._DataInicioContrato
        End Get
        Set(ByVal value As Date)
            Me._DataInicioContrato = value
        End Set
    End Property
#End Region

End Class
End Namespace
