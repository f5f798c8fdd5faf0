Namespace DALDTOs
''' <summary>
''' Eleven pass-through properties with no validation: four Integer keys and Nota, a DataNota, three
''' Boolean flags, and the strings NomeModulo and Codigo.
''' </summary>
Public Class DTOHabilitacaoDisciplinaModulo

#Region "Atributos"
    Private _PK_HabilitacaoDisciplinaModulo As Integer
    Private _FK_HabilitacoesDisciplinas As Integer
    Private _FK_Modulo As Integer
    ''' <summary>
    ''' Holds whole numbers only and enforces no range, so negative or out-of-scale values are kept
    ''' as given.
    ''' </summary>
    Private _Nota As Integer
    ''' <summary>
    ''' Date is a value type, so an unset DataNota reads as Date.MinValue rather than Nothing.
    ''' Callers that test for a missing date must compare against that value.
    ''' </summary>
    Private _DataNota As Date
    ''' <summary>
    ''' ProvaRecuperacao, NotaEquivalencia and AprovacaoAdm default to False and are independent of
    ''' each other. Nothing stops more than one of them being True.
    ''' </summary>
    Private _ProvaRecuperacao As Boolean
    Private _NotaEquivalencia As Boolean
    Private _NomeModulo As String
    Private _Codigo As String
    Private _FK_Situacao As Integer
    Private _AprovacaoAdm As Boolean
#End Region

#Region "Construtores"
    ''' <summary>
    ''' The Integers are left at 0, the Booleans at False, DataNota at Date.MinValue, and NomeModulo
    ''' and Codigo at Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Arguments map one-to-one to the fields in declaration order. ProvaRecuperacao and
    ''' NotaEquivalencia are adjacent Booleans, and NomeModulo and Codigo are adjacent strings, so
    ''' swapping either pair compiles silently.
    ''' </summary>
    Public Sub New(ByVal PK_HabilitacaoDisciplinaModulo As Integer, ByVal FK_HabilitacoesDisciplinas As Integer, ByVal FK_Modulo As Integer, ByVal Nota As Integer, ByVal DataNota As Date, ByVal ProvaRecuperacao As Boolean, ByVal NotaEquivalencia As Boolean, ByVal NomeModulo As String, ByVal Codigo As String, ByVal FK_Situacao As Integer, ByVal AprovacaoAdm As Boolean)
        Me._PK_HabilitacaoDisciplinaModulo = PK_HabilitacaoDisciplinaModulo
        Me._FK_HabilitacoesDisciplinas = FK_HabilitacoesDisciplinas
        Me._FK_Modulo = FK_Modulo
        Me._Nota = Nota
        Me._DataNota = DataNota
        Me._ProvaRecuperacao = ProvaRecuperacao
        Me._NotaEquivalencia = NotaEquivalencia
        Me._NomeModulo = NomeModulo
        Me._Codigo = Codigo
        Me._FK_Situacao = FK_Situacao
        Me._AprovacaoAdm = AprovacaoAdm
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_HabilitacaoDisciplinaModulo() As Integer
        Get
            Return Me._PK_HabilitacaoDisciplinaModulo
        End Get
        Set(ByVal value As Integer)
            Me._PK_HabilitacaoDisciplinaModulo = value
        End Set
    End Property
    Public Property FK_HabilitacoesDisciplinas() As Integer
        Get
            Return Me._FK_HabilitacoesDisciplinas
        End Get
        Set(ByVal value As Integer)
            Me._FK_HabilitacoesDisciplinas = value
        End Set
    End Property
    Public Property FK_Modulo() As Integer
        Get
            Return Me._FK_Modulo
        End Get
        Set(ByVal value As Integer)
            Me._FK_Modulo = value
        End Set
    End Property
    Public Property Nota() As Integer
        Get
            Return Me._Nota
        End Get
        Set(ByVal value As Integer)
            Me._Nota = value
        End Set
    End Property
    ''' <summary>
    ''' Assigning Nothing from Visual Basic stores Date.MinValue, because a Date cannot be null.
    ''' </summary>
    Public Property DataNota() As Date
        Get
            Return Me._DataNota
        End Get
        Set(ByVal value As Date)
            Me._DataNota = value
        End Set
    End Property
    Public Property ProvaRecuperacao() As Boolean
        Get
            Return Me._ProvaRecuperacao
        End Get
        Set(ByVal value As Boolean)
            Me._ProvaRecuperacao = value
        End Set
    End Property
    Public Property NotaEquivalencia() As Boolean
        Get
            Return Me._NotaEquivalencia
        End Get
        Set(ByVal value As Boolean)
            Me._NotaEquivalencia = value
        End Set
    End Property
    Public Property NomeModulo() As String
        Get
            Return Me._NomeModulo
        End Get
        Set(ByVal value As String)
            Me._NomeModulo = value
        End Set
    End Property
    ''' <summary>
    ''' Codigo is text, so leading zeros and letters survive unchanged.
    ''' </summary>
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set(ByVal value As String)
            Me._Codigo = value
        End Set
    End Property
    Public Property FK_Situacao() As Integer
        Get
            Return Me._FK_Situacao
        End Get
        Set(ByVal value As Integer)
            Me._FK_Situacao = value
        End Set
    End Property
    Public Property AprovacaoAdm() As Boolean
        Get
            Return Me._AprovacaoAdm
        End Get
        Set(ByVal value As Boolean)
            Me._AprovacaoAdm = value
        End Set
    End Property
#End Region

End Class
End Namespace
