Namespace DALDTOs
''' <summary>
''' Holds a student's process number, name and id; the properties read and write their fields with
''' no checks.
''' </summary>
Public Class DTOAlunoInscrito

#Region "Atributos"
    ''' <summary>
    ''' The process number is an Integer here, so it carries no leading zeros or letters.
    ''' </summary>
    Private _Processo As Integer
    Private _NomeAluno As String
    Private _IdAluno As Integer
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
    ''' <summary>
    ''' The argument order is process number, name, id; both numbers are Integer, so swapping them
    ''' still compiles.
    ''' </summary>
    Public Sub New(ByVal Processo As Integer, ByVal NomeAluno As String, ByVal IdAluno As Integer)
        Me._Processo = Processo
        Me._NomeAluno = NomeAluno
        Me._IdAluno = IdAluno
    End Sub
#End Region

#Region "Propriedades"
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
    Public Property IdAluno() As Integer
        Get
            Return Me._IdAluno
        End Get
        Set(ByVal value As Integer)
            Me._IdAluno = value
        End Set
    End Property
#End Region

End Class
End Namespace
