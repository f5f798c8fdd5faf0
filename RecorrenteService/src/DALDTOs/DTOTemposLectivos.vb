Namespace DALDTOs
''' <summary>
''' One numbered Tempo of a given FK_AnoLectivo, with its start and end times kept as text.
''' </summary>
Public Class DTOTemposLectivos

#Region "Atributos"
    Private _PK_AnoLectivoTempoLectivo As Integer
    Private _FK_AnoLectivo As Integer
    Private _Tempo As Integer
    ''' <summary>
    ''' HoraInicio and HoraTermo are strings, not TimeSpan or Date, so their format is not checked
    ''' and nothing ensures the start comes before the end. Text comparison orders them correctly
    ''' only with consistent zero-padding: "09:00" sorts before "10:00", but "9:00" sorts after
    ''' "10:00" because '9' is greater than '1'.
    ''' </summary>
    Private _HoraInicio As String
    Private _HoraTermo As String
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves the three integers at 0 and both time strings at Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
    Public Sub New(ByVal PK_AnoLectivoTempoLectivo As Integer, ByVal FK_AnoLectivo As Integer, ByVal Tempo As Integer, ByVal HoraInicio As String, ByVal HoraTermo As String)
        Me._PK_AnoLectivoTempoLectivo = PK_AnoLectivoTempoLectivo
        Me._FK_AnoLectivo = FK_AnoLectivo
        Me._Tempo = Tempo
        Me._HoraInicio = HoraInicio
        Me._HoraTermo = HoraTermo
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_AnoLectivoTempoLectivo() As Integer
        Get
            Return Me._PK_AnoLectivoTempoLectivo
        End Get
        Set(ByVal value As Integer)
            Me._PK_AnoLectivoTempoLectivo = value
        End Set
    End Property
    Public Property FK_AnoLectivo() As Integer
        Get
            Return Me._FK_AnoLectivo
        End Get
        Set(ByVal value As Integer)
            Me._FK_AnoLectivo = value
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
    Public Property HoraInicio() As String
        Get
            Return Me._HoraInicio
        End Get
        Set(ByVal value As String)
            Me._HoraInicio = value
        End Set
    End Property
    Public Property HoraTermo() As String
        Get
            Return Me._HoraTermo
        End Get
        Set(ByVal value As String)
            Me._HoraTermo = value
        End Set
    End Property
#End Region

End Class
End Namespace
