Imports GalmelioDal.DALIDENT
Imports RecorrenteService.DALDTOs

Namespace Services
Public Interface IInscricoesEpocaRecup
    ''' <summary>
    ''' When idProfDT is omitted it is 0. The period is passed as an Integer next to the epoch name
    ''' and year.
    ''' </summary>
    Function DaIncricoesExames(nomeEpoca As String, ano As Integer, periodo As Integer, Optional idProfDT As Integer = 0) As List(Of DTOInscricaoAlunoExame)
    Function VerificaSeProcessoValido(proc As Integer) As Boolean
    ''' <summary>
    ''' Builds an enrolment object for one process number in a school year.
    ''' </summary>
    Function ConstroiObjectoTemporarioParaAluno(proc As Integer, anoLectivo As Integer) As DTOInscricaoAlunoExame
    Sub GuardaInscricao(inscricao As DTOInscricaoAlunoExame, nomeEpoca As String, ano As Integer)

End Interface
End Namespace
