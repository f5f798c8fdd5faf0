Namespace DALDTOs
''' <summary>
''' Six private fields, each behind a read-write property with no checks, so any value passes
''' straight through. That includes Nothing for the three strings.
''' </summary>
Public Class DTODirectorTurma

#Region "Atributos"
    Private _FK_Professor As Integer
    Private _Nome As String
    Private _DiaAtendimento As Integer
    Private _DiaAtendimentoTexto As String
    Private _FK_TempoAtendimento As Integer
    Private _HoraAtendimento As String
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves every field at its type default: the three integers read 0 and the three strings read
    ''' Nothing until a setter is called.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Copies each argument into the field of the same name, in parameter order. The numeric day
    ''' and its text form arrive as separate arguments, and nothing here keeps them consistent.
    ''' </summary>
    Public Sub New(ByVal FK_Professor As Integer, ByVal Nome As String, ByVal DiaAtendimento As Integer, ByVal DiaAtendimentoTexto As String, ByVal FK_TempoAtendimento As Integer, ByVal HoraAtendimento As String)
        Me._FK_Professor = FK_Professor
        Me._Nome = Nome
        Me._DiaAtendimento = DiaAtendimento
        Me._DiaAtendimentoTexto = DiaAtendimentoTexto
        Me._FK_TempoAtendimento = FK_TempoAtendimento
        Me._HoraAtendimento = HoraAtendimento
    End Sub
#End Region

#Region "Propriedades"
    Public Property FK_Professor() As Integer
        Get
            Return Me._FK_Professor
        End Get
        Set(ByVal value As Integer)
            Me._FK_Professor = value
        End Set
    End Property
    Public Property Nome() As String
        Get
            Return Me._Nome
        End Get
        Set(ByVal value As String)
            Me._Nome = value
        End Set
    End Property
    ''' <summary>
    ''' Any Integer is kept as given; no range is enforced, and setting it never updates
    ''' DiaAtendimentoTexto.
    ''' </summary>
    Public Property DiaAtendimento() As Integer
        Get
            Return Me._DiaAtendimento
        End Get
        Set(ByVal value As Integer)
            Me._DiaAtendimento = value
        End Set
    End Property
    Public Property DiaAtendimentoTexto() As String
        Get
            Return Me._DiaAtendimentoTexto
        End Get
        Set(ByVal value As String)
            Me._DiaAtendimentoTexto = value
        End Set
    End Property
    Public Property FK_TempoAtendimento() As Integer
        Get
            Return Me._FK_TempoAtendimento
        End Get
        Set(ByVal value As Integer)
            Me._FK_TempoAtendimento = value
        End Set
    End Property
    ''' <summary>
    ''' Kept as text, so no time format is parsed or validated here; whatever string the caller
    ''' supplies is returned unchanged.
    ''' </summary>
    Public Property HoraAtendimento() As String
        Get
            Return Me._HoraAtendimento
        End Get
        Set(ByVal value As String)
            Me._HoraAtendimento = value
        End Set
    End Property
#End Region

End Class
End Namespace
