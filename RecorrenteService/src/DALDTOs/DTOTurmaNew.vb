Namespace DALDTOs
''' <summary>
''' Holds one row together with its list of DTODisciplinasDaTurma, the TGlobal and ExportarMISI
''' flags and AnoLetivo. Only ListaDisciplina needs care, because the list is shared by reference;
''' the other properties are pass-through.
''' </summary>
Public Class DTOTurmaNew

#Region "Atributos"
    Private _PK_Turma As Integer
    Private _FK_Ano As Integer
    Private _Designacao As String
    ''' <summary>
    ''' FK_DT, FK_DTAtendimento and FK_DC are plain integers that hold 0 when unset, and so does
    ''' FK_TempoAtendimento.
    ''' </summary>
    Private _FK_DT As Integer
    Private _FK_DTAtendimento As Integer
    Private _FK_DC As Integer
    Private _FK_Curso As Integer
    ''' <summary>
    ''' The list is created inline, so an object from the empty constructor starts with an empty
    ''' list rather than Nothing, and callers can Add to it right away.
    ''' </summary>
    Private _ListaDisciplina As New List(Of DTODisciplinasDaTurma)
    Private _NomeCurso As String
    Private _CodigoInterno As String
    Private _FK_TempoAtendimento As Integer
    Private _TGlobal As Boolean
    ''' <summary>
    ''' TGlobal and ExportarMISI both start as False.
    ''' </summary>
    Private _ExportarMISI As Boolean
    Private _AnoLetivo As Integer
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
    ''' <summary>
    ''' The list argument is stored by reference, not copied. The caller and this object then share
    ''' one List, so an Add or Remove on either side is seen by both. Passing Nothing replaces the
    ''' inline empty list with Nothing.
    ''' </summary>
    Public Sub New(ByVal PK_Turma As Integer, ByVal FK_Ano As Integer, ByVal Designacao As String, ByVal FK_DT As Integer, ByVal FK_DTAtendimento As Integer, ByVal FK_DC As Integer, ByVal FK_Curso As Integer, ByVal ListaDisciplina As List(Of DTODisciplinasDaTurma), ByVal NomeCurso As String, ByVal CodigoInterno As String, ByVal FK_TempoAtendimento As Integer, ByVal TGlobal As Boolean, ByVal ExportarMISI As Boolean, ByVal AnoLetivo As Integer)
        Me._PK_Turma = PK_Turma
        Me._FK_Ano = FK_Ano
        Me._Designacao = Designacao
        Me._FK_DT = FK_DT
        Me._FK_DTAtendimento = FK_DTAtendimento
        Me._FK_DC = FK_DC
        Me._FK_Curso = FK_Curso
        Me._ListaDisciplina = ListaDisciplina
        Me._NomeCurso = NomeCurso
        Me._CodigoInterno = CodigoInterno
        Me._FK_TempoAtendimento = FK_TempoAtendimento
        Me._TGlobal = TGlobal
        Me._ExportarMISI = ExportarMISI
        Me._AnoLetivo = AnoLetivo
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_Turma() As Integer
        Get
            Return Me._PK_Turma
        End Get
        Set(ByVal value As Integer)
            Me._PK_Turma = value
        End Set
    End Property
    Public Property FK_Ano() As Integer
        Get
            Return Me._FK_Ano
        End Get
        Set(ByVal value As Integer)
            Me._FK_Ano = value
        End Set
    End Property
    Public Property Designacao() As String
        Get
            Return Me._Designacao
        End Get
        Set(ByVal value As String)
            Me._Designacao = value
        End Set
    End Property
    Public Property FK_DT() As Integer
        Get
            Return Me._FK_DT
        End Get
        Set(ByVal value As Integer)
            Me._FK_DT = value
        End Set
    End Property
    Public Property FK_DTAtendimento() As Integer
        Get
            Return Me._FK_DTAtendimento
        End Get
        Set(ByVal value As Integer)
            Me._FK_DTAtendimento = value
        End Set
    End Property
    Public Property FK_DC() As Integer
        Get
            Return Me._FK_DC
        End Get
        Set(ByVal value As Integer)
            Me._FK_DC = value
        End Set
    End Property
    Public Property FK_Curso() As Integer
        Get
            Return Me._FK_Curso
        End Get
        Set(ByVal value As Integer)
            Me._FK_Curso = value
        End Set
    End Property
    ''' <summary>
    ''' The getter returns the live list, not a copy. The setter swaps the reference, so code still
    ''' holding the old list does not see changes made to the new one.
    ''' </summary>
    Public Property ListaDisciplina() As List(Of DTODisciplinasDaTurma)
        Get
            Return Me._ListaDisciplina
        End Get
        Set(ByVal value As List(Of DTODisciplinasDaTurma))
            Me._ListaDisciplina = value
        End Set
    End Property
    Public Property NomeCurso() As String
        Get
            Return Me._NomeCurso
        End Get
        Set(ByVal value As String)
            Me._NomeCurso = value
        End Set
    End Property
    Public Property CodigoInterno() As String
        Get
            Return Me._CodigoInterno
        End Get
        Set(ByVal value As String)
            Me._CodigoInterno = value
        End Set
    End Property
    Public Property FK_TempoAtendimento() As Integer
        Get
            Return Me._FK_TempoAtendimento
        End Get
        Set(ByVal value As Integer)
            Me._FK_TempoAtendimento = value
        End Set
    End Property
    Public Property TGlobal() As Boolean
        Get
            Return Me._TGlobal
        End Get
        Set(ByVal value As Boolean)
            Me._TGlobal = value
        End Set
    End Property
    Public Property ExportarMISI() As Boolean
        Get
            Return Me._ExportarMISI
        End Get
        Set(ByVal value As Boolean)
            Me._ExportarMISI = value
        End Set
    End Property
    Public Property AnoLetivo() As Integer
        Get
            Return Me._AnoLetivo
        End Get
        Set(ByVal value As Integer)
            Me._AnoLetivo = value
        End Set
    End Property
#End Region

End Class
End Namespace
