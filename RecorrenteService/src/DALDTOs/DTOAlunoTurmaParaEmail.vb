Namespace DALDTOs
''' <summary>
''' Carries nine values for one student row: identifiers, the student's name and email, and a second
''' name-and-email pair. Each property only returns or stores its field.
''' </summary>
Public Class DTOAlunoTurmaParaEmail

#Region "Atributos"
    ''' <summary>
    ''' Integer fields default to 0 and the four String fields default to Nothing when the
    ''' parameterless constructor is used.
    ''' </summary>
    Private _NumOrdem As Integer
    Private _FK_Aluno As Integer
    Private _NomeAluno As String
    Private _Processo As Integer
    Private _Idade_Aluno As Integer
    Private _IDMatricula As Integer
    ''' <summary>
    ''' Both email fields are plain strings with no format check, so an empty or malformed address
    ''' passes through unchanged and any code that sends mail must validate it.
    ''' </summary>
    Private _Email_Aluno As String
    Private _Nome_EE As String
    Private _Email_EE As String
#End Region

#Region "Construtores"
    ''' <summary>
    ''' The parameterless constructor sets no fields, which leaves all four strings Nothing until
    ''' they are assigned.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Assigns the nine arguments one to one in parameter order; the five Integer parameters come
    ''' first and sit next to each other, so a swapped argument compiles and goes unnoticed.
    ''' </summary>
    Public Sub New(ByVal NumOrdem As Integer, ByVal FK_Aluno As Integer, ByVal NomeAluno As String, ByVal Processo As Integer, ByVal Idade_Aluno As Integer, ByVal IDMatricula As Integer, ByVal Email_Aluno As String, ByVal Nome_EE As String, ByVal Email_EE As String)
        Me._NumOrdem = NumOrdem
        Me._FK_Aluno = FK_Aluno
        Me._NomeAluno = NomeAluno
        Me._Processo = Processo
        Me._Idade_Aluno = Idade_Aluno
        Me._IDMatricula = IDMatricula
        Me._Email_Aluno = Email_Aluno
        Me._Nome_EE = Nome_EE
        Me._Email_EE = Email_EE
    End Sub
#End Region

#Region "Propriedades"
    Public Property NumOrdem() As Integer
        Get
            Return Me._NumOrdem
        End Get
        Set(ByVal value As Integer)
            Me._NumOrdem = value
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
    Public Property Processo() As Integer
        Get
            Return Me._Processo
        End Get
        Set(ByVal value As Integer)
            Me._Processo = value
        End Set
    End Property
    Public Property Idade_Aluno() As Integer
        Get
            Return Me._Idade_Aluno
        End Get
        Set(ByVal value As Integer)
            Me._Idade_Aluno = value
        End Set
    End Property
    Public Property IDMatricula() As Integer
        Get
            Return Me._IDMatricula
        End Get
        Set(ByVal value As Integer)
            Me._IDMatricula = value
        End Set
    End Property
    Public Property Email_Aluno() As String
        Get
            Return Me._Email_Aluno
        End Get
        Set(ByVal value As String)
            Me._Email_Aluno = value
        End Set
    End Property
    Public Property Nome_EE() As String
        Get
            Return Me._Nome_EE
        End Get
        Set(ByVal value As String)
            Me._Nome_EE = value
        End Set
    End Property
    Public Property Email_EE() As String
        Get
            Return Me._Email_EE
        End Get
        Set(ByVal value As String)
            Me._Email_EE = value
        End Set
    End Property
#End Region

End Class
End Namespace
