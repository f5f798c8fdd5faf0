' Keeps an in-memory list of the exams for one recovery period and year, loaded once through the
' calendar service when the object is built. Each query and update finds an exam in that list by
' matching both the discipline name and the module code. Updates change the cached entry and also
' send the change to the service, so later queries see it without reloading. The list is never
' refreshed from the service after construction.
Imports GalmelioDal.DALIDENT
Imports RecorrenteService
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.NotasDTOs
Imports RecorrenteService.Services

Public Class CalendarioEpocaRecuperacaoVM
    ''' <summary>
    ''' Each instance creates its own service object, which is used for the cleanup, the load, the
    ''' student lookup and every save.
    ''' </summary>
    Private sCalendarioService As ICalendarioER = New CalendarioERecuperacaoService()
    Private _epoca As DTOEpocaRecuperacao
    Private _ano As Integer
    Private _listaExames As List(Of DTOExameCalendario)

    Public Sub New(epoca As DTOEpocaRecuperacao, ano As Integer)
        ' The service cleanup runs before the load, so the list is filled from whatever state
        ' remains after that call.
        sCalendarioService.ApagaExamesSemInscricoes()
        _ano = ano
        _epoca = epoca
        _listaExames = sCalendarioService.CarregaExamesDaEpoca(_epoca.NomeEpoca, ano)
    End Sub

    Public Function DaListaDisciplinas() As List(Of DTODisciplinaSujeitaExame)
        ' Discipline names are de-duplicated, so exams in A, A and B give two entries.
        Dim lsDisciplinas = _listaExames.Select(Function(x) x.Disciplina).Distinct()
        Dim lRet As List(Of DTODisciplinaSujeitaExame) = New List(Of DTODisciplinaSujeitaExame)

        For Each disc As String In lsDisciplinas
            lRet.Add(New DTODisciplinaSujeitaExame(disc))
        Next

        Return lRet
    End Function

    Public Function DaListaExamesPorDisciplina(nomeDisciplina As String) As List(Of DTOExamesRecuperacaoDisciplina)
        Dim ltExames As List(Of DTOExameCalendario) = _listaExames.FindAll(Function(x) x.Disciplina = nomeDisciplina)
        Dim lRet As New List(Of DTOExamesRecuperacaoDisciplina)

        For Each dtoex As DTOExameCalendario In ltExames
            Dim sPrimeiroProfessor As String = ""
            ' An exam with no teachers gets an empty string as its first-teacher value rather than
            ' failing on the index.
            If dtoex.ListaProfessores.Count > 0 THen sPrimeiroProfessor = dtoex.ListaProfessores(0).Nome
            lRet.Add(New DTOExamesRecuperacaoDisciplina(dtoex.Modulo, dtoex.DataExEscrito, dtoex.HoraExEscrito,
                                                        dtoex.SalaExEscrito, sPrimeiroProfessor,
                                                        dtoex.ListaProfessores,
                                                        dtoex.DataExOral,
                                                        dtoex.HoraExOral, dtoex.SalaExOral,
                                                        dtoex.SujeitoExameOral, dtoex.ListaSala))
        Next


        ' Results are ordered by written-exam date. Exams with equal dates keep their order from
        ' the cached list.
        Return lRet.OrderBy(Function(x) x.DataExEscrito).ToList
    End Function

    Public Function DaListaAlunosInscritosExame(dtoExame As DTOExamesRecuperacaoDisciplina,
                                                nomeDisciplina As String) As List(Of IdentAluno)
        Dim exame As DTOExameCalendario = _listaExames.Find(Function(x) x.Disciplina = nomeDisciplina And x.Modulo = dtoExame.Modulos)

        ' If no cached exam matches, an empty list is returned and the service is not called.
        If exame Is Nothing Then Return New List(Of IdentAluno)

        Return sCalendarioService.CarregaAlunosDoExame(nomeDisciplina, exame, _epoca.NomeEpoca, _ano)

    End Function

    Public Sub GravaInfoExames(dtoExame As DTOExamesRecuperacaoDisciplina, nomeDisciplina As String)
        ' If nothing matches, Remove below finds nothing to remove and the new entry is still
        ' added.
        Dim exame As DTOExameCalendario = _listaExames.Find(Function(x) x.Disciplina = nomeDisciplina And x.Modulo = dtoExame.Modulos)

        Dim dtoExameCalendario As DTOExameCalendario = New DTOExameCalendario(nomeDisciplina, dtoExame.Modulos,
                                                                              dtoExame.DataExEscrito,
                                                                              dtoExame.HoraExEscrito,
                                                                              dtoExame.SalaExEscrito,
                                                                              dtoExame.ListaProfessores,
                                                                              dtoExame.DataExOral,
                                                                              dtoExame.HoraExOral, dtoExame.SalaExOral,
                                                                              dtoExame.SujeitoExameOral,
                                                                              dtoExame.ListaSalas)

        ' Removing then adding puts the updated exam at the end of the list.
        _listaExames.Remove(exame)
        _listaExames.Add(dtoExameCalendario)

        sCalendarioService.GuardaAlteracoesExame(nomeDisciplina, dtoExameCalendario, _epoca.NomeEpoca, _ano)


    End Sub

    Public Function AlteraCodigoModulos(dtoExame As DTOExamesRecuperacaoDisciplina, nomeDisciplina As String, novoIDsMods As String) As String
        Dim exame As DTOExameCalendario = _listaExames.Find(Function(x) x.Disciplina = nomeDisciplina And x.Modulo = dtoExame.Modulos)

        ' An empty string means that no cached exam matched, so nothing was sent to the service.
        If exame Is Nothing Then Return ""

        Dim sNovoCod As String = sCalendarioService.AlteraCodigoExame(exame, _epoca.NomeEpoca, _ano, novoIDsMods)

        ' The cached entry takes the code returned by the service, so later lookups must pass the
        ' new module code.
        exame.Modulo = sNovoCod

        Return sNovoCod
    End Function

End Class
