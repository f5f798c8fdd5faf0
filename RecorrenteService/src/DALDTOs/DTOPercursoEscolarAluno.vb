Namespace DALDTOs
''' <summary>
''' Pairs several keys with matching display strings, such as FK_NivelEscolar with NivelEscolar and
''' FK_AnoEscolar with AnoEscolar, and adds two Boolean flags. Each pair is stored independently, so
''' a key and its text stay consistent only if the caller fills them consistently.
''' </summary>
Public Class DTOPercursoEscolarAluno

#Region "Atributos"
    Private _PK_PercursoEscolarAluno As Integer
    Private _FK_Aluno As Integer
    Private _FK_NivelEscolar As Integer
    Private _NivelEscolar As String
    Private _FK_AnoEscolar As Integer
    Private _AnoEscolar As String
    ''' <summary>
    ''' AnoLectivo_Inteiro and AnoLectivo are separate fields. Neither is derived from the other
    ''' here, so setting one leaves the other unchanged.
    ''' </summary>
    Private _AnoLectivo_Inteiro As Integer
    Private _AnoLectivo As String
    ''' <summary>
    ''' A plain String rather than a key, unlike most other references in this class, so it carries
    ''' no link that could be checked.
    ''' </summary>
    Private _Escola As String
    ''' <summary>
    ''' Only a flag carried with the record. The class enforces nothing with it, and every setter
    ''' works regardless of its value.
    ''' </summary>
    Private _Editavel As Boolean
    ''' <summary>
    ''' FK_Turma and FK_Matricula are plain Integers, so a record without them holds 0 rather than
    ''' Nothing.
    ''' </summary>
    Private _FK_Turma As Integer
    Private _FK_Matricula As Integer
    Private _TransitaAno As Boolean
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves Integers at 0, Strings as Nothing and both flags as False.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Takes thirteen positional parameters. The adjacent Strings AnoLectivo and Escola, and the
    ''' adjacent keys FK_Turma and FK_Matricula, can be swapped without a compile error.
    ''' </summary>
    Public Sub New(ByVal PK_PercursoEscolarAluno As Integer, ByVal FK_Aluno As Integer, ByVal FK_NivelEscolar As Integer, ByVal NivelEscolar As String, ByVal FK_AnoEscolar As Integer, ByVal AnoEscolar As String, ByVal AnoLectivo_Inteiro As Integer, ByVal AnoLectivo As String, ByVal Escola As String, ByVal Editavel As Boolean, ByVal FK_Turma As Integer, ByVal FK_Matricula As Integer, ByVal TransitaAno As Boolean)
        Me._PK_PercursoEscolarAluno = PK_PercursoEscolarAluno
        Me._FK_Aluno = FK_Aluno
        Me._FK_NivelEscolar = FK_NivelEscolar
        Me._NivelEscolar = NivelEscolar
        Me._FK_AnoEscolar = FK_AnoEscolar
        Me._AnoEscolar = AnoEscolar
        Me._AnoLectivo_Inteiro = AnoLectivo_Inteiro
        Me._AnoLectivo = AnoLectivo
        Me._Escola = Escola
        Me._Editavel = Editavel
        Me._FK_Turma = FK_Turma
        Me._FK_Matricula = FK_Matricula
        Me._TransitaAno = TransitaAno
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_PercursoEscolarAluno() As Integer
        Get
            Return Me._PK_PercursoEscolarAluno
        End Get
        Set(ByVal value As Integer)
            Me._PK_PercursoEscolarAluno = value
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
    Public Property FK_NivelEscolar() As Integer
        Get
            Return Me._FK_NivelEscolar
        End Get
        Set(ByVal value As Integer)
            Me._FK_NivelEscolar = value
        End Set
    End Property
    Public Property NivelEscolar() As String
        Get
            Return Me._NivelEscolar
        End Get
        Set(ByVal value As String)
            Me._NivelEscolar = value
        End Set
    End Property
    Public Property FK_AnoEscolar() As Integer
        Get
            Return Me._FK_AnoEscolar
        End Get
        Set(ByVal value As Integer)
            Me._FK_AnoEscolar = value
        End Set
    End Property
    Public Property AnoEscolar() As String
        Get
            Return Me._AnoEscolar
        End Get
        Set(ByVal value As String)
            Me._AnoEscolar = value
        End Set
    End Property
    Public Property AnoLectivo_Inteiro() As Integer
        Get
            Return Me._AnoLectivo_Inteiro
        End Get
        Set(ByVal value As Integer)
            Me._AnoLectivo_Inteiro = value
        End Set
    End Property
    Public Property AnoLectivo() As String
        Get
            Return Me._AnoLectivo
        End Get
        Set(ByVal value As String)
            Me._AnoLectivo = value
        End Set
    End Property
    Public Property Escola() As String
        Get
            Return Me._Escola
        End Get
        Set(ByVal value As String)
            Me._Escola = value
        End Set
    End Property
    ''' <summary>
    ''' Setting Editavel to False does not make the other properties read-only; the value is only
    ''' stored.
    ''' </summary>
    Public Property Editavel() As Boolean
        Get
            Return Me._Editavel
        End Get
        Set(ByVal value As Boolean)
            Me._Editavel = value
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
    Public Property FK_Matricula() As Integer
        Get
            Return Me._FK_Matricula
        End Get
        Set(ByVal value As Integer)
            Me._FK_Matricula = value
        End Set
    End Property
    ''' <summary>
    ''' TransitaAno is stored as given and is not computed from any other field.
    ''' </summary>
    Public Property TransitaAno() As Boolean
        Get
            Return Me._TransitaAno
        End Get
        Set(ByVal value As Boolean)
            Me._TransitaAno = value
        End Set
    End Property
#End Region

End Class
End Namespace
