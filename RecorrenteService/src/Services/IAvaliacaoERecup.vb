Imports RecorrenteService.DALDTOs

Namespace Services
''' <summary>
''' Each operation, except ActualizarNotasHabilitacoes, names one exam by discipline, module, epoch
''' name and year, so callers must pass the same four values when loading and saving.
''' </summary>
Public Interface IAvaliacaoERecup

    Function CarregaAlunosMatriculadosExame(disciplina As String, modulo As String, nomeEpoca As String, ano As Integer) As List(Of DTOAvaliacaoInscricoesERecuperacao)
    Sub GuardaAvaliacoes(disciplina As String, modulo As String, nomeEpoca As String, ano As Integer, inscricao As DTOAvaliacaoInscricoesERecuperacao)
    Sub ActualizarNotasHabilitacoes(nomeEpoca As String, ano As Integer)
    Sub ActualizaExameNaInscricao(disciplina As String, modulo As String, nomeEpoca As String, ano As Integer, inscricao As DTOAvaliacaoInscricoesERecuperacao, idGrupo As Integer)
    Sub GuardaClassificacaoFinal(disciplina As String, modulo As String, nomeEpoca As String, ano As Integer, inscricao As DTOAvaliacaoInscricoesERecuperacao)
    ''' <summary>
    ''' Returns a raw DataTable for a whole epoch, unlike the typed list above.
    ''' </summary>
    Function CarregaAlunosMatriculadosEpoca(nomeEpoca As String, ano As Integer) As DataTable
End Interface
End Namespace
