Namespace DALDTOs
''' <summary>
''' Bundles five independent values with no behaviour. None is computed from another, and setting
''' one never touches the rest.
''' </summary>
Public Class DTOEvento

#Region "Atributos"
    ''' <summary>
    ''' Date is a value type, so an instance from the parameterless constructor reports
    ''' Date.MinValue here rather than Nothing. A caller detecting an unset date must compare
    ''' against that value instead of testing for Nothing.
    ''' </summary>
    Private _Data As Date
    Private _Tempo As Integer
    Private _Texto As String
    Private _Classe As Integer
    Private _TextoAdicional As String
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Tempo and Classe start at 0, and Texto and TextoAdicional start at Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Stores the five arguments in the order given without checks. Tempo and Classe are both
    ''' Integers, so swapping them compiles and still runs.
    ''' </summary>
    Public Sub New(ByVal Data As Date, ByVal Tempo As Integer, ByVal Texto As String, ByVal Classe As Integer, ByVal TextoAdicional As String)
        Me._Data = Data
        Me._Tempo = Tempo
        Me._Texto = Texto
        Me._Classe = Classe
        Me._TextoAdicional = TextoAdicional
    End Sub
#End Region

#Region "Propriedades"
    Public Property Data() As Date
        Get
            Return Me._Data
        End Get
        Set(ByVal value As Date)
            Me._Data = value
        End Set
    End Property
    Public Property Tempo() As Integer
        Get
            Return Me._Tempo
        End Get
        Set(ByVal value As Integer)
            Me._Tempo = value
        End Set
    End Property
    Public Property Texto() As String
        Get
            Return Me._Texto
        End Get
        Set(ByVal value As String)
            Me._Texto = value
        End Set
    End Property
    Public Property Classe() As Integer
        Get
            Return Me._Classe
        End Get
        Set(ByVal value As Integer)
            Me._Classe = value
        End Set
    End Property
    Public Property TextoAdicional() As String
        Get
            Return Me._TextoAdicional
        End Get
        Set(ByVal value As String)
            Me._TextoAdicional = value
        End Set
    End Property
#End Region

End Class
End Namespace
