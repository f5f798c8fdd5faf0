' Holds the exam registrations of one recovery period in memory. It lets a screen list students,
' read and replace each student's exam choices, and export everything as a spreadsheet. The
' constructor loads the registrations, filtered by the professor's key for a class director and
' with 0 otherwise. A student not yet loaded must first be added to the cache by
' GeraNovoRegistoParaExames before GuardaInscricaoAluno can find and save them. Lookups by
' processo use Find, which takes the first matching entry.
Imports GalmelioDestaques
Imports RecorrenteService
Imports RecorrenteService.DALDTOs
Imports us = RecorrenteService.Services

Public Class InscricaoEpocaRecuperacaoVM
    Private sInscricaoService As us.IInscricoesEpocaRecup = New us.InscricaoEpocaRecuperacaoService()
    Private _epoca As DTOEpocaRecuperacao
    Private _ano As Integer

    Private _inscricoes As List(Of DTOInscricaoAlunoExame)

    Public Sub New(ByVal epoca As DTOEpocaRecuperacao, ByVal ano As Integer, ByVal periodo As Integer)
        _ano = ano
        _epoca = epoca
        ' periodo is used only for this load and is not kept.
        If UserHelper.TipoUtilizadorProgramaDirectorTurma Then
            _inscricoes = sInscricaoService.DaIncricoesExames(epoca.NomeEpoca, ano, periodo, UserHelper.UtilizadorProgramaPKProfessor)
        Else
            _inscricoes = sInscricaoService.DaIncricoesExames(epoca.NomeEpoca, ano, periodo, 0)
        End If
    End Sub

    Public Function DaListaAlunosInscritos() As List(Of DTOAlunoInscrito)
        Dim l As New List(Of DTOAlunoInscrito)
        For Each ie As DTOInscricaoAlunoExame In _inscricoes
            Dim novoAlunoInscrito As New DTOAlunoInscrito(ie.Processo, ie.NomeAluno, ie.IdAluno)

            ' Each registration yields a new instance, so repeated processos collapse into one
            ' entry only to the extent that DTOAlunoInscrito's equality compares its values.
            If l.Contains(novoAlunoInscrito) Then 'Verificar se já não está na lista
            Else
                l.Add(novoAlunoInscrito)
            End If
        Next
        Return l
    End Function

    Public Function DaListaExames(ByVal processo As Integer) As List(Of DTOExamesDoAluno)
        ' Concatenates the exams of every registration with this processo, so a student added
        ' twice gets both lists. An unknown processo gives an empty list.
        Dim li As List(Of DTOInscricaoAlunoExame) = _inscricoes.FindAll(Function(x) x.Processo = processo)
        Dim l As New List(Of DTOExamesDoAluno)
        For Each ie As DTOInscricaoAlunoExame In li
            l.AddRange(ie.ListaExames)
        Next
        Return l
    End Function

    Public Function VerificaSeAlunoJaInscrito(ByVal processo As Integer) As Boolean
        Dim ins As DTOInscricaoAlunoExame = _inscricoes.Find(Function(x) x.Processo = processo)
        If Not ins Is Nothing Then Return True Else Return False
    End Function

    Public Function VerificaSeProcessoValido(ByVal txtProcesso As String) As Boolean
        ' IsNumeric accepts decimal text, and Math.Round uses banker's rounding: "12.5" becomes 12
        ' and "13.5" becomes 14.
        If Not IsNumeric(txtProcesso) Then Return False
        Dim valor As Double = Math.Round(CDbl(txtProcesso))
        ' Checked before CInt so out-of-range input returns False instead of overflowing. For
        ' example, "3000000000" fails here.
        If valor > Integer.MaxValue OrElse valor < Integer.MinValue Then Return False
        Return sInscricaoService.VerificaSeProcessoValido(CInt(valor))
    End Function

    Public Function VerificaSeTemExames(ByVal processo As Integer) As Boolean
        ' Builds a temporary registration only to test for exams. It is not added to _inscricoes.
        Return sInscricaoService.ConstroiObjectoTemporarioParaAluno(processo, _ano).ListaExames.Any
    End Function

    Public Function GeraNovoRegistoParaExames(ByVal processo As Integer) As DTOAlunoInscrito
        ' A class director may add only students of their own class. Otherwise Nothing is
        ' returned, and callers must handle that.
        If UserHelper.TipoUtilizadorProgramaDirectorTurma AndAlso
            Not us.InscricaoEpocaRecuperacaoService.VerificaAlunoNaDirecaoTurma(processo, UserHelper.UtilizadorProgramaPKProfessor, UserHelper.AnoLectivoInteiro) Then
            Return Nothing
        End If
        Dim n As DTOInscricaoAlunoExame = sInscricaoService.ConstroiObjectoTemporarioParaAluno(processo, _ano)
        ' Added to the cache only, with nothing saved until GuardaInscricaoAluno. Calling this
        ' twice for one processo adds two entries, and later lookups see the first.
        _inscricoes.Add(n)
        Return New DTOAlunoInscrito(n.Processo, n.NomeAluno, n.IdAluno)
    End Function

    Public Sub GuardaInscricaoAluno(ByVal processo As Integer, ByVal lDisciplinas As List(Of DTOExamesDoAluno))
        ' processo must already be in _inscricoes, either loaded or added by
        ' GeraNovoRegistoParaExames.
        Dim inscr As DTOInscricaoAlunoExame = _inscricoes.Find(Function(x) x.Processo = processo)
        ' Replacing the list in memory as well as saving it means later DaListaExames and ToExcel
        ' calls show the new choices.
        inscr.ListaExames = lDisciplinas
        sInscricaoService.GuardaInscricao(inscr, _epoca.NomeEpoca, _ano)
    End Sub

    Public Function ToExcel() As Byte()
        ' Column order must match the order in which values are added below, because Rows.Add maps
        ' the array by position.
        Dim dt As New DataTable()
        dt.Columns.Add("Processo", GetType(String))
        dt.Columns.Add("Nome", GetType(String))
        dt.Columns.Add("Regime", GetType(String))
        dt.Columns.Add("Disciplina", GetType(String))
        dt.Columns.Add("10º Ano", GetType(String))
        dt.Columns.Add("1º Mód. 10º Ano", GetType(String))
        dt.Columns.Add("2º Mód. 10º Ano", GetType(String))
        dt.Columns.Add("3º Mód. 10º Ano", GetType(String))
        dt.Columns.Add("11º Ano", GetType(String))
        dt.Columns.Add("1º Mód. 11º Ano", GetType(String))
        dt.Columns.Add("2º Mód. 11º Ano", GetType(String))
        dt.Columns.Add("3º Mód. 11º Ano", GetType(String))
        dt.Columns.Add("12º Ano", GetType(String))
        dt.Columns.Add("1º Mód. 12º Ano", GetType(String))
        dt.Columns.Add("2º Mód. 12º Ano", GetType(String))
        dt.Columns.Add("3º Mód. 12º Ano", GetType(String))
        dt.AcceptChanges()

        For Each iae As DTOInscricaoAlunoExame In _inscricoes
            For Each eda As DTOExamesDoAluno In iae.ListaExames
                ' Disciplines with no exam or module flag set are skipped, so each row is one
                ' discipline with at least one X.
                If eda.Mod1 = False And
                  eda.Mod2 = False And
                  eda.Mod3 = False And
                  eda.Mod4 = False And
                  eda.Mod5 = False And
                  eda.Mod6 = False And
                  eda.Mod7 = False And
                  eda.Mod8 = False And
                  eda.Mod9 = False And
                  eda.exameAno10 = False And
                  eda.exameAno11 = False And
                  eda.exameAno12 = False Then
                Else
                    Dim l As New List(Of String)
                    l.Add(CStr(iae.Processo)) ' processo 
                    l.Add(iae.NomeAluno) ' nome
                    l.Add(eda.Situacao) 'regime
                    l.Add(eda.NomeDisciplina)
                    ' Mod1 to Mod3 fall under the 10th year, Mod4 to Mod6 under the 11th, and Mod7
                    ' to Mod9 under the 12th, each after that year's exam flag.
                    l.Add(If(eda.exameAno10, "X", ""))
                    l.Add(If(eda.Mod1, "X", ""))
                    l.Add(If(eda.Mod2, "X", ""))
                    l.Add(If(eda.Mod3, "X", ""))
                    l.Add(If(eda.exameAno11, "X", ""))
                    l.Add(If(eda.Mod4, "X", "")) 'ano11
                    l.Add(If(eda.Mod5, "X", "")) 'ano11
                    l.Add(If(eda.Mod6, "X", "")) 'ano11
                    l.Add(If(eda.exameAno12, "X", ""))
                    l.Add(If(eda.Mod7, "X", ""))
                    l.Add(If(eda.Mod8, "X", ""))
                    l.Add(If(eda.Mod9, "X", ""))
                    dt.Rows.Add(l.ToArray)
                End If
            Next
        Next
        Return dt.ExportToNewByteArrayExcel
    End Function


End Class
