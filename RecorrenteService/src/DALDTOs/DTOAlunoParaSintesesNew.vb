Namespace DALDTOs
''' <summary>
''' Holds one enrollment row as ten private fields, each read and written through a matching public
''' property that only returns or stores the field, with no validation, conversion or side effects,
''' so any value a caller supplies is kept exactly as given.
''' </summary>
Public Class DTOAlunoParaSintesesNew

#Region "Atributos"
    ''' <summary>
    ''' Integer fields start at 0 and String fields start at Nothing until assigned, so a 0 key here
    ''' can mean either a real value or "never set"; this class does not tell the two apart.
    ''' </summary>
    Private _Pk_Matricula As Integer
    Private _Fk_Aluno As Integer
    Private _Nome As String
    Private _Idade As Integer
    Private _NumeroOrdem As Integer
    Private _Processo As Integer
    ''' <summary>
    ''' Fk_Situacao and _Situacao are stored independently, so nothing here keeps the text in step
    ''' with the numeric key; a caller that changes one must also change the other.
    ''' </summary>
    Private _Fk_Situacao As Integer
    Private _Situacao As String
    Private _Pk_LinhaMatricula As Integer
    Private _Pk_OfertaCurricular As Integer
#End Region

#Region "Construtores"
    ''' <summary>
    ''' The parameterless constructor sets no fields, so every Integer stays 0 and _Nome and
    ''' _Situacao stay Nothing until properties are set; code reading Nome or Situacao must allow
    ''' for Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Copies each argument into its field in declaration order; eight of the ten parameters are
    ''' Integer, so swapping two of them at a call site still compiles and silently stores values in
    ''' the wrong fields.
    ''' </summary>
    Public Sub New(ByVal Pk_Matricula As Integer, ByVal Fk_Aluno As Integer, ByVal Nome As String, ByVal Idade As Integer, ByVal NumeroOrdem As Integer, ByVal Processo As Integer, ByVal Fk_Situacao As Integer, ByVal Situacao As String, ByVal Pk_LinhaMatricula As Integer, ByVal Pk_OfertaCurricular As Integer)
        Me._Pk_Matricula = Pk_Matricula
        Me._Fk_Aluno = Fk_Aluno
        Me._Nome = Nome
        Me._Idade = Idade
        Me._NumeroOrdem = NumeroOrdem
        Me._Processo = Processo
        Me._Fk_Situacao = Fk_Situacao
        Me._Situacao = Situacao
        Me._Pk_LinhaMatricula = Pk_LinhaMatricula
        Me._Pk_OfertaCurricular = Pk_OfertaCurricular
    End Sub
#End Region

#Region "Propriedades"
    Public Property Pk_Matricula() As Integer
        Get
            Return Me._Pk_Matricula
        End Get
        Set(ByVal value As Integer)
            Me._Pk_Matricula = value
        End Set
    End Property
    Public Property Fk_Aluno() As Integer
        Get
            Return Me._Fk_Aluno
        End Get
        Set(ByVal value As Integer)
            Me._Fk_Aluno = value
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
    ''' <summary>
    ''' Idade is stored as given with no range check, so 0 or negative values are accepted.
    ''' </summary>
    Public Property Idade() As Integer
        Get
            Return Me._Idade
        End Get
        Set(ByVal value As Integer)
            Me._Idade = value
        End Set
    End Property
    Public Property NumeroOrdem() As Integer
        Get
            Return Me._NumeroOrdem
        End Get
        Set(ByVal value As Integer)
            Me._NumeroOrdem = value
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
    Public Property Fk_Situacao() As Integer
        Get
            Return Me._Fk_Situacao
        End Get
        Set(ByVal value As Integer)
            Me._Fk_Situacao = value
        End Set
    End Property
    Public Property Situacao() As String
        Get
            Return Me._Situacao
        End Get
        Set(ByVal value As String)
            Me._Situacao = value
        End Set
    End Property
    Public Property Pk_LinhaMatricula() As Integer
        Get
            Return Me._Pk_LinhaMatricula
        End Get
        Set(ByVal value As Integer)
            Me._Pk_LinhaMatricula = value
        End Set
    End Property
    Public Property Pk_OfertaCurricular() As Integer
        Get
            Return Me._Pk_OfertaCurricular
        End Get
        Set(ByVal value As Integer)
            Me._Pk_OfertaCurricular = value
        End Set
    End Property
#End Region

End Class
End Namespace
