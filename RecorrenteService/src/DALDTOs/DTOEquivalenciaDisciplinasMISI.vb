Namespace DALDTOs
''' <summary>
''' Four fields, one integer and three strings, reachable through six properties because two fields
''' each have a second property name further down.
''' </summary>
Public Class DTOEquivalenciaDisciplinasMISI

#Region "Atributos"
    Private _PK_Disciplina As Integer
    Private _Disciplina As String
    ''' <summary>
    ''' Backing field for both CodigoME and Cod_ME, so a write through either name is what the other
    ''' returns.
    ''' </summary>
    Private _CodigoME As String
    ''' <summary>
    ''' Backing field for both Parametro and Parametro_DisciplinaMISI, so the two names always read
    ''' the same value.
    ''' </summary>
    Private _Parametro As String
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Assigns the four arguments. The alias properties need no separate setup because they share
    ''' these fields.
    ''' </summary>
    Public Sub New(ByVal PK_Disciplina As Integer, ByVal Disciplina As String, ByVal CodigoME As String, ByVal Parametro As String)
        Me._PK_Disciplina = PK_Disciplina
        Me._Disciplina = Disciplina
        Me._CodigoME = CodigoME
        Me._Parametro = Parametro
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_Disciplina() As Integer
        Get
            Return Me._PK_Disciplina
        End Get
        Set(ByVal value As Integer)
            Me._PK_Disciplina = value
        End Set
    End Property
    Public Property Disciplina() As String
        Get
            Return Me._Disciplina
        End Get
        Set(ByVal value As String)
            Me._Disciplina = value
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
    Public Property Parametro() As String
        Get
            Return Me._Parametro
        End Get
        Set(ByVal value As String)
            Me._Parametro = value
        End Set
    End Property
#End Region

    ' The same code and parameter under the names the MISI service writes them with.
    Public Property Cod_ME() As String
        Get
            Return Me._CodigoME
        End Get
        Set(ByVal value As String)
            ' Writes the same field as the CodigoME setter, so when both names are filled, the
            ' later assignment wins.
            Me._CodigoME = value
        End Set
    End Property
    Public Property Parametro_DisciplinaMISI() As String
        Get
            Return Me._Parametro
        End Get
        Set(ByVal value As String)
            ' Writes the field behind Parametro, so whichever of the two setters runs last decides
            ' the value both names return.
            Me._Parametro = value
        End Set
    End Property

End Class
End Namespace
