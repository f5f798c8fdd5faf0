Namespace DALDTOs
''' <summary>
''' Groups three scalar values with a list of DTODisciplinasTurma items, which the ListaDisciplinas
''' property exposes directly.
''' </summary>
Public Class DTODisciplinasTurmasAlunoMISI

#Region "Atributos"
    Private _IDTurma As Integer
    Private _Turma As String
    Private _CodigoME As String
    ''' <summary>
    ''' The initializer makes the list non-Nothing after the parameterless constructor, so callers
    ''' can add items at once.
    ''' </summary>
    Private _ListaDisciplinas As New List(Of DTODisciplinasTurma)
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
    ''' <summary>
    ''' The initializer runs first, and its empty list is then replaced by the argument. The list is
    ''' held by reference, so later changes to the caller's list show here, and passing Nothing
    ''' leaves the property Nothing.
    ''' </summary>
    Public Sub New(ByVal IDTurma As Integer, ByVal Turma As String, ByVal CodigoME As String, ByVal ListaDisciplinas As List(Of DTODisciplinasTurma))
        Me._IDTurma = IDTurma
        Me._Turma = Turma
        Me._CodigoME = CodigoME
        Me._ListaDisciplinas = ListaDisciplinas
    End Sub
#End Region

#Region "Propriedades"
    Public Property IDTurma() As Integer
        Get
            Return Me._IDTurma
        End Get
        Set(ByVal value As Integer)
            Me._IDTurma = value
        End Set
    End Property
    Public Property Turma() As String
        Get
            Return Me._Turma
        End Get
        Set(ByVal value As String)
            Me._Turma = value
        End Set
    End Property
    Public Property CodigoME() As String
        Get
            Return Me._CodigoME
        End Get
        Set(ByVal value As String)
            Me._CodigoME = value
        End Set
    End Property
    ''' <summary>
    ''' The getter hands out the same list object, so adding or removing items through it changes
    ''' this instance.
    ''' </summary>
    Public Property ListaDisciplinas() As List(Of DTODisciplinasTurma)
        Get
            Return Me._ListaDisciplinas
        End Get
        Set(ByVal value As List(Of DTODisciplinasTurma))
            Me._ListaDisciplinas = value
        End Set
    End Property
#End Region

End Class
End Namespace
