Namespace DALDTOs
''' <summary>
''' Groups one student's identifying values with a list of per-discipline DTOFaltaAlunoDisciplina
''' records. The list is the only link between the student and those counts.
''' </summary>
Public Class DTOFaltasAluno

#Region "Atributos"
    Private _Nome As String
    ''' <summary>
    ''' Created empty at declaration, so an object from the parameterless constructor can receive
    ''' per-discipline entries straight away.
    ''' </summary>
    Private _ListaFaltasPorDisciplina As New List(Of DTOFaltaAlunoDisciplina)
    Private _Processo As Integer
    Private _NumeroOrdem As Integer
    Private _IdAluno As Integer
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
    ''' <summary>
    ''' The passed list reference replaces the initial one unchanged. Passing Nothing leaves
    ''' ListaFaltasPorDisciplina as Nothing, and later changes to the caller's list appear here.
    ''' </summary>
    Public Sub New(ByVal Nome As String, ByVal ListaFaltasPorDisciplina As List(Of DTOFaltaAlunoDisciplina), ByVal Processo As Integer, ByVal NumeroOrdem As Integer, ByVal IdAluno As Integer)
        Me._Nome = Nome
        Me._ListaFaltasPorDisciplina = ListaFaltasPorDisciplina
        Me._Processo = Processo
        Me._NumeroOrdem = NumeroOrdem
        Me._IdAluno = IdAluno
    End Sub
#End Region

#Region "Propriedades"
    Public Property Nome() As String
        Get
            Return Me._Nome
        End Get
        Set(ByVal value As String)
            Me._Nome = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the stored list itself rather than a copy, so edits through this property change the
    ''' object's state.
    ''' </summary>
    Public Property ListaFaltasPorDisciplina() As List(Of DTOFaltaAlunoDisciplina)
        Get
            Return Me._ListaFaltasPorDisciplina
        End Get
        Set(ByVal value As List(Of DTOFaltaAlunoDisciplina))
            Me._ListaFaltasPorDisciplina = value
        End Set
    End Property
    Public Property Processo() As Integer
        Get
            Return Me._Processo
        End Get
        Set(ByVal value As Integer)
            Me._Processo = value
        End Set
    End Property
    Public Property NumeroOrdem() As Integer
        Get
            Return Me._NumeroOrdem
        End Get
        Set(ByVal value As Integer)
            Me._NumeroOrdem = value
        End Set
    End Property
    Public Property IdAluno() As Integer
        Get
            Return Me._IdAluno
        End Get
        Set(ByVal value As Integer)
            Me._IdAluno = value
        End Set
    End Property
#End Region

End Class
End Namespace
