' Wraps one recovery-exam season and school year for a screen. The constructor loads that season's
' exam calendar once and caches it. For teacher users, the cache keeps only exams that list that
' teacher. The discipline list, the per-discipline exam list and the oral-exam email all read this
' cached list. Loading enrolments, saving grades, moving an enrolment to another exam, updating
' grades and the Excel export go straight to the evaluation service with the season name and year.
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Web.WebGui
Imports RecorrenteService.EMAIL

Public Class AvalicoesRecuperacaoVM
    Dim sCalendarioService As ICalendarioER = New CalendarioERecuperacaoService
    Dim sAvaliacaoService As IAvaliacaoERecup = New AvaliacaoERecuperacaoService
    Dim _epoca As DTOEpocaRecuperacao
    Dim _ano As Integer
    ''' <summary>
    ''' Filled only in the constructor, so lookups never see calendar changes made after this
    ''' instance was built.
    ''' </summary>
    Dim _listaExames As List(Of DTOExameCalendario)


    Public Sub New(epoca As DTOEpocaRecuperacao, ano As Integer)
        _ano = ano
        _epoca = epoca
        _listaExames = sCalendarioService.CarregaExamesDaEpoca(_epoca.NomeEpoca, ano)
        If UserHelper.TipoUtilizadorProgramaProfessor Then
            ' Drops every exam whose ListaProfessores has no entry matching the logged-in
            ' teacher's key; an exam with an empty teacher list is dropped too.
            _listaExames.RemoveAll(Function(x) x.ListaProfessores.Any(Function(f) f.Pk_Professor = UserHelper.UtilizadorProgramaPKProfessor) = False)
        End If
    End Sub

    Public Function DaListaDisciplinas() As List(Of DTODisciplinaSujeitaExame)

        ' One DTO per distinct discipline name, so a discipline with several modules appears once.
        Dim listDisciplinas As IEnumerable(Of String) = _listaExames.Select(Function(x) x.Disciplina).Distinct()
        Dim listaDTO As New List(Of DTODisciplinaSujeitaExame)
        For Each itemDisciplina As String In listDisciplinas
            listaDTO.Add(New DTODisciplinaSujeitaExame(itemDisciplina))
        Next
        Return listaDTO
    End Function

    Public Function DaListaExamesPorDisciplina(nomeDisciplina As String) As List(Of DTOExamesRecuperacaoDisciplina)
        Dim listExames As List(Of DTOExameCalendario) = _listaExames.FindAll(Function(x) x.Disciplina = nomeDisciplina)
        Dim listaDTO As New List(Of DTOExamesRecuperacaoDisciplina)

        For Each item As DTOExameCalendario In listExames
            Dim professor As String = ""
            ' The first listed teacher becomes the display name, empty when there is none, while
            ' the full list is still passed along.
            If item.ListaProfessores.Count > 0 Then
                professor = item.ListaProfessores.Item(0).Nome
            End If
            ' Exams whose written-exam date comes back as "" from IfDefaultDataReturnVal are left
            ' out, so only exams with a written date are listed.
            If New UtilService().IfDefaultDataReturnVal(item.DataExEscrito, "") <> "" Then
                listaDTO.Add(New DTOExamesRecuperacaoDisciplina(item.Modulo, item.DataExEscrito, item.HoraExEscrito, item.SalaExEscrito, professor, item.ListaProfessores, item.DataExOral, item.HoraExOral, item.SalaExOral, item.SujeitoExameOral, item.ListaSala))
            End If
        Next
        ' Sorted by written-exam date, earliest first.
        Return listaDTO.OrderBy(Function(x) x.DataExEscrito).ToList
    End Function

    Public Function DaListaAlunosInscritosExame(disciplina As String, modulo As String) As List(Of DTOAvaliacaoInscricoesERecuperacao)
        ' Read fresh from the service on each call, not from the cached calendar.
        Return sAvaliacaoService.CarregaAlunosMatriculadosExame(disciplina, modulo, _epoca.NomeEpoca, _ano)
    End Function



    Public Sub GuardaAvaliacao(disciplina As String, modulo As String, inscricao As DTOAvaliacaoInscricoesERecuperacao)
        sAvaliacaoService.GuardaAvaliacoes(disciplina, modulo, _epoca.NomeEpoca, _ano, inscricao)
    End Sub

    Public Sub GuardaClassificacaoFinal(disciplina As String, modulo As String, inscricao As DTOAvaliacaoInscricoesERecuperacao)
        sAvaliacaoService.GuardaClassificacaoFinal(disciplina, modulo, _epoca.NomeEpoca, _ano, inscricao)
    End Sub

    Public Sub ActualizaHabilitacoesPelosExames()
        sAvaliacaoService.ActualizarNotasHabilitacoes(_epoca.NomeEpoca, _ano)
    End Sub

    Public Sub AlteraExameDaInscricao(disciplina As String, modulo As String, inscricao As DTOAvaliacaoInscricoesERecuperacao, idGrupo As Integer)
        ' The inscription is moved using idGrupo together with this season and year.
        sAvaliacaoService.ActualizaExameNaInscricao(disciplina, modulo, _epoca.NomeEpoca, _ano, inscricao, idGrupo)
    End Sub


    Public Function ToExcel() As Byte()
        ' Covers every enrolment of the season and year, not just one discipline or module.
        Dim result = sAvaliacaoService.CarregaAlunosMatriculadosEpoca(_epoca.NomeEpoca, _ano)
        Return result.ExportToNewByteArrayExcel()
    End Function

    Public Function EnviaEmail(inscricao As DTOAvaliacaoInscricoesERecuperacao, disciplina As String, modulo As String) As String
        Dim ret As String

        ' The student's address is looked up by process number on each call.
        Dim email As String = New GalmelioDal.DALIDENT.IdentAluno(GalmelioDal.DALIDENT.IdentAluno.Columns.NumeroProcesso, inscricao.Processo).Email

        ' Returns a message string: the mail service's result, a reason text, or "" when the
        ' student is not admitted to the oral exam.
        If email Is Nothing OrElse email = "" Then
            ret = "O aluno não tem o email configurado."
        Else
            Dim item As DTOExameCalendario = _listaExames.Find(Function(x) x.Disciplina = disciplina And x.Modulo = modulo)
            ' Checks run in order: address present, admitted to oral, written grade present, final
            ' grade absent; e.g. NotaEscrita "12" with Nota "" sends the notice, while Nota "14"
            ' returns the final-grade message.
            If Not item.SujeitoExameOral Then
                'Não se deve enviar pois o aluno não é admitido à prova oral
                ret = ""
            Else
                If inscricao.NotaEscrita Is Nothing OrElse inscricao.NotaEscrita = "" Then
                    'Não se deve enviar pois o aluno não teve classificação na prova escrita
                    ret = "O Aluno ainda não obteve uma classificação a prova escrita."
                Else
                    If inscricao.Nota IsNot Nothing AndAlso inscricao.Nota <> "" Then
                        'Não se deve enviar pois o aluno já realizou a prova oral
                        ret = "O Aluno já obteve uma classificação final."
                    Else
                        ' Se chegar aqui, já possui classificação na prova escrita e ainda não fez a oral
                        ret = New EmailService().SendConvocatoriaParaExameOral(
                                    UserHelper.EscolaNomeEscolaImpressao,
                                    UserHelper.EmailSMTP,
                                    UserHelper.EmailLoginSMTP,
                                    UserHelper.EmailPasswSMTP,
                                    UserHelper.EmailPortaSMTP,
                                    UserHelper.EmailEnableSSL,
                                    UserHelper.EmailUseDefaultCredentials,
                                    "Convocatória para prova oral",
                                    UserHelper.EscolaEmailEscola,
                                    email,
                                    "Serve a presente mensagem para informar que se encontra admitido à prova oral do exame de " & disciplina & ", módulo " & modulo & ", tendo tido uma avaliação de " & inscricao.NotaEscrita & " valores na prova escrita." &
                                    vbNewLine &
                                    "A prova oral está marcada para " & item.DataExOral.To_ddmmyyyy_ZeroPadded() & ", às " & item.HoraExOral & "." &
                                    vbNewLine &
                                    vbNewLine &
                                    UserHelper.EscolaNomeEscolaImpressao
                                    )
                    End If
                End If
            End If

        End If
        Return ret
    End Function

End Class
