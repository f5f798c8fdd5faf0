Namespace DALDTOs
''' <summary>
''' Holder for one row: every property reads and writes its own backing field with no check or
''' conversion, so values come back exactly as they were set.
''' </summary>
Public Class DTOProcuraAlunos

#Region "Atributos"
    Private _PK_Aluno As Integer
    Private _Processo As Integer
    Private _Nome As String
    Private _NomeAluno As String
    ''' <summary>
    ''' Ano and Turma are kept as text, while the link to the turma is the separate integer
    ''' FK_Turma; this class does not keep the text and the key in step.
    ''' </summary>
    Private _Ano As String
    Private _Turma As String
    Private _FK_Turma As Integer
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves every field at its default: 0 for the three integers and Nothing for the four
    ''' strings, so reading Nome before it is set gives Nothing, not an empty string.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Arguments map by position onto the fields. Nome and NomeAluno are adjacent strings, so
    ''' swapping them at a call site still compiles.
    ''' </summary>
    Public Sub New(ByVal PK_Aluno As Integer, ByVal Processo As Integer, ByVal Nome As String, ByVal NomeAluno As String, ByVal Ano As String, ByVal Turma As String, ByVal FK_Turma As Integer)
        Me._PK_Aluno = PK_Aluno
        Me._Processo = Processo
        Me._Nome = Nome
        Me._NomeAluno = NomeAluno
        Me._Ano = Ano
        Me._Turma = Turma
        Me._FK_Turma = FK_Turma
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_Aluno() As Integer
        Get
            Return Me._PK_Aluno
        End Get
        Set(ByVal value As Integer)
            Me._PK_Aluno = value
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
    Public Property Nome() As String
        Get
            Return Me._Nome
        End Get
        Set(ByVal value As String)
            Me._Nome = value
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
    Public Property Ano() As String
        Get
            Return Me._Ano
        End Get
        Set(ByVal value As String)
            Me._Ano = value
        End Set
    End Property
    Public Property Turma() As String
        Get
            Return Me._Turma
        End Get
        Set(ByVal value As String)
            Me._Turma = value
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
#End Region

End Class
End Namespace
