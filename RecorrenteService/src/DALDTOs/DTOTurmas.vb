Namespace DALDTOs
''' <summary>
''' Flat row that holds display text (Ano_Turma, Nome_Turma, Curso) alongside integer keys (FK_Ano,
''' FK_Curso). Each is stored independently, and the class does not check that the text matches the
''' key.
''' </summary>
Public Class DTOTurmas

#Region "Atributos"
    Private _PK_Turma As Integer
    ''' <summary>
    ''' Ano_Turma is text, while FK_Ano is the integer key; both must be set for the row to be
    ''' complete.
    ''' </summary>
    Private _Ano_Turma As String
    Private _Nome_Turma As String
    Private _Curso As String
    Private _FK_Ano As Integer
    Private _FK_Curso As Integer
    Private _FK_DT As Integer
    Private _FK_DC As Integer
    Private _Ano_Lectivo As Integer
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves the six integers at 0 and the three strings at Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' After PK_Turma come three strings and then the five integers FK_Ano, FK_Curso, FK_DT, FK_DC
    ''' and Ano_Lectivo. Misordering within either group still compiles.
    ''' </summary>
    Public Sub New(ByVal PK_Turma As Integer, ByVal Ano_Turma As String, ByVal Nome_Turma As String, ByVal Curso As String, ByVal FK_Ano As Integer, ByVal FK_Curso As Integer, ByVal FK_DT As Integer, ByVal FK_DC As Integer, ByVal Ano_Lectivo As Integer)
        Me._PK_Turma = PK_Turma
        Me._Ano_Turma = Ano_Turma
        Me._Nome_Turma = Nome_Turma
        Me._Curso = Curso
        Me._FK_Ano = FK_Ano
        Me._FK_Curso = FK_Curso
        Me._FK_DT = FK_DT
        Me._FK_DC = FK_DC
        Me._Ano_Lectivo = Ano_Lectivo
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
    Public Property Ano_Turma() As String
        Get
            Return Me._Ano_Turma
        End Get
        Set(ByVal value As String)
            Me._Ano_Turma = value
        End Set
    End Property
    Public Property Nome_Turma() As String
        Get
            Return Me._Nome_Turma
        End Get
        Set(ByVal value As String)
            Me._Nome_Turma = value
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
    Public Property FK_Ano() As Integer
        Get
            Return Me._FK_Ano
        End Get
        Set(ByVal value As Integer)
            Me._FK_Ano = value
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
    Public Property FK_DT() As Integer
        Get
            Return Me._FK_DT
        End Get
        Set(ByVal value As Integer)
            Me._FK_DT = value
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
    Public Property Ano_Lectivo() As Integer
        Get
            Return Me._Ano_Lectivo
        End Get
        Set(ByVal value As Integer)
            Me._Ano_Lectivo = value
        End Set
    End Property
#End Region

End Class
End Namespace
