' Describes a student's exam enrolment as two nested DTOs. DTOExamesDoAluno holds one subject: its
' name and Situacao text, nine Mod flags with nine matching temMod flags, a NumeroModulos count,
' three flags for year 10, 11 and 12 exams, and a SemHab flag. DTOInscricaoAlunoExame groups a
' student's IdAluno, Processo and NomeAluno with a list of DTOExamesDoAluno, one per subject. Both
' classes are plain holders whose constructors assign every value they take and whose properties
' read and write with no validation.
Imports GalmelioDal

Namespace DALDTOs
''' <summary>
''' One subject row of an exam enrolment. ModN and temModN share the number N and are filled from
''' exModN and temExModN respectively.
''' </summary>
Public Class DTOExamesDoAluno

#Region "Atributos"
    Private _NomeDisciplina As String
    Private _Situacao As String
    Private _Mod1 As Boolean
    Private _Mod2 As Boolean
    Private _Mod3 As Boolean
    Private _Mod4 As Boolean
    Private _Mod5 As Boolean
    Private _Mod6 As Boolean
    Private _Mod7 As Boolean
    Private _Mod8 As Boolean
    Private _Mod9 As Boolean
    ''' <summary>
    ''' Stored independently of the flags. Nothing in these classes limits it to 9 or checks it
    ''' against which Mod or temMod flags are set, so a reader must not assume flags above
    ''' NumeroModulos are False.
    ''' </summary>
    Private _NumeroModulos As Integer
    Private _temMod1 As Boolean
    Private _temMod2 As Boolean
    Private _temMod3 As Boolean
    Private _temMod4 As Boolean
    Private _temMod5 As Boolean
    Private _temMod6 As Boolean
    Private _temMod7 As Boolean
    Private _temMod8 As Boolean
    Private _temMod9 As Boolean
    ''' <summary>
    ''' exameAno10, exameAno11 and exameAno12 are independent flags, and nothing stops more than one
    ''' being True at once.
    ''' </summary>
    Private _exameAno10 As Boolean
    Private _exameAno11 As Boolean
    Private _exameAno12 As Boolean
    ''' <summary>
    ''' SemHab has no constructor parameter, so it starts as False on every new instance and changes
    ''' only through its property setter.
    ''' </summary>
    Private _SemHab As Boolean
#End Region

#Region "Propriedades"
    Public Property NomeDisciplina() As String
        Get
            Return Me._NomeDisciplina
        End Get
        Set(ByVal value As String)
            Me._NomeDisciplina = value
        End Set
    End Property
    ''' <summary>
    ''' Free text stored as given; it may be Nothing.
    ''' </summary>
    Public Property Situacao() As String
        Get
            Return Me._Situacao
        End Get
        Set(ByVal value As String)
            Me._Situacao = value
        End Set
    End Property
    Public Property Mod1() As Boolean
        Get
            Return Me._Mod1
        End Get
        Set(ByVal value As Boolean)
            Me._Mod1 = value
        End Set
    End Property
    Public Property Mod2() As Boolean
        Get
            Return Me._Mod2
        End Get
        Set(ByVal value As Boolean)
            Me._Mod2 = value
        End Set
    End Property
    Public Property Mod3() As Boolean
        Get
            Return Me._Mod3
        End Get
        Set(ByVal value As Boolean)
            Me._Mod3 = value
        End Set
    End Property
    Public Property Mod4() As Boolean
        Get
            Return Me._Mod4
        End Get
        Set(ByVal value As Boolean)
            Me._Mod4 = value
        End Set
    End Property
    Public Property Mod5() As Boolean
        Get
            Return Me._Mod5
        End Get
        Set(ByVal value As Boolean)
            Me._Mod5 = value
        End Set
    End Property
    Public Property Mod6() As Boolean
        Get
            Return Me._Mod6
        End Get
        Set(ByVal value As Boolean)
            Me._Mod6 = value
        End Set
    End Property
    Public Property Mod7() As Boolean
        Get
            Return Me._Mod7
        End Get
        Set(ByVal value As Boolean)
            Me._Mod7 = value
        End Set
    End Property
    Public Property Mod8() As Boolean
        Get
            Return Me._Mod8
        End Get
        Set(ByVal value As Boolean)
            Me._Mod8 = value
        End Set
    End Property
    Public Property Mod9() As Boolean
        Get
            Return Me._Mod9
        End Get
        Set(ByVal value As Boolean)
            Me._Mod9 = value
        End Set
    End Property
    Public Property NumeroModulos() As Integer
        Get
            Return Me._NumeroModulos
        End Get
        Set(ByVal value As Integer)
            Me._NumeroModulos = value
        End Set
    End Property
    Public Property temMod1() As Boolean
        Get
            Return Me._temMod1
        End Get
        Set(ByVal value As Boolean)
            Me._temMod1 = value
        End Set
    End Property
    Public Property temMod2() As Boolean
        Get
            Return Me._temMod2
        End Get
        Set(ByVal value As Boolean)
            Me._temMod2 = value
        End Set
    End Property
    Public Property temMod3() As Boolean
        Get
            Return Me._temMod3
        End Get
        Set(ByVal value As Boolean)
            Me._temMod3 = value
        End Set
    End Property
    Public Property temMod4() As Boolean
        Get
            Return Me._temMod4
        End Get
        Set(ByVal value As Boolean)
            Me._temMod4 = value
        End Set
    End Property
    Public Property temMod5() As Boolean
        Get
            Return Me._temMod5
        End Get
        Set(ByVal value As Boolean)
            Me._temMod5 = value
        End Set
    End Property
    Public Property temMod6() As Boolean
        Get
            Return Me._temMod6
        End Get
        Set(ByVal value As Boolean)
            Me._temMod6 = value
        End Set
    End Property
    Public Property temMod7() As Boolean
        Get
            Return Me._temMod7
        End Get
        Set(ByVal value As Boolean)
            Me._temMod7 = value
        End Set
    End Property
    Public Property temMod8() As Boolean
        Get
            Return Me._temMod8
        End Get
        Set(ByVal value As Boolean)
            Me._temMod8 = value
        End Set
    End Property
    Public Property temMod9() As Boolean
        Get
            Return Me._temMod9
        End Get
        Set(ByVal value As Boolean)
            Me._temMod9 = value
        End Set
    End Property
    Public Property exameAno10() As Boolean
        Get
            Return Me._exameAno10
        End Get
        Set(ByVal value As Boolean)
            Me._exameAno10 = value
        End Set
    End Property
    Public Property exameAno11() As Boolean
        Get
            Return Me._exameAno11
        End Get
        Set(ByVal value As Boolean)
            Me._exameAno11 = value
        End Set
    End Property
    Public Property exameAno12() As Boolean
        Get
            Return Me._exameAno12
        End Get
        Set(ByVal value As Boolean)
            Me._exameAno12 = value
        End Set
    End Property
    Public Property SemHab() As Boolean
        Get
            Return Me._SemHab
        End Get
        Set(ByVal value As Boolean)
            Me._SemHab = value
        End Set
    End Property
