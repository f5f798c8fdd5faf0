Namespace DALDTOs
''' <summary>
''' Holds the keys, values and flag of one module entry. Clone gives callers an independent copy,
''' which lets one entry be reused without sharing state.
''' </summary>
Public Class DTOMenuMatriculaModuloNew

#Region "Atributos"
    Private _Pk_HabModulo As Integer
    Private _FK_Modulo As Integer
    ''' <summary>
    ''' An Integer, so it cannot hold a fractional value, and an absent value reads as 0 rather than
    ''' Nothing.
    ''' </summary>
    Private _NotaModulo As Integer
    Private _DataNota As Date
    Private _FK_Situacao As Integer
    ''' <summary>
    ''' Kept separately from NotaModulo. Nothing here derives one from the other, so they can differ
    ''' if they are set inconsistently.
    ''' </summary>
    Private _ValorMostrar As String
    Private _NotaEquivalencia As Boolean
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves Integers at 0, DataNota at Date.MinValue, ValorMostrar as Nothing and
    ''' NotaEquivalencia as False.
    ''' </summary>
    Public Sub New()
    End Sub
    Public Sub New(ByVal Pk_HabModulo As Integer, ByVal FK_Modulo As Integer, ByVal NotaModulo As Integer, ByVal DataNota As Date, ByVal FK_Situacao As Integer, ByVal ValorMostrar As String, ByVal NotaEquivalencia As Boolean)
        Me._Pk_HabModulo = Pk_HabModulo
        Me._FK_Modulo = FK_Modulo
        Me._NotaModulo = NotaModulo
        Me._DataNota = DataNota
        Me._FK_Situacao = FK_Situacao
        Me._ValorMostrar = ValorMostrar
        Me._NotaEquivalencia = NotaEquivalencia
    End Sub
#End Region

#Region "Propriedades"
    Public Property Pk_HabModulo() As Integer
        Get
            Return Me._Pk_HabModulo
        End Get
        Set(ByVal value As Integer)
            Me._Pk_HabModulo = value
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
    Public Property NotaModulo() As Integer
        Get
            Return Me._NotaModulo
        End Get
        Set(ByVal value As Integer)
            Me._NotaModulo = value
        End Set
    End Property
    Public Property DataNota() As Date
        Get
            Return Me._DataNota
        End Get
        Set(ByVal value As Date)
            Me._DataNota = value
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
    Public Property ValorMostrar() As String
        Get
            Return Me._ValorMostrar
        End Get
        Set(ByVal value As String)
            Me._ValorMostrar = value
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
#End Region

    ''' <summary>
    ''' MemberwiseClone makes a shallow copy. Every field here is a value type or an immutable
    ''' String, so changing a property on the copy never affects the original. A reference-type
    ''' field added later would be shared between the copy and the original.
    ''' </summary>
    Public Function Clone() As DTOMenuMatriculaModuloNew
        Return CType(Me.MemberwiseClone, DTOMenuMatriculaModuloNew)
    End Function

End Class
End Namespace
