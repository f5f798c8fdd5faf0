Namespace DALDTOs
''' <summary>
''' One summary entry with its date, text and TipoSumario, linked to FK_Professor, FK_Turma and an
''' AnoLectivo integer.
''' </summary>
Public Class DTOsumarioDTurmaDCurso

#Region "Atributos"
    Private _PK_SumarioDTurmaDCurso As Integer
    ''' <summary>
    ''' DataSumario is a non-nullable Date that equals Date.MinValue when unset. AnoLectivo is a
    ''' separate Integer, and this class does not derive one from the other.
    ''' </summary>
    Private _DataSumario As Date
    Private _Sumario As String
    Private _FK_Professor As Integer
    Private _FK_Turma As Integer
    ''' <summary>
    ''' TipoSumario is free text; no set of allowed values is enforced here.
    ''' </summary>
    Private _TipoSumario As String
    Private _AnoLectivo As Integer
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves the four integers at 0, DataSumario at Date.MinValue and Sumario and TipoSumario at
    ''' Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' FK_Professor and FK_Turma are adjacent integers, so swapping them at a call site compiles;
    ''' AnoLectivo comes last.
    ''' </summary>
    Public Sub New(ByVal PK_SumarioDTurmaDCurso As Integer, ByVal DataSumario As Date, ByVal Sumario As String, ByVal FK_Professor As Integer, ByVal FK_Turma As Integer, ByVal TipoSumario As String, ByVal AnoLectivo As Integer)
        Me._PK_SumarioDTurmaDCurso = PK_SumarioDTurmaDCurso
        Me._DataSumario = DataSumario
        Me._Sumario = Sumario
        Me._FK_Professor = FK_Professor
        Me._FK_Turma = FK_Turma
        Me._TipoSumario = TipoSumario
        Me._AnoLectivo = AnoLectivo
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_SumarioDTurmaDCurso() As Integer
        Get
            Return Me._PK_SumarioDTurmaDCurso
        End Get
        Set(ByVal value As Integer)
            Me._PK_SumarioDTurmaDCurso = value
        End Set
    End Property
    Public Property DataSumario() As Date
        Get
            Return Me._DataSumario
        End Get
        Set(ByVal value As Date)
            Me._DataSumario = value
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
    Public Property FK_Professor() As Integer
        Get
            Return Me._FK_Professor
        End Get
        Set(ByVal value As Integer)
            Me._FK_Professor = value
        End Set
    End Property
    Public Property FK_Turma() As Integer
        Get
            Return Me._FK_Turma
        End Get
        Set(ByVal value As Integer)
            Me._FK_Turma = value
        End Set
    End Property
    Public Property TipoSumario() As String
        Get
            Return Me._TipoSumario
        End Get
        Set(ByVal value As String)
            Me._TipoSumario = value
        End Set
    End Property
    Public Property AnoLectivo() As Integer
        Get
            Return Me._AnoLectivo
        End Get
        Set(ByVal value As Integer)
            Me._AnoLectivo = value
        End Set
    End Property
#End Region

End Class
End Namespace
