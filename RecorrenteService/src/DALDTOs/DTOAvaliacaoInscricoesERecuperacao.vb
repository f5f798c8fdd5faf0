Namespace DALDTOs
''' <summary>
''' Holds one assessment row with ten fields. It mixes text grades, a Date and four independent
''' Boolean flags, and adds no rules linking them.
''' </summary>
Public Class DTOAvaliacaoInscricoesERecuperacao

#Region "Atributos"
    Private _Processo As Integer
    Private _Aluno As String
    ''' <summary>
    ''' A Date field defaults to Date.MinValue, not Nothing, so an unset assessment date shows up as
    ''' the earliest representable date rather than as a missing value.
    ''' </summary>
    Private _DataAvaliacao As Date
    ''' <summary>
    ''' The four Boolean flags default to False and are not cross-checked, so combinations such as
    ''' Faltou True with a non-empty Nota are stored without complaint.
    ''' </summary>
    Private _Faltou As Boolean
    ''' <summary>
    ''' All three grade values are strings, so they may hold Nothing, an empty string or non-numeric
    ''' text, and any arithmetic on them needs explicit parsing by the caller.
    ''' </summary>
    Private _Nota As String
    Private _NotaEscrita As String
    Private _NotaOral As String
    Private _Admitido As Boolean
    Private _SujeitoExameOral As Boolean
    Private _FaltouOral As Boolean
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves every field at its default: 0, Nothing, Date.MinValue or False.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Copies the ten arguments in order; the three String grade parameters are adjacent, so
    ''' passing written and oral grades in the wrong order compiles without error.
    ''' </summary>
    Public Sub New(ByVal Processo As Integer, ByVal Aluno As String, ByVal DataAvaliacao As Date, ByVal Faltou As Boolean, ByVal Nota As String, ByVal NotaEscrita As String, ByVal NotaOral As String, ByVal Admitido As Boolean, ByVal SujeitoExameOral As Boolean, ByVal FaltouOral As Boolean)
        Me._Processo = Processo
        Me._Aluno = Aluno
        Me._DataAvaliacao = DataAvaliacao
        Me._Faltou = Faltou
        Me._Nota = Nota
        Me._NotaEscrita = NotaEscrita
        Me._NotaOral = NotaOral
        Me._Admitido = Admitido
        Me._SujeitoExameOral = SujeitoExameOral
        Me._FaltouOral = FaltouOral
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
    Public Property Aluno() As String
        Get
            Return Me._Aluno
        End Get
        Set(ByVal value As String)
            Me._Aluno = value
        End Set
    End Property
    Public Property DataAvaliacao() As Date
        Get
            Return Me._DataAvaliacao
        End Get
        Set(ByVal value As Date)
            Me._DataAvaliacao = value
        End Set
    End Property
    Public Property Faltou() As Boolean
        Get
            Return Me._Faltou
        End Get
        Set(ByVal value As Boolean)
            Me._Faltou = value
        End Set
    End Property
    Public Property Nota() As String
        Get
            Return Me._Nota
        End Get
        Set(ByVal value As String)
            Me._Nota = value
        End Set
    End Property
    Public Property NotaEscrita() As String
        Get
            Return Me._NotaEscrita
        End Get
        Set(ByVal value As String)
            Me._NotaEscrita = value
        End Set
    End Property
    Public Property NotaOral() As String
        Get
            Return Me._NotaOral
        End Get
        Set(ByVal value As String)
            Me._NotaOral = value
        End Set
    End Property
    Public Property Admitido() As Boolean
        Get
            Return Me._Admitido
        End Get
        Set(ByVal value As Boolean)
            Me._Admitido = value
        End Set
    End Property
    Public Property SujeitoExameOral() As Boolean
        Get
            Return Me._SujeitoExameOral
        End Get
        Set(ByVal value As Boolean)
            Me._SujeitoExameOral = value
        End Set
    End Property
    Public Property FaltouOral() As Boolean
        Get
            Return Me._FaltouOral
        End Get
        Set(ByVal value As Boolean)
            Me._FaltouOral = value
        End Set
    End Property
#End Region

End Class
End Namespace
