Namespace DALDTOs
''' <summary>
''' A per-date entry made of a Date, a Boolean flag and a list of DTOHorarioDatasDetalhes rows. Only
''' a parameterless constructor is offered, so values are set through the properties.
''' </summary>
Public Class DTOHorarioDatas

#Region "Atributos"
    Private _naoHaAulas As Boolean
    Private _Data As Date
    ''' <summary>
    ''' Initialised so that DetalhesHorario is an empty list, not Nothing, until a setter replaces
    ''' it.
    ''' </summary>
    Private _DetalhesHorario As New List(Of DTOHorarioDatasDetalhes)
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub
#End Region

#Region "Propriedades"
    ''' <summary>
    ''' Defaults to False. Nothing ties this flag to whether DetalhesHorario is empty, so the two
    ''' can disagree.
    ''' </summary>
    Public Property naoHaAulas() As Boolean
        Get
            Return Me._naoHaAulas
        End Get
        Set(ByVal value As Boolean)
            Me._naoHaAulas = value
        End Set
    End Property
    Public Property Data() As Date
        Get
            Return Me._Data
        End Get
        Set(ByVal value As Date)
            Me._Data = value
        End Set
    End Property
    Public Property DetalhesHorario() As List(Of DTOHorarioDatasDetalhes)
        Get
            Return Me._DetalhesHorario
        End Get
        Set(ByVal value As List(Of DTOHorarioDatasDetalhes))
            Me._DetalhesHorario = value
        End Set
    End Property
#End Region

End Class
End Namespace
