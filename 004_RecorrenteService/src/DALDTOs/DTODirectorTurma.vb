Namespace DALDTOs
Public Class DTODirectorTurma

#Region "Atributos"
    Private _FK_Professor As Integer
    Private _Nome As String
    Private _DiaAtendimento As Integer
    Private _DiaAtendimentoTexto As String
    Private _HoraAtendimento As String
    Private _Professor As Object
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
    Public Sub New(ByVal FK_Professor As Integer, ByVal Nome As String, ByVal DiaAtendimento As Integer, ByVal DiaAtendimentoTexto As String, ByVal HoraAtendimento As String, ByVal Professor As Object)
        Me._FK_Professor = FK_Professor
        Me._Nome = Nome
        Me._DiaAtendimento = DiaAtendimento
        Me._DiaAtendimentoTexto = DiaAtendimentoTexto
        Me._HoraAtendimento = HoraAtendimento
        Me._Professor = Professor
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
    Public Property HoraAtendimento() As String
        Get
            Return Me._HoraAtendimento
        End Get
        Set(ByVal value As String)
            Me._HoraAtendimento = value
        End Set
    End Property
    Public Property Professor() As Object
        Get
            Return Me._Professor
        End Get
        Set(ByVal value As Object)
            Me._Professor = value
        End Set
    End Property
#End Region

End Class
End Namespace
