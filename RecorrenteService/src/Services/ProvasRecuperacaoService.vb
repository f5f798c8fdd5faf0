Namespace Services
''' <summary>
''' Serviço das provas de recuperação. O ecrã MenuEpocaRecuperacao só o instancia; as épocas e
''' exames são tratados por EpocasRecuperacaoService e InscricaoEpocaRecuperacaoService.
''' </summary>
Public Class ProvasRecuperacaoService
End Class
End Namespace
