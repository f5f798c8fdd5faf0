Imports GalmelioDal.DALIDENT
Imports TelsaTraDAL.DAL

''' <summary>
''' Finds the possibly wrong make-up exam registrations of an epoch: a student may only register for modules
''' that are not passed in his qualification (grade below 10), so a registration whose subject is not in the
''' student's qualification, or whose modules are all passed there, is listed. Apaga deletes the chosen ones.
''' </summary>
Public Class DetetarInscricoesErradas

    Public Class Inscricao
        Public Property nome As String
        Public Property nomeEProcesso As String
        Public Property disciplinaEModulo As String
        Public Property i As InscricaoExame
    End Class

    Private ReadOnly _ano As Integer
    Private ReadOnly _nomeEpoca As String

    Public Sub New(ano As Integer, nomeEpoca As String)
        _ano = ano
        _nomeEpoca = nomeEpoca
    End Sub

    Public Function GetErrors() As List(Of Inscricao)
        Dim erros As New List(Of Inscricao)
        Dim epoca = TelsaTraDAL.DAL.DB.Select.From(EpocaRecuperacao.Schema).Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(_ano).And(EpocaRecuperacao.Columns.NomeEpoca).IsEqualTo(_nomeEpoca).ExecuteAsCollection(Of EpocaRecuperacaoCollection).FirstOrDefault
        If epoca Is Nothing Then Return erros

        For Each exame In TelsaTraDAL.DAL.DB.Select.From(ExameRecuperacao.Schema).Where(ExameRecuperacao.Columns.Fk_EpocaRecuperacao).IsEqualTo(epoca.Pk_EpocaRecuperacao).ExecuteAsCollection(Of ExameRecuperacaoCollection)
            Dim disciplina As New Disciplina(exame.Fk_Disciplina)
            For Each insc In TelsaTraDAL.DAL.DB.Select.From(InscricaoExame.Schema).Where(InscricaoExame.Columns.Fk_ExameRecuperacao).IsEqualTo(exame.Pk_ExameRecuperacao).ExecuteAsCollection(Of InscricaoExameCollection)
                If TemModulosPorFazer(insc.Fk_Aluno, exame) Then Continue For
                Dim aluno As New IdentAluno(insc.Fk_Aluno)
                erros.Add(New Inscricao With {.nome = aluno.Nome, .nomeEProcesso = aluno.Nome & " (" & aluno.NumeroProcesso & ")",
                                              .disciplinaEModulo = disciplina.NomeExtenso & " / " & exame.IDsModulos, .i = insc})
            Next
        Next
        Return erros
    End Function

    ''' <summary>True when the student's qualification holds the exam's subject with a module of the exam (its digits) below 10.</summary>
    Private Shared Function TemModulosPorFazer(idAluno As Integer, exame As ExameRecuperacao) As Boolean
        Dim habilitacao As New HabilitacoesRecorrente(HabilitacoesRecorrente.Columns.Fk_Aluno, idAluno)
        If habilitacao.IsNew Then Return False
        Dim habDisciplina = TelsaTraDAL.DAL.DB.Select.From(HabilitacoesRecorrenteDisciplina.Schema).Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente).IsEqualTo(habilitacao.Pk_HabilitacoesRecorrente).And(HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina).IsEqualTo(exame.Fk_Disciplina).And(HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina).IsEqualTo(exame.Fk_GrupoOpcaoDisciplinar).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinaCollection).FirstOrDefault
        If habDisciplina Is Nothing Then Return False
        Dim modulos = TelsaTraDAL.DAL.DB.Select.From(HabilitacoesRecorrenteDisciplinasModulo.Schema).Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).IsEqualTo(habDisciplina.Pk_HabilitacoesRecorrenteDisciplinas).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection).GetList
        Return modulos.Any(Function(m) m.Nota < 10 AndAlso If(exame.IDsModulos, "").Contains(CStr(m.Fk_Modulo)))
    End Function

    ''' <summary>Deletes the registrations and records the deletion in the log under the user.</summary>
    Public Shared Sub Apaga(lista As List(Of InscricaoExame), utilizador As String)
        If lista.Count = 0 Then Return
        Dim ids = lista.Select(Function(x) x.Pk_InscricaoExame).ToList()
        TelsaTraDAL.DAL.DB.Delete.From(InscricaoExame.Schema).Where(InscricaoExame.Columns.Pk_InscricaoExame).In(ids).Execute()
        Dim log = New Log With {.Assuntos = "APAGOU INSCRIÇÕES ERRADAS EXAME RECUPERAÇÃO",
                                .Descricao = "PK_InscricaoExame: " & String.Join(";", ids)}
        log.Save(utilizador)
    End Sub

End Class
