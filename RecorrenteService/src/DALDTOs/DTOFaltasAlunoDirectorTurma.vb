Namespace DALDTOs
''' <summary>
''' Has only a parameterless constructor, so all twelve values must be set through the properties or
''' an object initializer. Any value left unset reads as 0 or Nothing.
''' </summary>
Public Class DTOFaltasAlunoDirectorTurma

#Region "Atributos"
    Private _IDDisciplina As Integer
    Private _IDLinhaMatricula As Integer
    Private _Disciplina As String
    ''' <summary>
    ''' FaltaI through FaltaMi are eight independent Integer counters. None is derived from another,
    ''' and none is checked against the others.
    ''' </summary>
    Private _FaltaI As Integer
    Private _FaltaJ As Integer
    Private _FaltaM As Integer
    Private _FaltaD As Integer
    Private _Faltas_RecuperaI As Integer
    Private _Faltas_RecuperaJ As Integer
    Private _FaltaMx As Integer
    Private _FaltaMi As Integer
    ''' <summary>
    ''' The only String besides Disciplina. It starts as Nothing, and this class attaches no meaning
    ''' to its content.
    ''' </summary>
    Private _SitDisciplina As String
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Sets nothing, so the two keys and all counters read 0 until assigned.
    ''' </summary>
    Public Sub New()
    End Sub
#End Region

#Region "Propriedades"
    Public Property IDDisciplina() As Integer
        Get
            Return Me._IDDisciplina
        End Get
        Set(ByVal value As Integer)
            Me._IDDisciplina = value
        End Set
    End Property
    Public Property IDLinhaMatricula() As Integer
        Get
            Return Me._IDLinhaMatricula
        End Get
        Set(ByVal value As Integer)
            Me._IDLinhaMatricula = value
        End Set
    End Property
    Public Property Disciplina() As String
        Get
            Return Me._Disciplina
        End Get
        Set(ByVal value As String)
            Me._Disciplina = value
        End Set
    End Property
    Public Property FaltaI() As Integer
        Get
            Return Me._FaltaI
        End Get
        Set(ByVal value As Integer)
            Me._FaltaI = value
        End Set
    End Property
    Public Property FaltaJ() As Integer
        Get
            Return Me._FaltaJ
        End Get
        Set(ByVal value As Integer)
            Me._FaltaJ = value
        End Set
    End Property
    Public Property FaltaM() As Integer
        Get
            Return Me._FaltaM
        End Get
        Set(ByVal value As Integer)
            Me._FaltaM = value
        End Set
    End Property
    Public Property FaltaD() As Integer
        Get
            Return Me._FaltaD
        End Get
        Set(ByVal value As Integer)
            Me._FaltaD = value
        End Set
    End Property
    ''' <summary>
    ''' The two Faltas_Recupera values are stored separately from FaltaI and FaltaJ. Setting one
    ''' does not adjust the other.
    ''' </summary>
    Public Property Faltas_RecuperaI() As Integer
        Get
            Return Me._Faltas_RecuperaI
        End Get
        Set(ByVal value As Integer)
            Me._Faltas_RecuperaI = value
        End Set
    End Property
    Public Property Faltas_RecuperaJ() As Integer
        Get
            Return Me._Faltas_RecuperaJ
        End Get
        Set(ByVal value As Integer)
            Me._Faltas_RecuperaJ = value
        End Set
    End Property
    Public Property FaltaMx() As Integer
        Get
            Return Me._FaltaMx
        End Get
        Set(ByVal value As Integer)
            Me._FaltaMx = value
        End Set
    End Property
    Public Property FaltaMi() As Integer
        Get
            Return Me._FaltaMi
        End Get
        Set(ByVal value As Integer)
            Me._FaltaMi = value
        End Set
    End Property
    Public Property SitDisciplina() As String
        Get
            Return Me._SitDisciplina
        End Get
        Set(ByVal value As String)
            Me._SitDisciplina = value
        End Set
    End Property
#End Region

End Class
End Namespace