#End Region

#Region "Construtor"
    ''' <summary>
    ''' Takes 24 positional arguments: disciplina and sit, then exMod1 to exMod9, then nModulos,
    ''' then temExMod1 to temExMod9, then exame10 to exame12. Because 21 of them are Boolean, a call
    ''' that shifts one argument still compiles and silently moves every flag after it.
    ''' </summary>
    Public Sub New(ByVal disciplina As String, ByVal sit As String, ByVal exMod1 As Boolean, ByVal exMod2 As Boolean, ByVal exMod3 As Boolean, ByVal exMod4 As Boolean, ByVal exMod5 As Boolean, ByVal exMod6 As Boolean, ByVal exMod7 As Boolean, ByVal exMod8 As Boolean, ByVal exMod9 As Boolean, ByVal nModulos As Integer, ByVal temExMod1 As Boolean, ByVal temExMod2 As Boolean, ByVal temExMod3 As Boolean, ByVal temExMod4 As Boolean, ByVal temExMod5 As Boolean, ByVal temExMod6 As Boolean, ByVal temExMod7 As Boolean, ByVal temExMod8 As Boolean, ByVal temExMod9 As Boolean, ByVal exame10 As Boolean, ByVal exame11 As Boolean, ByVal exame12 As Boolean)
        ' Values go through the property setters rather than the fields. Since the setters only
        ' assign, the order of these assignments has no effect.
        Me.NumeroModulos = nModulos
        Me.NomeDisciplina = disciplina
        Me.Situacao = sit
        Me.Mod1 = exMod1
        Me.Mod2 = exMod2
        Me.Mod3 = exMod3
        Me.Mod4 = exMod4
        Me.Mod5 = exMod5
        Me.Mod6 = exMod6
        Me.Mod7 = exMod7
        Me.Mod8 = exMod8
        Me.Mod9 = exMod9
        Me.temMod1 = temExMod1
        Me.temMod2 = temExMod2
        Me.temMod3 = temExMod3
        Me.temMod4 = temExMod4
        Me.temMod5 = temExMod5
        Me.temMod6 = temExMod6
        Me.temMod7 = temExMod7
        Me.temMod8 = temExMod8
        Me.temMod9 = temExMod9
        Me.exameAno10 = exame10
        Me.exameAno11 = exame11
        Me.exameAno12 = exame12
    End Sub
#End Region

End Class

''' <summary>
''' Groups one student's identity with the per-subject exam rows built from DTOExamesDoAluno.
''' </summary>
Public Class DTOInscricaoAlunoExame

#Region "Atributos"
    Private _IdAluno As Integer
    Private _Processo As Integer
    Private _NomeAluno As String
    ''' <summary>
    ''' Holds the list reference handed in, so the caller and this object share it. It may be
    ''' Nothing or empty, since nothing here checks it.
    ''' </summary>
    Private _ListaExames As List(Of DTOExamesDoAluno)
#End Region

#Region "Propriedades"
    Public Property IdAluno() As Integer
        Get
            Return Me._IdAluno
        End Get
        Set(ByVal value As Integer)
            Me._IdAluno = value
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
    Public Property NomeAluno() As String
        Get
            Return Me._NomeAluno
        End Get
        Set(ByVal value As String)
            Me._NomeAluno = value
        End Set
    End Property
    Public Property ListaExames() As List(Of DTOExamesDoAluno)
        Get
            Return Me._ListaExames
        End Get
        Set(ByVal value As List(Of DTOExamesDoAluno))
            Me._ListaExames = value
        End Set
    End Property
#End Region

#Region "Construtor"
    ''' <summary>
    ''' The integer arguments come first (proc) and last (idAluno), unlike the field order. Passing
    ''' them the other way round compiles and swaps IdAluno with Processo.
    ''' </summary>
    Public Sub New(ByVal proc As Integer, ByVal aluno As String, ByVal lExames As List(Of DTOExamesDoAluno), ByVal idAluno As Integer)
        Me.IdAluno = idAluno
        Me.Processo = proc
        Me.NomeAluno = aluno
        Me.ListaExames = lExames
    End Sub
#End Region

End Class

End Namespace
