Namespace DALDTOs
''' <summary>
''' Plain data holder for one teacher summary record: its own key, the teacher key, and the dates,
''' summary text and disciplines, each stored as a string exactly as given.
''' </summary>
Public Class DTOsumariosAnteriores

#Region "Atributos"
    Private _PK_ProfessorSumario As Integer
    Private _FK_Professor As Integer
    Private _Datas As String
    Private _Sumario As String
    Private _Disciplinas As String
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves both keys at 0 and the three strings as Nothing, so callers that use this form must
    ''' fill every needed property themselves.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Copies each argument straight into its field with no checks, so empty or Nothing strings are
    ''' kept as they are.
    ''' </summary>
    Public Sub New(ByVal PK_ProfessorSumario As Integer, ByVal FK_Professor As Integer, ByVal Datas As String, ByVal Sumario As String, ByVal Disciplinas As String)
        Me._PK_ProfessorSumario = PK_ProfessorSumario
        Me._FK_Professor = FK_Professor
        Me._Datas = Datas
        Me._Sumario = Sumario
        Me._Disciplinas = Disciplinas
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_ProfessorSumario() As Integer
        Get
            Return Me._PK_ProfessorSumario
        End Get
        Set(ByVal value As Integer)
            Me._PK_ProfessorSumario = value
        End Set
    End Property
    Public Property FK_Professor() As Integer
        Get
            Return Me._FK_Professor
        End Get
        Set(ByVal value As Integer)
            Me._FK_Professor = value
        End Set
    End Property
    ''' <summary>
    ''' Datas is a String, so no date parsing or format check happens here; its shape is whatever
    ''' the caller stored.
    ''' </summary>
    Public Property Datas() As String
        Get
            Return Me._Datas
        End Get
        Set(ByVal value As String)
            Me._Datas = value
        End Set
    End Property
    Public Property Sumario() As String
        Get
            Return Me._Sumario
        End Get
        Set(ByVal value As String)
            Me._Sumario = value
        End Set
    End Property
    Public Property Disciplinas() As String
        Get
            Return Me._Disciplinas
        End Get
        Set(ByVal value As String)
            Me._Disciplinas = value
        End Set
    End Property
#End Region

End Class
End Namespace
