Namespace DALDTOs
''' <summary>
''' Has only a parameterless constructor and eight pass-through properties: five Integers and three
''' Strings, filled one by one through the setters.
''' </summary>
Public Class DTOFaltasAlunoDisciplinaDiscriminado

#Region "Atributos"
    Private _PK_LinhaMatriculaFalta As Integer
    Private _FK_TipoFalta As Integer
    ''' <summary>
    ''' The date is held as text, so ordering instances by this property sorts character by
    ''' character, not by calendar order.
    ''' </summary>
    Private _Data_Falta As String
    Private _Tempo_Lectivo As Integer
    ''' <summary>
    ''' ID_TempoLectivo and Tempo_Lectivo are two separate Integers. This class neither links nor
    ''' checks them against each other.
    ''' </summary>
    Private _ID_TempoLectivo As Integer
    Private _Nome_Disciplina As String
    Private _FK_Disciplina As Integer
    ''' <summary>
    ''' Stored beside FK_TipoFalta with no check that the two agree; each is set independently.
    ''' </summary>
    Private _Abreviatura_Falta As String
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves the five Integers at 0 and the three Strings at Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_LinhaMatriculaFalta() As Integer
        Get
            Return Me._PK_LinhaMatriculaFalta
        End Get
        Set(ByVal value As Integer)
            Me._PK_LinhaMatriculaFalta = value
        End Set
    End Property
    Public Property FK_TipoFalta() As Integer
        Get
            Return Me._FK_TipoFalta
        End Get
        Set(ByVal value As Integer)
            Me._FK_TipoFalta = value
        End Set
    End Property
    Public Property Data_Falta() As String
        Get
            Return Me._Data_Falta
        End Get
        Set(ByVal value As String)
            Me._Data_Falta = value
        End Set
    End Property
    Public Property Tempo_Lectivo() As Integer
        Get
            Return Me._Tempo_Lectivo
        End Get
        Set(ByVal value As Integer)
            Me._Tempo_Lectivo = value
        End Set
    End Property
    Public Property ID_TempoLectivo() As Integer
        Get
            Return Me._ID_TempoLectivo
        End Get
        Set(ByVal value As Integer)
            Me._ID_TempoLectivo = value
        End Set
    End Property
    Public Property Nome_Disciplina() As String
        Get
            Return Me._Nome_Disciplina
        End Get
        Set(ByVal value As String)
            Me._Nome_Disciplina = value
        End Set
    End Property
    Public Property FK_Disciplina() As Integer
        Get
            Return Me._FK_Disciplina
        End Get
        Set(ByVal value As Integer)
            Me._FK_Disciplina = value
        End Set
    End Property
    Public Property Abreviatura_Falta() As String
        Get
            Return Me._Abreviatura_Falta
        End Get
        Set(ByVal value As String)
            Me._Abreviatura_Falta = value
        End Set
    End Property
#End Region

End Class
End Namespace
