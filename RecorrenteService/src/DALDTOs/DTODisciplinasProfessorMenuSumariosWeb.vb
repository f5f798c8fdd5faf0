Namespace DALDTOs
''' <summary>
''' Six fields, four integers and two strings. The string FKDisciplina_FKOfertaTurno sits beside the
''' integers PK_Disciplina and FK_OfertaTurno but is not built from them.
''' </summary>
Public Class DTODisciplinasProfessorMenuSumariosWeb

#Region "Atributos"
    Private _PK_Disciplina As Integer
    Private _Nome_Disciplina As String
    Private _FK_OfertaTurno As Integer
    Private _FKDisciplina_FKOfertaTurno As String
    Private _IDTurma As Integer
    Private _Ordem_Disciplina As Integer
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Stores the six arguments as given. The combined string is taken as an argument rather than
    ''' composed from the two integers, so a caller can pass a string that disagrees with them.
    ''' </summary>
    Public Sub New(ByVal PK_Disciplina As Integer, ByVal Nome_Disciplina As String, ByVal FK_OfertaTurno As Integer, ByVal FKDisciplina_FKOfertaTurno As String, ByVal IDTurma As Integer, ByVal Ordem_Disciplina As Integer)
        Me._PK_Disciplina = PK_Disciplina
        Me._Nome_Disciplina = Nome_Disciplina
        Me._FK_OfertaTurno = FK_OfertaTurno
        Me._FKDisciplina_FKOfertaTurno = FKDisciplina_FKOfertaTurno
        Me._IDTurma = IDTurma
        Me._Ordem_Disciplina = Ordem_Disciplina
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_Disciplina() As Integer
        Get
            Return Me._PK_Disciplina
        End Get
        Set(ByVal value As Integer)
            Me._PK_Disciplina = value
        End Set
    End Property
    Public Property Nome_Disciplina() As String
        Get
            Return Me._Nome_Disciplina
        End Get
        Set(ByVal value As String)
            Me._Nome_Disciplina = value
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
    ''' Changing PK_Disciplina or FK_OfertaTurno later does not refresh this value, and setting this
    ''' value does not update those two.
    ''' </summary>
    Public Property FKDisciplina_FKOfertaTurno() As String
        Get
            Return Me._FKDisciplina_FKOfertaTurno
        End Get
        Set(ByVal value As String)
            Me._FKDisciplina_FKOfertaTurno = value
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
    Public Property Ordem_Disciplina() As Integer
        Get
            Return Me._Ordem_Disciplina
        End Get
        Set(ByVal value As Integer)
            Me._Ordem_Disciplina = value
        End Set
    End Property
#End Region

End Class
End Namespace
