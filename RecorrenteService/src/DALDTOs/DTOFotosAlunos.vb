Namespace DALDTOs
''' <summary>
''' Every property reads and writes its backing field directly, with no checks. Any Integer, a
''' Nothing string or a Nothing image is accepted and returned unchanged.
''' </summary>
Public Class DTOFotosAlunos

#Region "Atributos"
    Private _PK_Aluno As Integer
    Private _Processo As Integer
    Private _Nome As String
    Private _NomeAluno As String
    Private _Foto As System.Drawing.Image
    Private _PK_Imagem As Integer
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Every field keeps its default: the three Integer fields are 0, and Nome, NomeAluno and Foto
    ''' are Nothing. Foto must be set before it is used as an image.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Each argument goes to the field of the same name. Foto stores the caller's Image reference,
    ''' not a copy, so disposing that image elsewhere also affects this object.
    ''' </summary>
    Public Sub New(ByVal PK_Aluno As Integer, ByVal Processo As Integer, ByVal Nome As String, ByVal NomeAluno As String, ByVal Foto As System.Drawing.Image, ByVal PK_Imagem As Integer)
        Me._PK_Aluno = PK_Aluno
        Me._Processo = Processo
        Me._Nome = Nome
        Me._NomeAluno = NomeAluno
        Me._Foto = Foto
        Me._PK_Imagem = PK_Imagem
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
    ''' <summary>
    ''' No code here disposes the image, so whoever creates it keeps that duty.
    ''' </summary>
    Public Property Foto() As System.Drawing.Image
        Get
            Return Me._Foto
        End Get
        Set(ByVal value As System.Drawing.Image)
            Me._Foto = value
        End Set
    End Property
    Public Property PK_Imagem() As Integer
        Get
            Return Me._PK_Imagem
        End Get
        Set(ByVal value As Integer)
            Me._PK_Imagem = value
        End Set
    End Property
#End Region

End Class
End Namespace
