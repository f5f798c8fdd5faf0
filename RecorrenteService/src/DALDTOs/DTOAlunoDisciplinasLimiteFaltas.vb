Namespace DALDTOs
Public Class DTOAlunoDisciplinasLimiteFaltas

#Region "Atributos"
    Private _FK_Aluno As Integer
    ''' <summary>
    ''' Starts as an empty list, so items can be added to a new object's Lista_Disciplinas at once,
    ''' without a Nothing check.
    ''' </summary>
    Private _Lista_Disciplinas As New List(Of Integer)
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
#End Region

#Region "Propriedades"
    Public Property FK_Aluno() As Integer
        Get
            Return Me._FK_Aluno
        End Get
        Set(ByVal value As Integer)
            Me._FK_Aluno = value
        End Set
    End Property
    Public Property Lista_Disciplinas() As List(Of Integer)
        Get
            Return Me._Lista_Disciplinas
        End Get
        Set(ByVal value As List(Of Integer))
            ' The setter replaces the list itself, so the object then shares that list with the
            ' caller. Assigning Nothing removes the empty default.
            Me._Lista_Disciplinas = value
        End Set
    End Property
#End Region

End Class
End Namespace
