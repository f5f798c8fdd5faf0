Namespace DALDTOs
''' <summary>
''' Pairs a class reference with a role identifier and its text description. Nothing keeps ID_Cargo
''' and Descricao_Cargo consistent with each other.
''' </summary>
Public Class DTOCargoProfessor

#Region "Atributos"
    Private _FK_Turma As Integer
    Private _ID_Cargo As Integer
    Private _Descricao_Cargo As String
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Stores the three arguments as given, with no checks.
    ''' </summary>
    Public Sub New(ByVal FK_Turma As Integer, ByVal ID_Cargo As Integer, ByVal Descricao_Cargo As String)
        Me._FK_Turma = FK_Turma
        Me._ID_Cargo = ID_Cargo
        Me._Descricao_Cargo = Descricao_Cargo
    End Sub
#End Region

#Region "Propriedades"
    Public Property FK_Turma() As Integer
        Get
            Return Me._FK_Turma
        End Get
        Set(ByVal value As Integer)
            Me._FK_Turma = value
        End Set
    End Property
    Public Property ID_Cargo() As Integer
        Get
            Return Me._ID_Cargo
        End Get
        Set(ByVal value As Integer)
            Me._ID_Cargo = value
        End Set
    End Property
    Public Property Descricao_Cargo() As String
        Get
            Return Me._Descricao_Cargo
        End Get
        Set(ByVal value As String)
            Me._Descricao_Cargo = value
        End Set
    End Property
#End Region

End Class
End Namespace
