Namespace DALDTOs
''' <summary>
''' One agenda entry of a teacher: the subject by name and key, teacher and class keys, a
''' description, the day, start and end times and a creation stamp. Every property maps straight to
''' its field.
''' </summary>
Public Class DTOAgendaProfessor

#Region "Atributos"
    Private _Pk_ProfessorAgenda As Integer
    Private _Disciplina As String
    ''' <summary>
    ''' The subject appears both as text and as IDDisciplina; nothing here checks that the two
    ''' agree.
    ''' </summary>
    Private _IDDisciplina As Integer
    Private _IDProfessor As Integer
    Private _Descricao As String
    Private _IDTurma As Integer
    ''' <summary>
    ''' Dia is a Date while the hours are text, so a caller who needs the full start moment must
    ''' combine Dia with a parsed HoraInicio.
    ''' </summary>
    Private _Dia As Date
    ''' <summary>
    ''' Start and end times are stored as given, with no check that HoraTermo falls after
    ''' HoraInicio.
    ''' </summary>
    Private _HoraInicio As String
    Private _HoraTermo As String
    Private _CreatedOn As Date
#End Region

#Region "Construtores"
    ''' <summary>
    ''' With this constructor the integers are 0, the strings Nothing and both dates hold Date's
    ''' default value until they are set.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Takes ten arguments in field order. IDDisciplina, IDProfessor and IDTurma are all Integer,
    ''' so passing them in the wrong order still compiles.
    ''' </summary>
    Public Sub New(ByVal Pk_ProfessorAgenda As Integer, ByVal Disciplina As String, ByVal IDDisciplina As Integer, ByVal IDProfessor As Integer, ByVal Descricao As String, ByVal IDTurma As Integer, ByVal Dia As Date, ByVal HoraInicio As String, ByVal HoraTermo As String, ByVal CreatedOn As Date)
        Me._Pk_ProfessorAgenda = Pk_ProfessorAgenda
        Me._Disciplina = Disciplina
        Me._IDDisciplina = IDDisciplina
        Me._IDProfessor = IDProfessor
        Me._Descricao = Descricao
        Me._IDTurma = IDTurma
        Me._Dia = Dia
        Me._HoraInicio = HoraInicio
        Me._HoraTermo = HoraTermo
        Me._CreatedOn = CreatedOn
    End Sub
#End Region

#Region "Propriedades"
    Public Property Pk_ProfessorAgenda() As Integer
        Get
            Return Me._Pk_ProfessorAgenda
        End Get
        Set(ByVal value As Integer)
            Me._Pk_ProfessorAgenda = value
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
    Public Property IDDisciplina() As Integer
        Get
            Return Me._IDDisciplina
        End Get
        Set(ByVal value As Integer)
            Me._IDDisciplina = value
        End Set
    End Property
    Public Property IDProfessor() As Integer
        Get
            Return Me._IDProfessor
        End Get
        Set(ByVal value As Integer)
            Me._IDProfessor = value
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
    Public Property IDTurma() As Integer
        Get
            Return Me._IDTurma
        End Get
        Set(ByVal value As Integer)
            Me._IDTurma = value
        End Set
    End Property
    ''' <summary>
    ''' Setting Dia keeps any time part the value carries; nothing trims it to midnight.
    ''' </summary>
    Public Property Dia() As Date
        Get
            Return Me._Dia
        End Get
        Set(ByVal value As Date)
            Me._Dia = value
        End Set
    End Property
    Public Property HoraInicio() As String
        Get
            Return Me._HoraInicio
        End Get
        Set(ByVal value As String)
            Me._HoraInicio = value
        End Set
    End Property
    Public Property HoraTermo() As String
        Get
            Return Me._HoraTermo
        End Get
        Set(ByVal value As String)
            Me._HoraTermo = value
        End Set
    End Property
    Public Property CreatedOn() As Date
        Get
            Return Me._CreatedOn
        End Get
        Set(ByVal value As Date)
            Me._CreatedOn = value
        End Set
    End Property
#End Region

End Class
End Namespace
