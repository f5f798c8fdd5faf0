Namespace DALDTOs
''' <summary>
''' Ten pass-through properties. Seleccionada is a changeable Boolean flag that can be toggled
''' without touching any key or name.
''' </summary>
Public Class DTOHorarioDisciplina

#Region "Atributos"
    ''' <summary>
    ''' Defaults to False when the parameterless constructor is used.
    ''' </summary>
    Private _Seleccionada As Boolean
    Private _FK_Turma As Integer
    Private _FK_Disciplina As Integer
    Private _NomeExtenso As String
    Private _NomeAbreviado As String
    Private _FK_Sala As Integer
    Private _FK_MatrizCurricular As Integer
    ''' <summary>
    ''' NumeroTurno is a plain Integer stored next to Pk_OfertaTurno. Nothing here derives one from
    ''' the other.
    ''' </summary>
    Private _NumeroTurno As Integer
    Private _Pk_OfertaTurno As Integer
    Private _FK_OfertaCurricular As Integer
#End Region

#Region "Construtores"
    ''' <summary>
    ''' The Integers stay at 0, Seleccionada at False, and NomeExtenso and NomeAbreviado at Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' The parameter order differs from the field order. NomeAbreviado comes fourth and NomeExtenso
    ''' fifth here, while the fields list NomeExtenso first. The body assigns each value by name, so
    ''' positional callers must pass the short name before the long one, and a swap still compiles.
    ''' </summary>
    Public Sub New(ByVal Seleccionada As Boolean, ByVal FK_Turma As Integer, ByVal FK_Disciplina As Integer, ByVal NomeAbreviado As String, ByVal NomeExtenso As String, ByVal FK_Sala As Integer, ByVal FK_MatrizCurricular As Integer, ByVal NumeroTurno As Integer, ByVal Pk_OfertaTurno As Integer, ByVal FK_OfertaCurricular As Integer)
        Me._Seleccionada = Seleccionada
        Me._FK_Turma = FK_Turma
        Me._FK_Disciplina = FK_Disciplina
        Me._NomeExtenso = NomeExtenso
        Me._NomeAbreviado = NomeAbreviado
        Me._FK_Sala = FK_Sala
        Me._FK_MatrizCurricular = FK_MatrizCurricular
        Me._NumeroTurno = NumeroTurno
        Me._Pk_OfertaTurno = Pk_OfertaTurno
        Me._FK_OfertaCurricular = FK_OfertaCurricular
    End Sub
#End Region

#Region "Propriedades"
    Public Property Seleccionada() As Boolean
        Get
            Return Me._Seleccionada
        End Get
        Set(ByVal value As Boolean)
            Me._Seleccionada = value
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
    Public Property NomeExtenso() As String
        Get
            Return Me._NomeExtenso
        End Get
        Set(ByVal value As String)
            Me._NomeExtenso = value
        End Set
    End Property
    Public Property NomeAbreviado() As String
        Get
            Return Me._NomeAbreviado
        End Get
        Set(ByVal value As String)
            Me._NomeAbreviado = value
        End Set
    End Property
    Public Property FK_Sala() As Integer
        Get
            Return Me._FK_Sala
        End Get
        Set(ByVal value As Integer)
            Me._FK_Sala = value
        End Set
    End Property
    Public Property FK_MatrizCurricular() As Integer
        Get
            Return Me._FK_MatrizCurricular
        End Get
        Set(ByVal value As Integer)
            Me._FK_MatrizCurricular = value
        End Set
    End Property
    Public Property NumeroTurno() As Integer
        Get
            Return Me._NumeroTurno
        End Get
        Set(ByVal value As Integer)
            Me._NumeroTurno = value
        End Set
    End Property
    ''' <summary>
    ''' Spelled with a lower-case k, unlike the FK_ members. Visual Basic ignores case, but
    ''' reflection or string-based binding sees the exact spelling.
    ''' </summary>
    Public Property Pk_OfertaTurno() As Integer
        Get
            Return Me._Pk_OfertaTurno
        End Get
        Set(ByVal value As Integer)
            Me._Pk_OfertaTurno = value
        End Set
    End Property
    Public Property FK_OfertaCurricular() As Integer
        Get
            Return Me._FK_OfertaCurricular
        End Get
        Set(ByVal value As Integer)
            Me._FK_OfertaCurricular = value
        End Set
    End Property
#End Region

End Class
End Namespace
