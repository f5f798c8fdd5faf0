Namespace DALDTOs
''' <summary>
''' One row that links FK_Professor to FK_OfertaTurno with a Numero, an Inicio to Fim span, an
''' Activo flag and an optional FK_ProfessorSubstitui.
''' </summary>
Public Class DTOProfessoresDaDisciplina

#Region "Atributos"
    Private _PK_ProfessorTurno As Integer
    Private _FK_OfertaTurno As Integer
    Private _Numero As Integer
    Private _FK_Professor As Integer
    Private _NomeProfessor As String
    ''' <summary>
    ''' Inicio and Fim are non-nullable Date fields and equal Date.MinValue when they are not set.
    ''' </summary>
    Private _Inicio As Date
    Private _Fim As Date
    Private _Activo As Boolean
    ''' <summary>
    ''' Integer? (Nullable(Of Integer)) lets "no value" be Nothing instead of 0. Reading .Value when
    ''' HasValue is False throws InvalidOperationException, so callers should check HasValue or use
    ''' GetValueOrDefault.
    ''' </summary>
    Private _FK_ProfessorSubstitui As Integer?
#End Region

#Region "Construtores"
    ''' <summary>
    ''' FK_ProfessorSubstitui starts with no value, the integers start at 0, NomeProfessor at
    ''' Nothing and Activo at False.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Passing Nothing for FK_ProfessorSubstitui leaves it empty. Passing 0 stores a real 0 with
    ''' HasValue True, which is a different state.
    ''' </summary>
    Public Sub New(ByVal PK_ProfessorTurno As Integer, ByVal FK_OfertaTurno As Integer, ByVal Numero As Integer, ByVal FK_Professor As Integer, ByVal NomeProfessor As String, ByVal Inicio As Date, ByVal Fim As Date, ByVal Activo As Boolean, ByVal FK_ProfessorSubstitui As Integer?)
        Me._PK_ProfessorTurno = PK_ProfessorTurno
        Me._FK_OfertaTurno = FK_OfertaTurno
        Me._Numero = Numero
        Me._FK_Professor = FK_Professor
        Me._NomeProfessor = NomeProfessor
        Me._Inicio = Inicio
        Me._Fim = Fim
        Me._Activo = Activo
        Me._FK_ProfessorSubstitui = FK_ProfessorSubstitui
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_ProfessorTurno() As Integer
        Get
            Return Me._PK_ProfessorTurno
        End Get
        Set(ByVal value As Integer)
            Me._PK_ProfessorTurno = value
        End Set
    End Property
    Public Property FK_OfertaTurno() As Integer
        Get
            Return Me._FK_OfertaTurno
        End Get
        Set(ByVal value As Integer)
            Me._FK_OfertaTurno = value
        End Set
    End Property
    ''' <summary>
    ''' Numero is stored as given; nothing here assigns, orders or checks numbers across rows.
    ''' </summary>
    Public Property Numero() As Integer
        Get
            Return Me._Numero
        End Get
        Set(ByVal value As Integer)
            Me._Numero = value
        End Set
    End Property
    Public Property FK_Professor() As Integer
        Get
            Return Me._FK_Professor
        End Get
        Set(ByVal value As Integer)
            Me._FK_Professor = value
        End Set
    End Property
    Public Property NomeProfessor() As String
        Get
            Return Me._NomeProfessor
        End Get
        Set(ByVal value As String)
            Me._NomeProfessor = value
        End Set
    End Property
    Public Property Inicio() As Date
        Get
            Return Me._Inicio
        End Get
        Set(ByVal value As Date)
            Me._Inicio = value
        End Set
    End Property
    Public Property Fim() As Date
        Get
            Return Me._Fim
        End Get
        Set(ByVal value As Date)
            Me._Fim = value
        End Set
    End Property
    Public Property Activo() As Boolean
        Get
            Return Me._Activo
        End Get
        Set(ByVal value As Boolean)
            Me._Activo = value
        End Set
    End Property
    Public Property FK_ProfessorSubstitui() As Integer?
        Get
            Return Me._FK_ProfessorSubstitui
        End Get
        Set(ByVal value As Integer?)
            Me._FK_ProfessorSubstitui = value
        End Set
    End Property
#End Region

End Class
End Namespace
