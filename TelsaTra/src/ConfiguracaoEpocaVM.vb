' Keeps one school year's recovery exam periods in memory, loading them from the service in the
' constructor and reloading them after each save. Callers read and check names against this cached
' list rather than the service. Deletion goes through the service and trims the cache itself only
' when the service returns an empty string.
Imports TelsaTraDAL
Imports RecorrenteService
Imports RecorrenteService.DALDTOs
Imports entidadeDAL = TelsaTraDAL.DAL
Imports us = RecorrenteService.Services

Public Class ConfiguracaoEpocaVM
    Private sBDEpocaRecuperacao As us.IEpocasDeRecuperacao = New us.EpocasRecuperacaoService()

    Private _anoLectivo As Integer
    Private _listaEpocas As List(Of DTOEpocaRecuperacao)

    Public Sub New(ByVal anoLectivo As Integer)
        _anoLectivo = anoLectivo
        ' The list is loaded once here, and every later read uses this cached copy until
        ' GuardaEpoca or ApagaEpoca changes it.
        _listaEpocas = sBDEpocaRecuperacao.CarregaEpocasAnoLectivo(_anoLectivo)
    End Sub

    Public Function DaListaEpocas() As List(Of DTOEpocaRecuperacao)
        Return _listaEpocas
    End Function

    Public Sub GuardaEpoca(ByVal nomeEpoca As String,
                           ByVal activa As Boolean, ByVal bloqueada As Boolean)
        Dim e As New DTOEpocaRecuperacao(nomeEpoca, activa, bloqueada)
        sBDEpocaRecuperacao.GravaEpocaActiva(_anoLectivo, e)
        ' Reloads the whole list instead of appending e, so the cache holds exactly what the
        ' service returns after the write.
        _listaEpocas = sBDEpocaRecuperacao.CarregaEpocasAnoLectivo(_anoLectivo)
    End Sub

    Public Function VerificaSePodeGuardarNovaEpoca(ByVal nomeEpoca As String) As Boolean
        ' Only the cached list is searched, so a period stored elsewhere since the last load is
        ' not detected.
        Dim e As DTOEpocaRecuperacao = _listaEpocas.Find(Function(x) x.NomeEpoca = nomeEpoca)
        Return e Is Nothing
    End Function

    Public Function DaEpocaActiva() As entidadeDAL.EpocaRecuperacao
        Return sBDEpocaRecuperacao.CarregaEpocaActiva()
    End Function

    Public Function ApagaEpoca(ByVal e As DTOEpocaRecuperacao) As String
        Dim result As String = sBDEpocaRecuperacao.ApagaEpoca(e.NomeEpoca, _anoLectivo)
        ' Any non-empty result is passed back unchanged and leaves the cache as it was. RemoveAll
        ' drops every entry with that name.
        If result = "" Then _listaEpocas.RemoveAll(Function(x) x.NomeEpoca = e.NomeEpoca)
        Return result
    End Function

End Class
