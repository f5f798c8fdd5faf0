Namespace DALDTOs
''' <summary>
''' Pairs a DataTable with a list of strings. Both are stored by reference, so the caller and this
''' object share the same table and the same list.
''' </summary>
Public Class DTOListagemAlunosRegime

#Region "Atributos"
    ''' <summary>
    ''' Stays Nothing until it is assigned. No default table is created.
    ''' </summary>
    Private _DT As DataTable
    ''' <summary>
    ''' Starts as an empty list, so a default-constructed instance returns a usable list here. The
    ''' setter or the two-argument constructor replaces it with whatever reference they receive, and
    ''' that reference may be Nothing.
    ''' </summary>
    Private _ListaDisciplinas As New List(Of String)
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
    Public Sub New(ByVal DT As DataTable, ByVal ListaDisciplinas As List(Of String))
        Me._DT = DT
        Me._ListaDisciplinas = ListaDisciplinas
    End Sub
#End Region

#Region "Propriedades"
    Public Property DT() As DataTable
        Get
            Return Me._DT
        End Get
        Set(ByVal value As DataTable)
            Me._DT = value
        End Set
    End Property
    Public Property ListaDisciplinas() As List(Of String)
        Get
            Return Me._ListaDisciplinas
        End Get
        Set(ByVal value As List(Of String))
            Me._ListaDisciplinas = value
        End Set
    End Property
#End Region

End Class
End Namespace
