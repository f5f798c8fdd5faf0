Namespace DALDTOs
''' <summary>
''' Has the same shape as DTODocumentoAluno, with an FK_Sumario link in place of FK_Aluno and no
''' date, entity or subject fields.
''' </summary>
Public Class DTODocumentosSumario

#Region "Atributos"
    Private _PK_DocumentoSumario As Integer
    Private _FK_Sumario As Integer
    Private _NomeFicheiro As String
    Private _Descricao As String
    ''' <summary>
    ''' The array is shared with whoever passed it in, not copied, so later writes to it are visible
    ''' here.
    ''' </summary>
    Private _Documento As Byte()
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Stores the five arguments directly. NomeFicheiro and Descricao are free text and are not
    ''' checked against the bytes.
    ''' </summary>
    Public Sub New(ByVal PK_DocumentoSumario As Integer, ByVal FK_Sumario As Integer, ByVal NomeFicheiro As String, ByVal Descricao As String, ByVal Documento As Byte())
        Me._PK_DocumentoSumario = PK_DocumentoSumario
        Me._FK_Sumario = FK_Sumario
        Me._NomeFicheiro = NomeFicheiro
        Me._Descricao = Descricao
        Me._Documento = Documento
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_DocumentoSumario() As Integer
        Get
            Return Me._PK_DocumentoSumario
        End Get
        Set(ByVal value As Integer)
            Me._PK_DocumentoSumario = value
        End Set
    End Property
    Public Property FK_Sumario() As Integer
        Get
            Return Me._FK_Sumario
        End Get
        Set(ByVal value As Integer)
            Me._FK_Sumario = value
        End Set
    End Property
    Public Property NomeFicheiro() As String
        Get
            Return Me._NomeFicheiro
        End Get
        Set(ByVal value As String)
            Me._NomeFicheiro = value
        End Set
    End Property
    Public Property Descricao() As String
        Get
            Return Me._Descricao
        End Get
        Set(ByVal value As String)
            Me._Descricao = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the stored array itself. The setter swaps the reference, and it accepts Nothing.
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
