Namespace DALDTOs
''' <summary>
''' Five integer fields behind unchecked properties; an unset instance reports 0 for every one.
''' </summary>
Public Class DTODistribuicaoDaMatrizNew

#Region "Atributos"
    Private _PK_DistribuicaoCurricular As Integer
    Private _FK_MatrizCurricular As Integer
    Private _Ano As Integer
    Private _Ordem As Integer
    Private _CargaHoraria As Integer
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Stores the five arguments in order. All are Integer, so the compiler cannot catch two
    ''' swapped arguments such as Ano and Ordem.
    ''' </summary>
    Public Sub New(ByVal PK_DistribuicaoCurricular As Integer, ByVal FK_MatrizCurricular As Integer, ByVal Ano As Integer, ByVal Ordem As Integer, ByVal CargaHoraria As Integer)
        Me._PK_DistribuicaoCurricular = PK_DistribuicaoCurricular
        Me._FK_MatrizCurricular = FK_MatrizCurricular
        Me._Ano = Ano
        Me._Ordem = Ordem
        Me._CargaHoraria = CargaHoraria
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_DistribuicaoCurricular() As Integer
        Get
            Return Me._PK_DistribuicaoCurricular
        End Get
        Set(ByVal value As Integer)
            Me._PK_DistribuicaoCurricular = value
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
    ''' Any Integer is accepted; no check ties Ano to a range or to Ordem.
    ''' </summary>
    Public Property Ano() As Integer
        Get
            Return Me._Ano
        End Get
        Set(ByVal value As Integer)
            Me._Ano = value
        End Set
    End Property
    Public Property Ordem() As Integer
        Get
            Return Me._Ordem
        End Get
        Set(ByVal value As Integer)
            Me._Ordem = value
        End Set
    End Property
    ''' <summary>
    ''' An Integer, so taking a fractional value from DTODisciplinasTurma.CargaHoraria needs a
    ''' narrowing conversion.
    ''' </summary>
    Public Property CargaHoraria() As Integer
        Get
            Return Me._CargaHoraria
        End Get
        Set(ByVal value As Integer)
            Me._CargaHoraria = value
        End Set
    End Property
#End Region

End Class
End Namespace
