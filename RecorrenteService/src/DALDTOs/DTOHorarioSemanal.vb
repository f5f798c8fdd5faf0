Namespace DALDTOs
''' <summary>
''' One row per Tempo for an FK_Turma. It holds six DTOHorarioDatas references, one per named day,
''' and each carries that day's date, flag and detail list.
''' </summary>
Public Class DTOHorarioSemanal

#Region "Atributos"
    ''' <summary>
    ''' Tempo is a plain Integer with no range check.
    ''' </summary>
    Private _Tempo As Integer
    Private _FK_Turma As Integer
    ''' <summary>
    ''' The six day fields are never initialised here, so they are Nothing until set. Reading
    ''' Segunda.Data on a new instance throws a NullReferenceException.
    ''' </summary>
    Private _Segunda As DTOHorarioDatas
    Private _Terca As DTOHorarioDatas
    Private _Quarta As DTOHorarioDatas
    Private _Quinta As DTOHorarioDatas
    Private _Sexta As DTOHorarioDatas
    Private _Sabado As DTOHorarioDatas
#End Region

#Region "Construtores"
    ''' <summary>
    ''' The only constructor creates none of the day objects, so callers must assign every day they
    ''' later read.
    ''' </summary>
    Public Sub New()
    End Sub
#End Region

#Region "Propriedades"
    Public Property Tempo() As Integer
        Get
            Return Me._Tempo
        End Get
        Set(ByVal value As Integer)
            Me._Tempo = value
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
    Public Property Segunda() As DTOHorarioDatas
        Get
            Return Me._Segunda
        End Get
        Set(ByVal value As DTOHorarioDatas)
            Me._Segunda = value
        End Set
    End Property
    Public Property Terca() As DTOHorarioDatas
        Get
            Return Me._Terca
        End Get
        Set(ByVal value As DTOHorarioDatas)
            Me._Terca = value
        End Set
    End Property
    Public Property Quarta() As DTOHorarioDatas
        Get
            Return Me._Quarta
        End Get
        Set(ByVal value As DTOHorarioDatas)
            Me._Quarta = value
        End Set
    End Property
    Public Property Quinta() As DTOHorarioDatas
        Get
            Return Me._Quinta
        End Get
        Set(ByVal value As DTOHorarioDatas)
            Me._Quinta = value
        End Set
    End Property
    Public Property Sexta() As DTOHorarioDatas
        Get
            Return Me._Sexta
        End Get
        Set(ByVal value As DTOHorarioDatas)
            Me._Sexta = value
        End Set
    End Property
    ''' <summary>
    ''' Sabado follows the same rule and starts as Nothing. There are exactly six day slots, from
    ''' Segunda to Sabado.
    ''' </summary>
    Public Property Sabado() As DTOHorarioDatas
        Get
            Return Me._Sabado
        End Get
        Set(ByVal value As DTOHorarioDatas)
            Me._Sabado = value
        End Set
    End Property
#End Region

End Class
End Namespace
