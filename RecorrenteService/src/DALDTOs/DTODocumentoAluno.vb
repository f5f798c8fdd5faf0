Namespace DALDTOs
''' <summary>
''' Keeps file content as a raw byte array next to descriptive strings; nothing here reads, checks
''' or encodes the bytes.
''' </summary>
Public Class DTODocumentoAluno

#Region "Atributos"
    Private _PK_DocumentoAluno As Integer
    Private _FK_Aluno As Integer
    ''' <summary>
    ''' Held as a string, so this class neither parses nor validates the date; its format is
    ''' whatever the caller supplies.
    ''' </summary>
    Private _Data_Documento As String
    Private _Entidade_Documento As String
    Private _Assunto_Documento As String
    Private _Nome_Ficheiro As String
    ''' <summary>
    ''' Arrays are reference types, so this field points at the caller's array rather than a copy.
    ''' Writing into that array afterwards changes what this object returns.
    ''' </summary>
    Private _Documento As Byte()
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves both integers at 0, and the four strings and the byte array at Nothing, until each is
    ''' set.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Assigns each argument directly. The Documento array is kept by reference, and Nome_Ficheiro
    ''' is not checked against the content.
    ''' </summary>
    Public Sub New(ByVal PK_DocumentoAluno As Integer, ByVal FK_Aluno As Integer, ByVal Data_Documento As String, ByVal Entidade_Documento As String, ByVal Assunto_Documento As String, ByVal Nome_Ficheiro As String, ByVal Documento As Byte())
        Me._PK_DocumentoAluno = PK_DocumentoAluno
        Me._FK_Aluno = FK_Aluno
        Me._Data_Documento = Data_Documento
        Me._Entidade_Documento = Entidade_Documento
        Me._Assunto_Documento = Assunto_Documento
        Me._Nome_Ficheiro = Nome_Ficheiro
        Me._Documento = Documento
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_DocumentoAluno() As Integer
        Get
            Return Me._PK_DocumentoAluno
        End Get
        Set(ByVal value As Integer)
            Me._PK_DocumentoAluno = value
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
    Public Property Data_Documento() As String
        Get
            Return Me._Data_Documento
        End Get
        Set(ByVal value As String)
            Me._Data_Documento = value
        End Set
    End Property
    Public Property Entidade_Documento() As String
        Get
            Return Me._Entidade_Documento
        End Get
        Set(ByVal value As String)
            Me._Entidade_Documento = value
        End Set
    End Property
    Public Property Assunto_Documento() As String
        Get
            Return Me._Assunto_Documento
        End Get
        Set(ByVal value As String)
            Me._Assunto_Documento = value
        End Set
    End Property
    Public Property Nome_Ficheiro() As String
        Get
            Return Me._Nome_Ficheiro
        End Get
        Set(ByVal value As String)
            Me._Nome_Ficheiro = value
        End Set
    End Property
    ''' <summary>
    ''' The getter returns the stored array itself, so a caller that modifies it alters the stored
    ''' content. A Nothing array is returned as Nothing.
    ''' </summary>
    Public Property Documento() As Byte()
        Get
            Return Me._Documento
        End Get
        Set(ByVal value As Byte())
            Me._Documento = value
        End Set
    End Property
#End Region

End Class
End Namespace
