Namespace DALDTOs
''' <summary>
''' Eleven independent fields, eight integers and three strings, each behind an unchecked read-write
''' property. No field is computed from another.
''' </summary>
Public Class DTODisciplinasDaTurma

#Region "Atributos"
    Private _PK_OfertaCurricular As Integer
    Private _FK_Disciplina As Integer
    Private _FK_GrupoOpcaoDisciplinar As Integer
    Private _NomeDisciplina As String
    Private _CargaHoraria As Integer
    Private _NumeroTurnos As Integer
    Private _Tempos As Integer
    Private _FK_MatrizCurricular As Integer
    Private _Ordem As Integer
    Private _Nome1Professor As String
    Private _FK_Componente As Integer
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves all eight integers at 0 and all three strings at Nothing. A caller relying on a key
    ''' such as PK_OfertaCurricular must set it, because an unset 0 cannot be told apart from a real
    ''' 0.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Assigns the eleven arguments to their fields one to one, in the order listed. Because most
    ''' parameters are Integer, swapping two of them still compiles and silently stores each value
    ''' in the wrong field.
    ''' </summary>
    Public Sub New(ByVal PK_OfertaCurricular As Integer, ByVal FK_Disciplina As Integer, ByVal FK_GrupoOpcaoDisciplinar As Integer, ByVal NomeDisciplina As String, ByVal CargaHoraria As Integer, ByVal NumeroTurnos As Integer, ByVal Tempos As Integer, ByVal FK_MatrizCurricular As Integer, ByVal Ordem As Integer, ByVal Nome1Professor As String, ByVal FK_Componente As Integer)
        Me._PK_OfertaCurricular = PK_OfertaCurricular
        Me._FK_Disciplina = FK_Disciplina
        Me._FK_GrupoOpcaoDisciplinar = FK_GrupoOpcaoDisciplinar
        Me._NomeDisciplina = NomeDisciplina
        Me._CargaHoraria = CargaHoraria
        Me._NumeroTurnos = NumeroTurnos
        Me._Tempos = Tempos
        Me._FK_MatrizCurricular = FK_MatrizCurricular
        Me._Ordem = Ordem
        Me._Nome1Professor = Nome1Professor
        Me._FK_Componente = FK_Componente
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_OfertaCurricular() As Integer
        Get
            Return Me._PK_OfertaCurricular
        End Get
        Set(ByVal value As Integer)
            Me._PK_OfertaCurricular = value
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
    Public Property FK_GrupoOpcaoDisciplinar() As Integer
        Get
            Return Me._FK_GrupoOpcaoDisciplinar
        End Get
        Set(ByVal value As Integer)
            Me._FK_GrupoOpcaoDisciplinar = value
        End Set
    End Property
    Public Property NomeDisciplina() As String
        Get
            Return Me._NomeDisciplina
        End Get
        Set(ByVal value As String)
            Me._NomeDisciplina = value
        End Set
    End Property
    ''' <summary>
    ''' Integer here, while DTODisciplinasTurma keeps a value of the same name as Double. Moving a
    ''' value from that class into this one needs a narrowing conversion that cannot keep a
    ''' fraction.
    ''' </summary>
    Public Property CargaHoraria() As Integer
        Get
            Return Me._CargaHoraria
        End Get
        Set(ByVal value As Integer)
            Me._CargaHoraria = value
        End Set
    End Property
    ''' <summary>
    ''' Stored separately from Tempos and CargaHoraria; nothing here multiplies these values or
    ''' checks them against each other.
    ''' </summary>
    Public Property NumeroTurnos() As Integer
        Get
            Return Me._NumeroTurnos
        End Get
        Set(ByVal value As Integer)
            Me._NumeroTurnos = value
        End Set
    End Property
    Public Property Tempos() As Integer
        Get
            Return Me._Tempos
        End Get
        Set(ByVal value As Integer)
            Me._Tempos = value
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
    ''' <summary>
    ''' A plain integer; this class does no sorting, so any ordering by it happens in the callers.
    ''' </summary>
    Public Property Ordem() As Integer
        Get
            Return Me._Ordem
        End Get
        Set(ByVal value As Integer)
            Me._Ordem = value
        End Set
    End Property
    ''' <summary>
    ''' A single string that reads Nothing when the parameterless constructor was used and the
    ''' setter was never called.
    ''' </summary>
    Public Property Nome1Professor() As String
        Get
            Return Me._Nome1Professor
        End Get
        Set(ByVal value As String)
            Me._Nome1Professor = value
        End Set
    End Property
    Public Property FK_Componente() As Integer
        Get
            Return Me._FK_Componente
        End Get
        Set(ByVal value As Integer)
            Me._FK_Componente = value
        End Set
    End Property
#End Region

End Class
End Namespace
