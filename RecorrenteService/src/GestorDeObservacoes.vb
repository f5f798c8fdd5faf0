Imports GalmelioServices

''' <summary>
''' Classe de gestao de observacoes de impressos (Apostilamento)
''' </summary>
Public Class GestorDeObservacoes

  ''' <summary>
  ''' nome para identificar o documento na serializacao de dados
  ''' </summary>
  ''' <remarks></remarks>
  Private Const IDObserv As String = "OBSERVACOES_PARA_IMPRESSOS"

  ''' <summary>
  ''' retornar todos as observacoes existentes
  ''' </summary>
  ''' <returns></returns>
  Public Function GetObservacoes() As List(Of Observacoes)
    ' All notes are stored as one JSON list under IDObserv. Nothing means the list was never
    ' saved, so an empty list is returned.
    Dim lRet As List(Of Observacoes) = GalmelioServices.NewModelPersistence.DeSerializeModel(Of List(Of Observacoes))(IDObserv)

    If lRet Is Nothing Then
      Return New List(Of Observacoes)
    Else
      Return lRet
    End If
  End Function

  ''' <summary>
  ''' retorna somente as observacoes que estao ativas
  ''' </summary>
  ''' <returns></returns>
  Public Function GetObservacoesDisponiveis() As List(Of Observacoes)

    Dim lRet As List(Of Observacoes) = GalmelioServices.NewModelPersistence.DeSerializeModel(Of List(Of Observacoes))(IDObserv)

    If lRet Is Nothing Then
      Return New List(Of Observacoes)
    Else
      ' Inactive notes are left out.
      Return lRet.FindAll(Function(x) x.Ativa)
    End If

  End Function

  ''' <summary>
  ''' recupera o texto de UMA OBSERVACAO
  ''' </summary>
  ''' <param name="id"></param>
  ''' <returns></returns>
  Public Function GetDescricaoObservacao(ByVal id As String) As String
    Dim lRet As List(Of Observacoes) = GalmelioServices.NewModelPersistence.DeSerializeModel(Of List(Of Observacoes))(IDObserv)

    If lRet Is Nothing Then
      Return ""
    Else
      ' Exact string match on GuidID. An unknown id or a missing list gives "" instead of Nothing.
      Dim obs As Observacoes = lRet.Find(Function(x) x.GuidID = id)
      If obs Is Nothing Then Return ""
      Return obs.Descricao
    End If
  End Function

  ''' <summary>
  ''' salva a coleçao de observacoes
  ''' </summary>
  ''' <param name="lista"></param>
  Public Sub SaveObservacoes(ByVal lista As List(Of Observacoes))
    ' Replaces the whole stored list, so any note left out of lista is gone after saving.
    GalmelioServices.NewModelPersistence.SerializeModel(lista, IDObserv)
  End Sub

#Region "Classes"

  ''' <summary>
  ''' Classe de mapeio das observacoes existentes/editaveis
  ''' </summary>
  Public Class Observacoes
    ''' <summary>
    ''' GuidID is the key that GetDescricaoObservacao searches by.
    ''' </summary>
    Public Property GuidID As String
    Public Property Designacao As String
    Public Property Descricao As String
    Public Property Ativa As Boolean

  End Class

#End Region

End Class
