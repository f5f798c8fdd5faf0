Imports RecorrenteService.DALDTOs
Imports TelsaTraDAL.DAL

Namespace Services
''' <summary>
''' Epochs are listed and deleted per school year. The active epoch comes back as the data-layer
''' type, not the DTO.
''' </summary>
Public Interface IEpocasDeRecuperacao
    Function CarregaEpocasAnoLectivo(anoLectivo As Integer) As List(Of DTOEpocaRecuperacao)
    Sub GravaEpocaActiva(anoLectivo As Integer, novaEpoca As DTOEpocaRecuperacao)
    Function CarregaEpocaActiva() As EpocaRecuperacao
    Function ApagaEpoca(designacao As String, anoletivo As Integer) As String
End Interface
End Namespace
