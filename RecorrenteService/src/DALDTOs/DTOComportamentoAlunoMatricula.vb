Namespace DALDTOs
''' <summary>
''' Holds one behaviour record with ten fields. The time of day is kept separately as text in _Hora,
''' while the date is kept in _Data.
''' </summary>
Public Class DTOComportamentoAlunoMatricula

#Region "Atributos"
    Private _PK_MatriculaComportamentoAluno As Integer
    Private _FK_Matricula As Integer
    Private _Comportamento As String
    ''' <summary>
    ''' Grau is an Integer with no range check, so any value is accepted and an unset one reads as
    ''' 0.
    ''' </summary>
    Private _Grau As Integer
    ''' <summary>
    ''' The date and the time are stored in two fields, and nothing combines them, so ordering
    ''' records by moment needs both fields together; _Data defaults to Date.MinValue when unset.
    ''' </summary>
    Private _Data As Date
    Private _Hora As String
    Private _FK_Professor As Integer
    ''' <summary>
    ''' The professor and subject names sit beside their Integer keys but are stored independently,
    ''' so they can disagree with those keys.
    ''' </summary>
    Private _NomeReduzido As String
    Private _FK_Disciplina As Integer
    Private _Nome_Disciplina As String
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves Integers at 0, strings at Nothing and _Data at Date.MinValue.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Assigns the ten arguments in declaration order with no validation; callers must match
    ''' positions exactly because several adjacent parameters share a type.
    ''' </summary>
    Public Sub New(ByVal PK_MatriculaComportamentoAluno As Integer, ByVal FK_Matricula As Integer, ByVal Comportamento As String, ByVal Grau As Integer, ByVal Data As Date, ByVal Hora As String, ByVal FK_Professor As Integer, ByVal NomeReduzido As String, ByVal FK_Disciplina As Integer, ByVal Nome_Disciplina As String)
        Me._PK_MatriculaComportamentoAluno = PK_MatriculaComportamentoAluno
        Me._FK_Matricula = FK_Matricula
        Me._Comportamento = Comportamento
        Me._Grau = Grau
        Me._Data = Data
        Me._Hora = Hora
        Me._FK_Professor = FK_Professor
        Me._NomeReduzido = NomeReduzido
        Me._FK_Disciplina = FK_Disciplina
        Me._Nome_Disciplina = Nome_Disciplina
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_MatriculaComportamentoAluno() As Integer
        Get
            Return Me._PK_MatriculaComportamentoAluno
        End Get
        Set(ByVal value As Integer)
            Me._PK_MatriculaComportamentoAluno = value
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
    Public Property Comportamento() As String
        Get
            Return Me._Comportamento
        End Get
        Set(ByVal value As String)
            Me._Comportamento = value
        End Set
    End Property
    Public Property Grau() As Integer
        Get
            Return Me._Grau
        End Get
        Set(ByVal value As Integer)
            Me._Grau = value
        End Set
    End Property
    Public Property Data() As Date
        Get
            Return Me._Data
        End Get
        Set(ByVal value As Date)
            Me._Data = value
        End Set
    End Property
    Public Property Hora() As String
        Get
            Return Me._Hora
        End Get
        Set(ByVal value As String)
            Me._Hora = value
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
    Public Property NomeReduzido() As String
        Get
            Return Me._NomeReduzido
        End Get
        Set(ByVal value As String)
            Me._NomeReduzido = value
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
    Public Property Nome_Disciplina() As String
        Get
            Return Me._Nome_Disciplina
        End Get
        Set(ByVal value As String)
            Me._Nome_Disciplina = value
        End Set
    End Property
#End Region

End Class
End Namespace
