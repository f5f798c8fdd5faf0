Namespace DALDTOs
''' <summary>
''' Seven pass-through properties. Idade is stored as given and not computed from any date here, so
''' it reflects whatever the filling code calculated.
''' </summary>
Public Class DTOListaAlunosDirectorTurma

#Region "Atributos"
    ''' <summary>
    ''' NumOrdem is only stored. Nothing here assigns it or checks it for uniqueness within a list.
    ''' </summary>
    Private _NumOrdem As Integer
    Private _FK_Aluno As Integer
    Private _NomeAluno As String
    Private _Idade As Integer
    Private _Processo As Integer
    Private _IDMatricula As Integer
    Private _Presencial As Boolean
#End Region

#Region "Construtores"
    ''' <summary>
    ''' The Integers stay at 0, NomeAluno at Nothing and Presencial at False.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Five of the seven parameters are Integers and interchangeable for the compiler, so
    ''' positional calls must keep this exact order.
    ''' </summary>
    Public Sub New(ByVal NumOrdem As Integer, ByVal FK_Aluno As Integer, ByVal NomeAluno As String, ByVal Idade As Integer, ByVal Processo As Integer, ByVal IDMatricula As Integer, ByVal Presencial As Boolean)
        Me._NumOrdem = NumOrdem
        Me._FK_Aluno = FK_Aluno
        Me._NomeAluno = NomeAluno
        Me._Idade = Idade
        Me._Processo = Processo
        Me._IDMatricula = IDMatricula
        Me._Presencial = Presencial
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
    Public Property IDMatricula() As Integer
        Get
            Return Me._IDMatricula
        End Get
        Set(ByVal value As Integer)
            Me._IDMatricula = value
        End Set
    End Property
    ''' <summary>
    ''' Reads False unless set, because a Boolean field defaults to False.
    ''' </summary>
    Public Property Presencial() As Boolean
        Get
            Return Me._Presencial
        End Get
        Set(ByVal value As Boolean)
            Me._Presencial = value
        End Set
    End Property
#End Region

End Class
End Namespace
