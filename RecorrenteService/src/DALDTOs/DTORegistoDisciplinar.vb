Namespace DALDTOs
''' <summary>
''' One record that ties FK_Aluno, FK_Turma, FK_Matricula and FK_Escola to a motive and a pena. Each
''' of the motive and the pena carries both an integer key and a description string, and this class
''' does not check that they agree.
''' </summary>
Public Class DTORegistoDisciplinar

#Region "Atributos"
    Private _PK_RegistoDisciplinar As Integer
    Private _FK_Escola As Integer
    Private _FK_Aluno As Integer
    Private _FK_Turma As Integer
    Private _FK_Matricula As Integer
    ''' <summary>
    ''' DataOcorrencia is a Date, but DataPena is a String. Comparing or sorting the two needs
    ''' DataPena parsed first, and its text format is whatever the caller assigned.
    ''' </summary>
    Private _DataOcorrencia As Date
    Private _FK_MotivoDisciplinar As Integer
    Private _DescricaoMotivo As String
    ''' <summary>
    ''' NumProcessoDisciplinar is text, not a number, so it keeps leading zeros or separators
    ''' exactly as given.
    ''' </summary>
    Private _NumProcessoDisciplinar As String
    ''' <summary>
    ''' FK_PenaDisciplinar is a plain Integer and cannot hold Nothing, so a record without a pena
    ''' shows 0 here, while DescricaoPena and DataPena can be Nothing.
    ''' </summary>
    Private _FK_PenaDisciplinar As Integer
    Private _DescricaoPena As String
    Private _DataPena As String
    Private _Observacoes As String
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves all seven integer keys at 0, DataOcorrencia at Date.MinValue and the five strings at
    ''' Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Takes thirteen positional arguments. FK_Escola, FK_Aluno, FK_Turma and FK_Matricula are
    ''' adjacent integers, so misordering them compiles. DataPena must be passed as text.
    ''' </summary>
    Public Sub New(ByVal PK_RegistoDisciplinar As Integer, ByVal FK_Escola As Integer, ByVal FK_Aluno As Integer, ByVal FK_Turma As Integer, ByVal FK_Matricula As Integer, ByVal DataOcorrencia As Date, ByVal FK_MotivoDisciplinar As Integer, ByVal DescricaoMotivo As String, ByVal NumProcessoDisciplinar As String, ByVal FK_PenaDisciplinar As Integer, ByVal DescricaoPena As String, ByVal DataPena As String, ByVal Observacoes As String)
        Me._PK_RegistoDisciplinar = PK_RegistoDisciplinar
        Me._FK_Escola = FK_Escola
        Me._FK_Aluno = FK_Aluno
        Me._FK_Turma = FK_Turma
        Me._FK_Matricula = FK_Matricula
        Me._DataOcorrencia = DataOcorrencia
        Me._FK_MotivoDisciplinar = FK_MotivoDisciplinar
        Me._DescricaoMotivo = DescricaoMotivo
        Me._NumProcessoDisciplinar = NumProcessoDisciplinar
        Me._FK_PenaDisciplinar = FK_PenaDisciplinar
        Me._DescricaoPena = DescricaoPena
        Me._DataPena = DataPena
        Me._Observacoes = Observacoes
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_RegistoDisciplinar() As Integer
        Get
            Return Me._PK_RegistoDisciplinar
        End Get
        Set(ByVal value As Integer)
            Me._PK_RegistoDisciplinar = value
        End Set
    End Property
    Public Property FK_Escola() As Integer
        Get
            Return Me._FK_Escola
        End Get
        Set(ByVal value As Integer)
            Me._FK_Escola = value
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
    Public Property DataOcorrencia() As Date
        Get
            Return Me._DataOcorrencia
        End Get
        Set(ByVal value As Date)
            Me._DataOcorrencia = value
        End Set
    End Property
    Public Property FK_MotivoDisciplinar() As Integer
        Get
            Return Me._FK_MotivoDisciplinar
        End Get
        Set(ByVal value As Integer)
            Me._FK_MotivoDisciplinar = value
        End Set
    End Property
    Public Property DescricaoMotivo() As String
        Get
            Return Me._DescricaoMotivo
        End Get
        Set(ByVal value As String)
            Me._DescricaoMotivo = value
        End Set
    End Property
    Public Property NumProcessoDisciplinar() As String
        Get
            Return Me._NumProcessoDisciplinar
        End Get
        Set(ByVal value As String)
            Me._NumProcessoDisciplinar = value
        End Set
    End Property
    Public Property FK_PenaDisciplinar() As Integer
        Get
            Return Me._FK_PenaDisciplinar
        End Get
        Set(ByVal value As Integer)
            Me._FK_PenaDisciplinar = value
        End Set
    End Property
    Public Property DescricaoPena() As String
        Get
            Return Me._DescricaoPena
        End Get
        Set(ByVal value As String)
            Me._DescricaoPena = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the raw string with no date formatting or validation.
    ''' </summary>
    Public Property DataPena() As String
        Get
            Return Me._DataPena
        End Get
        Set(ByVal value As String)
            Me._DataPena = value
        End Set
    End Property
    Public Property Observacoes() As String
        Get
            Return Me._Observacoes
        End Get
        Set(ByVal value As String)
            Me._Observacoes = value
        End Set
    End Property
#End Region

End Class
End Namespace
