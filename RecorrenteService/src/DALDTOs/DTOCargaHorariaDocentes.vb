Namespace DALDTOs
''' <summary>
''' Describes one workload row with ten fields: four Integer references, four descriptive strings, a
''' primary key and an Integer hour count. There is no logic beyond pass-through properties.
''' </summary>
Public Class DTOCargaHorariaDocentes

#Region "Atributos"
    Private _PK_CargaHorariaProfessor As Integer
    Private _FK_Turma As Integer
    Private _FK_Disciplina As Integer
    Private _FK_OfertaTurno As Integer
    Private _FK_Professor As Integer
    ''' <summary>
    ''' Ano is a String, not a number, so comparisons on it are textual and any value, including
    ''' empty, is accepted.
    ''' </summary>
    Private _Ano As String
    Private _Turma As String
    Private _Curso As String
    Private _Disciplina As String
    ''' <summary>
    ''' Carga_Horaria is an Integer with no range check, so 0 or negative values are stored as
    ''' given; 0 is also its value when never set.
    ''' </summary>
    Private _Carga_Horaria As Integer
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Sets no fields, so the Integers stay 0 and the four strings stay Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Copies the ten arguments in order; the five leading Integer parameters are adjacent, so a
    ''' swapped key compiles and links the row to the wrong record.
    ''' </summary>
    Public Sub New(ByVal PK_CargaHorariaProfessor As Integer, ByVal FK_Turma As Integer, ByVal FK_Disciplina As Integer, ByVal FK_OfertaTurno As Integer, ByVal FK_Professor As Integer, ByVal Ano As String, ByVal Turma As String, ByVal Curso As String, ByVal Disciplina As String, ByVal Carga_Horaria As Integer)
        Me._PK_CargaHorariaProfessor = PK_CargaHorariaProfessor
        Me._FK_Turma = FK_Turma
        Me._FK_Disciplina = FK_Disciplina
        Me._FK_OfertaTurno = FK_OfertaTurno
        Me._FK_Professor = FK_Professor
        Me._Ano = Ano
        Me._Turma = Turma
        Me._Curso = Curso
        Me._Disciplina = Disciplina
        Me._Carga_Horaria = Carga_Horaria
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_CargaHorariaProfessor() As Integer
        Get
            Return Me._PK_CargaHorariaProfessor
        End Get
        Set(ByVal value As Integer)
            Me._PK_CargaHorariaProfessor = value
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
    Public Property FK_Disciplina() As Integer
        Get
            Return Me._FK_Disciplina
        End Get
        Set(ByVal value As Integer)
            Me._FK_Disciplina = value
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
    Public Property FK_Professor() As Integer
        Get
            Return Me._FK_Professor
        End Get
        Set(ByVal value As Integer)
            Me._FK_Professor = value
        End Set
    End Property
    Public Property Ano() As String
        Get
            Return Me._Ano
        End Get
        Set(ByVal value As String)
            Me._Ano = value
        End Set
    End Property
    Public Property Turma() As String
        Get
            Return Me._Turma
        End Get
        Set(ByVal value As String)
            Me._Turma = value
        End Set
    End Property
    Public Property Curso() As String
        Get
            Return Me._Curso
        End Get
        Set(ByVal value As String)
            Me._Curso = value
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
    Public Property Carga_Horaria() As Integer
        Get
            Return Me._Carga_Horaria
        End Get
        Set(ByVal value As Integer)
            Me._Carga_Horaria = value
        End Set
    End Property
#End Region

End Class
End Namespace
