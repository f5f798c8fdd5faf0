Namespace DALDTOs
''' <summary>
''' Carries one link between FK_Professor and FK_OfertaTurno with a Turno, a DataInicio to DataFim
''' span and an active flag. The properties only store and return their fields.
''' </summary>
Public Class DTOProfessorNaDisciplinaNew

#Region "Atributos"
    Private _FK_OfertaTurno As Integer
    Private _FK_Professor As Integer
    Private _NomeProfessor As String
    Private _Turno As Integer
    Private _PK_ProfessorTurno As Integer
    ''' <summary>
    ''' DataInicio and DataFim are value-type Date fields, so they cannot hold Nothing. After the
    ''' empty constructor both equal Date.MinValue, which callers must treat as unset.
    ''' </summary>
    Private _DataInicio As Date
    Private _DataFim As Date
    ''' <summary>
    ''' ProfActivo is stored on its own and is not derived from DataInicio or DataFim, so an object
    ''' can be flagged active with any pair of dates.
    ''' </summary>
    Private _ProfActivo As Boolean
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves the four integers at 0, NomeProfessor at Nothing, both dates at Date.MinValue and
    ''' ProfActivo at False.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' FK_OfertaTurno, FK_Professor, Turno and PK_ProfessorTurno are all Integer. A call with them
    ''' out of order still compiles, so check the call against this parameter order.
    ''' </summary>
    Public Sub New(ByVal FK_OfertaTurno As Integer, ByVal FK_Professor As Integer, ByVal NomeProfessor As String, ByVal Turno As Integer, ByVal PK_ProfessorTurno As Integer, ByVal DataInicio As Date, ByVal DataFim As Date, ByVal ProfActivo As Boolean)
        Me._FK_OfertaTurno = FK_OfertaTurno
        Me._FK_Professor = FK_Professor
        Me._NomeProfessor = NomeProfessor
        Me._Turno = Turno
        Me._PK_ProfessorTurno = PK_ProfessorTurno
        Me._DataInicio = DataInicio
        Me._DataFim = DataFim
        Me._ProfActivo = ProfActivo
    End Sub
#End Region

#Region "Propriedades"
    Public Property FK_OfertaTurno() As Integer
        Get
            Return Me._FK_OfertaTurno
        End Get
        Set(ByVal value As Integer)
            Me._FK_OfertaTurno = value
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
    Public Property Turno() As Integer
        Get
            Return Me._Turno
        End Get
        Set(ByVal value As Integer)
            Me._Turno = value
        End Set
    End Property
    Public Property PK_ProfessorTurno() As Integer
        Get
            Return Me._PK_ProfessorTurno
        End Get
        Set(ByVal value As Integer)
            Me._PK_ProfessorTurno = value
        End Set
    End Property
    Public Property DataInicio() As Date
        Get
            Return Me._DataInicio
        End Get
        Set(ByVal value As Date)
            Me._DataInicio = value
        End Set
    End Property
    Public Property DataFim() As Date
        Get
            Return Me._DataFim
        End Get
        Set(ByVal value As Date)
            Me._DataFim = value
        End Set
    End Property
    Public Property ProfActivo() As Boolean
        Get
            Return Me._ProfActivo
        End Get
        Set(ByVal value As Boolean)
            Me._ProfActivo = value
        End Set
    End Property
#End Region

End Class
End Namespace
