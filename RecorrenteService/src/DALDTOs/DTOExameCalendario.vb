Namespace DALDTOs
''' <summary>
''' Groups the data for one written exam and one oral exam, plus two lists. The written and oral
''' halves are separate fields with no link enforced between them.
''' </summary>
Public Class DTOExameCalendario

#Region "Atributos"
    Private _Disciplina As String
    Private _Modulo As String
    Private _DataExEscrito As Date
    Private _HoraExEscrito As String
    Private _SalaExEscrito As String
    ''' <summary>
    ''' Initialized at declaration, so an object from the parameterless constructor already has an
    ''' empty, non-Nothing list ready for Add. For example, New
    ''' DTOExameCalendario().ListaProfessores.Count is 0.
    ''' </summary>
    Private _ListaProfessores As New List(Of GalmelioDal.DALIDENT.Professor)
    Private _DataExOral As Date
    Private _HoraExOral As String
    Private _SalaExOral As String
    Private _SujeitoExameOral As Boolean
    ''' <summary>
    ''' Also created empty at declaration, so ListaSala.Count is 0 rather than Nothing until the
    ''' full constructor or the setter replaces it.
    ''' </summary>
    Private _ListaSala As New List(Of DTOSala)
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves both dates at Date.MinValue, all strings at Nothing and SujeitoExameOral at False.
    ''' The two lists keep their empty initial instances.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' The two list arguments replace the lists created by the field initializers. The passed
    ''' references are stored as given, so passing Nothing makes the property Nothing, and later
    ''' edits the caller makes to its own list show through this object.
    ''' </summary>
    Public Sub New(ByVal Disciplina As String, ByVal Modulo As String, ByVal DataExEscrito As Date, ByVal HoraExEscrito As String, ByVal SalaExEscrito As String, ByVal ListaProfessores As List(Of GalmelioDal.DALIDENT.Professor), ByVal DataExOral As Date, ByVal HoraExOral As String, ByVal SalaExOral As String, ByVal SujeitoExameOral As Boolean, ByVal ListaSala As List(Of DTOSala))
        Me._Disciplina = Disciplina
        Me._Modulo = Modulo
        Me._DataExEscrito = DataExEscrito
        Me._HoraExEscrito = HoraExEscrito
        Me._SalaExEscrito = SalaExEscrito
        Me._ListaProfessores = ListaProfessores
        Me._DataExOral = DataExOral
        Me._HoraExOral = HoraExOral
        Me._SalaExOral = SalaExOral
        Me._SujeitoExameOral = SujeitoExameOral
        Me._ListaSala = ListaSala
    End Sub
#End Region

#Region "Propriedades"
    Public Property Disciplina() As String
        Get
            Return Me._Disciplina
        End Get
        Set(ByVal value As String)
            Me._Disciplina = value
        End Set
    End Property
    Public Property Modulo() As String
        Get
            Return Me._Modulo
        End Get
        Set(ByVal value As String)
            Me._Modulo = value
        End Set
    End Property
    Public Property DataExEscrito() As Date
        Get
            Return Me._DataExEscrito
        End Get
        Set(ByVal value As Date)
            Me._DataExEscrito = value
        End Set
    End Property
    Public Property HoraExEscrito() As String
        Get
            Return Me._HoraExEscrito
        End Get
        Set(ByVal value As String)
            Me._HoraExEscrito = value
        End Set
    End Property
    Public Property SalaExEscrito() As String
        Get
            Return Me._SalaExEscrito
        End Get
        Set(ByVal value As String)
            Me._SalaExEscrito = value
        End Set
    End Property
    ''' <summary>
    ''' Getter returns the stored list itself, so Add or Remove on the result changes this instance.
    ''' The setter likewise keeps the caller's reference without copying.
    ''' </summary>
    Public Property ListaProfessores() As List(Of GalmelioDal.DALIDENT.Professor)
        Get
            Return Me._ListaProfessores
        End Get
        Set(ByVal value As List(Of GalmelioDal.DALIDENT.Professor))
            Me._ListaProfessores = value
        End Set
    End Property
    Public Property DataExOral() As Date
        Get
            Return Me._DataExOral
        End Get
        Set(ByVal value As Date)
            Me._DataExOral = value
        End Set
    End Property
    Public Property HoraExOral() As String
        Get
            Return Me._HoraExOral
        End Get
        Set(ByVal value As String)
            Me._HoraExOral = value
        End Set
    End Property
    Public Property SalaExOral() As String
        Get
            Return Me._SalaExOral
        End Get
        Set(ByVal value As String)
            Me._SalaExOral = value
        End Set
    End Property
    ''' <summary>
    ''' The flag and the oral fields are independent: setting it to False does not clear DataExOral,
    ''' HoraExOral or SalaExOral, and setting those does not set it.
    ''' </summary>
    Public Property SujeitoExameOral() As Boolean
        Get
            Return Me._SujeitoExameOral
        End Get
        Set(ByVal value As Boolean)
            Me._SujeitoExameOral = value
        End Set
    End Property
    Public Property ListaSala() As List(Of DTOSala)
        Get
            Return Me._ListaSala
        End Get
        Set(ByVal value As List(Of DTOSala))
            Me._ListaSala = value
        End Set
    End Property
#End Region

End Class
End Namespace
