Imports GalmelioDal.DALIDENT
Imports RecorrenteService.DALDTOs

Namespace Services
''' <summary>
''' Exams are addressed by epoch name and year.
''' </summary>
Public Interface ICalendarioER
    Function CarregaExamesDaEpoca(nomeEpoca As String, ano As Integer) As List(Of DTOExameCalendario)
    Sub GuardaAlteracoesExame(nomeDisciplina As String, exame As DTOExameCalendario, nomeEpoca As String, ano As Integer)
    Sub ApagaExamesSemInscricoes()
    ''' <summary>
    ''' The new module ids arrive as one String, and the result is also a String.
    ''' </summary>
    Function AlteraCodigoExame(exame As DTOExameCalendario, nomeEpoca As String, ano As Integer, newIDsModulos As String) As String
    ''' <summary>
    ''' Returns the students linked to one exam.
    ''' </summary>
    Function CarregaAlunosDoExame(nomeDisciplina As String, exame As DTOExameCalendario, nomeEpoca As String, ano As Integer) As List(Of IdentAluno)
End Interface
End Namespace
