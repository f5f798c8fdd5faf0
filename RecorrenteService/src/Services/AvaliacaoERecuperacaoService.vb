Imports RecorrenteService.DALDTOs
Imports TelsaTraDAL.DAL
Imports SubSonic
Imports GalmelioDal.DALIDENT
Imports System.ServiceModel.Activation
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports GalmelioServices.CheckSession
Imports GalmelioMais.Core.Enumerations
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core.Extensions.Collections


Namespace Services
    ''' <summary>
    ''' Reads and updates students' enrolments in recovery exams, and carries passing exam grades
    ''' over into per-module and per-subject grade records. Every per-exam method first finds the
    ''' recovery period by year and name, then strips a known suffix from the subject name to pick a
    ''' disciplinary group id, then loads the subject by its full name, and finally finds the exam
    ''' that matches the module string, subject, period and group. If any of these lookups finds
    ''' nothing, the call returns an empty result or saves nothing. The loading methods batch-fetch
    ''' student identities from a second data layer and join them to enrolment rows in memory. The
    ''' saving methods locate a single enrolment by the student's process number and that exam. No
    ''' state is kept between calls, and each method queries the database afresh.
    ''' </summary>
    Public Class AvaliacaoERecuperacaoService
        Implements IAvaliacaoERecup

        ''' <summary>
        ''' Returns one DTO per enrolment row of the matched exam. The list is empty when the
        ''' period, the subject or the exam cannot be found, or when the exam has no enrolments.
        ''' </summary>
        Public Function CarregaAlunosMatriculadosExame(ByVal disciplina As String, ByVal modulo As String, ByVal nomeEpoca As String, ByVal ano As Integer) As List(Of DTOAvaliacaoInscricoesERecuperacao) Implements IAvaliacaoERecup.CarregaAlunosMatriculadosExame

            Dim lDtoAvaliacaoERecup As New List(Of DTOAvaliacaoInscricoesERecuperacao)

            ' Takes the first period that matches both year and name. If several rows match, which
            ' one is used depends on the order the query returns them in.
            Dim EpocaRecup As EpocaRecuperacao = TelsaTraDAL.DAL.DB.Select().From(EpocaRecuperacao.Schema) _
                                                     .Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(ano) _
                                                     .And(EpocaRecuperacao.Columns.NomeEpoca).IsEqualTo(nomeEpoca) _
                                                     .ExecuteAsCollection(Of EpocaRecuperacaoCollection)().FirstOrDefault()

            Dim nomeCorrigidoDisciplina As String = disciplina
            Dim grupoDisciplinar As Integer = 0

            ' The three suffix checks are independent and each works on the original name. For "X
            ' (Esp. 12)" the group becomes 43 and the name becomes "X". With no suffix the group
            ' stays 0, so the exam query below then requires a group of 0. If a name held two
            ' suffixes, the later check would win for both the group and the stripped name.
            If disciplina.Contains(" (Geral 10/11)") Then
                grupoDisciplinar = 21
                nomeCorrigidoDisciplina = disciplina.Replace(" (Geral 10/11)", "")
            End If

            If disciplina.Contains(" (Esp. 10/11)") Then
                grupoDisciplinar = 24
                nomeCorrigidoDisciplina = disciplina.Replace(" (Esp. 10/11)", "")
            End If

            If disciplina.Contains(" (Esp. 12)") Then
                grupoDisciplinar = 43
                nomeCorrigidoDisciplina = disciplina.Replace(" (Esp. 12)", "")
            End If

            ' Loads the subject whose full name equals the stripped name. A key of 0 afterwards is
            ' taken to mean that no such subject exists.
            Dim DisciplinaDAL As New TelsaTraDAL.DAL.Disciplina(TelsaTraDAL.DAL.Disciplina.Columns.NomeExtenso, nomeCorrigidoDisciplina)

            ' Unlike the saving methods, this method checks the period only after loading the
            ' subject, so a missing period still costs one subject query before the empty list is
            ' returned.
            If DisciplinaDAL.Pk_Disciplina = 0 OrElse EpocaRecup Is Nothing Then
                Return lDtoAvaliacaoERecup
            End If

            ' The module is compared as the string the caller passed, so it must match the stored
            ' IDsModulos value exactly, for example "123" for a combined exam.
            Dim ExameRecup As ExameRecuperacao = TelsaTraDAL.DAL.DB.Select().From(ExameRecuperacao.Schema) _
                                                     .Where(ExameRecuperacao.Columns.IDsModulos).IsEqualTo(modulo) _
                                                     .And(ExameRecuperacao.Columns.Fk_Disciplina).IsEqualTo(DisciplinaDAL.Pk_Disciplina) _
                                                     .And(ExameRecuperacao.Columns.Fk_EpocaRecuperacao).IsEqualTo(EpocaRecup.Pk_EpocaRecuperacao) _
                                                     .And(ExameRecuperacao.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(grupoDisciplinar) _
                                                     .ExecuteAsCollection(Of ExameRecuperacaoCollection)().FirstOrDefault()
            If ExameRecup Is Nothing Then
                Return lDtoAvaliacaoERecup
            End If
            ' Enrolments are read as a DataTable rather than as entities so that optional columns
            ' can be read below with Try and a default value.
            Dim dtInscricoes As DataTable = TelsaTraDAL.DAL.DB.Select().From(InscricaoExame.Schema) _
                .Where(InscricaoExame.Columns.Fk_ExameRecuperacao).IsEqualTo(ExameRecup.Pk_ExameRecuperacao).ExecuteDataSet().Tables(0)

            ' The distinct student ids feed one IN query against the identity data layer, instead
            ' of one lookup per enrolment row.
            Dim lAlunosDaEpoca As List(Of Integer) = dtInscricoes.Distinct(InscricaoExame.Columns.Fk_Aluno)

            ' Students live behind a different DB object than the exam tables, so the two sets are
            ' matched in memory in the loop below.
            Dim lAlunos As List(Of IdentAluno) = GalmelioDal.DALIDENT.DB.Select().From(IdentAluno.Schema) _
                                                      .Where(IdentAluno.Columns.Pk_IdentAluno).In(lAlunosDaEpoca) _
                                                      .ExecuteAsCollection(Of IdentAlunoCollection)().GetList()

            For Each row As DataRow In dtInscricoes.Rows
                Dim fkAluno = CType(row(InscricaoExame.Columns.Fk_Aluno), Integer)

                ' Find returns Nothing when an enrolled student id has no identity record, and the
                ' next statement reads that student's fields directly.
                Dim aluno As IdentAluno = lAlunos.Find(Function(x) x.Pk_IdentAluno = fkAluno)

                ' Missing values fall back to 1 Jan 1900, False or an empty string. In each grade
                ' a dot is replaced by a comma, so "12.5" is returned as "12,5". The oral-exam
                ' flag is taken from the exam, not from the enrolment row.
                lDtoAvaliacaoERecup.Add(New DTOAvaliacaoInscricoesERecuperacao(aluno.NumeroProcesso, aluno.Nome, row.Try("DataAvaliacao", New Date(1900, 1, 1)), row.Try("Faltou", False), row.Try("Nota", "").Replace(".", ","), _
                                                                               row.Try("NotaEscrita", "").Replace(".", ","), row.Try("NotaOral", "").Replace(".", ","), row.Try("AdmitidoExameOral", False), _
                                                                               ExameRecup.SujeitoExameOral, row.Try("FaltouOral", False)))
            Next

            Return lDtoAvaliacaoERecup

        End Function

        ''' <summary>
        ''' Updates only the evaluation date and the final grade of one existing enrolment. It never
        ''' creates an enrolment, and it returns silently when any lookup fails.
        ''' </summary>
        Public Sub GuardaClassificacaoFinal(ByVal disciplina As String, ByVal modulo As String, ByVal nomeEpoca As String, ByVal ano As Integer, ByVal inscricao As DTOAvaliacaoInscricoesERecuperacao) Implements IAvaliacaoERecup.GuardaClassificacaoFinal
            Dim EpocaRecup As EpocaRecuperacao = TelsaTraDAL.DAL.DB.Select().From(EpocaRecuperacao.Schema) _
                                                     .Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(ano) _
                                                     .And(EpocaRecuperacao.Columns.NomeEpoca).IsEqualTo(nomeEpoca) _
                                                     .ExecuteAsCollection(Of EpocaRecuperacaoCollection)().FirstOrDefault()

            ' The period is checked before the subject name is parsed, so a missing period costs
            ' no further queries.
            If EpocaRecup Is Nothing Then
                Return
            End If

            Dim nomeCorrigidoDisciplina As String = disciplina
            Dim grupoDisciplinar As Integer = 0

            If disciplina.Contains(" (Geral 10/11)") Then
                grupoDisciplinar = 21
                nomeCorrigidoDisciplina = disciplina.Replace(" (Geral 10/11)", "")
            End If

            If disciplina.Contains(" (Esp. 10/11)") Then
                grupoDisciplinar = 24
                nomeCorrigidoDisciplina = disciplina.Replace(" (Esp. 10/11)", "")
            End If

            If disciplina.Contains(" (Esp. 12)") Then
                grupoDisciplinar = 43
                nomeCorrigidoDisciplina = disciplina.Replace(" (Esp. 12)", "")
            End If

            Dim DisciplinaDAL As New TelsaTraDAL.DAL.Disciplina(TelsaTraDAL.DAL.Disciplina.Columns.NomeExtenso, nomeCorrigidoDisciplina)

            ' Subject key 0 means the stripped name matched no subject, and the method ends
            ' without touching any enrolment.
            If DisciplinaDAL.Pk_Disciplina = 0 Then
                Return
            End If

            Dim ExameRecup As ExameRecuperacao = TelsaTraDAL.DAL.DB.Select().From(ExameRecuperacao.Schema) _
                                                     .Where(ExameRecuperacao.Columns.IDsModulos).IsEqualTo(modulo) _
                                                     .And(ExameRecuperacao.Columns.Fk_Disciplina).IsEqualTo(DisciplinaDAL.Pk_Disciplina) _
                                                     .And(ExameRecuperacao.Columns.Fk_EpocaRecuperacao).IsEqualTo(EpocaRecup.Pk_EpocaRecuperacao) _
                                                     .And(ExameRecuperacao.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(grupoDisciplinar) _
                                                     .ExecuteAsCollection(Of ExameRecuperacaoCollection)().FirstOrDefault()

            If ExameRecup Is Nothing Then
                Return
            End If

            ' The student is found by the process number carried in the DTO. The enrolment query
            ' then filters on that student's key together with the exam's key.
            Dim AlunoDAL As New IdentAluno(IdentAluno.Columns.NumeroProcesso, inscricao.Processo)

            Dim InscricaoDAL As InscricaoExame = TelsaTraDAL.DAL.DB.Select().From(InscricaoExame.Schema) _
                                                     .Where(InscricaoExame.Columns.Fk_Aluno).IsEqualTo(AlunoDAL.Pk_IdentAluno) _
                                                     .And(InscricaoExame.Columns.Fk_ExameRecuperacao).IsEqualTo(ExameRecup.Pk_ExameRecuperacao) _
                                                     .ExecuteAsCollection(Of InscricaoExameCollection)().FirstOrDefault()

            ' The enrolment must already exist for this student and exam. Otherwise nothing is
            ' saved.
            If InscricaoDAL Is Nothing Then
                Return
            End If

            InscricaoDAL.DataAvaliacao = inscricao.DataAvaliacao
            ' A numeric grade is stored through implicit conversion. Any other text, including an
            ' empty string, clears the stored grade through NotaHasValue instead of saving 0.
            If IsNumeric(inscricao.Nota) Then
                InscricaoDAL.Nota = inscricao.Nota
            Else
                InscricaoDAL.NotaHasValue = False
            End If
            InscricaoDAL.Save

        End Sub

        ''' <summary>
        ''' Saves the written and oral grades, the absence flags and the oral-admission flag of one
        ''' enrolment, and derives its final grade from them. Lookups and early returns work as in
        ''' GuardaClassificacaoFinal.
        ''' </summary>
        Public Sub GuardaAvaliacoes(ByVal disciplina As String, ByVal modulo As String, ByVal nomeEpoca As String, ByVal ano As Integer, ByVal inscricao As DTOAvaliacaoInscricoesERecuperacao) Implements IAvaliacaoERecup.GuardaAvaliacoes
            Dim EpocaRecup As EpocaRecuperacao = TelsaTraDAL.DAL.DB.Select().From(EpocaRecuperacao.Schema) _
                                                     .Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(ano) _
                                                     .And(EpocaRecuperacao.Columns.NomeEpoca).IsEqualTo(nomeEpoca) _
                                                     .ExecuteAsCollection(Of EpocaRecuperacaoCollection)().FirstOrDefault()

            If EpocaRecup Is Nothing Then
                Return
            End If

            Dim nomeCorrigidoDisciplina As String = disciplina
            Dim grupoDisciplinar As Integer = 0

            If disciplina.Contains(" (Geral 10/11)") Then
                grupoDisciplinar = 21
                nomeCorrigidoDisciplina = disciplina.Replace(" (Geral 10/11)", "")
            End If

            If disciplina.Contains(" (Esp. 10/11)") Then
                grupoDisciplinar = 24
                nomeCorrigidoDisciplina = disciplina.Replace(" (Esp. 10/11)", "")
            End If

            If disciplina.Contains(" (Esp. 12)") Then
                grupoDisciplinar = 43
                nomeCorrigidoDisciplina = disciplina.Replace(" (Esp. 12)", "")
            End If

            Dim DisciplinaDAL As New TelsaTraDAL.DAL.Disciplina(TelsaTraDAL.DAL.Disciplina.Columns.NomeExtenso, nomeCorrigidoDisciplina)

            If DisciplinaDAL.Pk_Disciplina = 0 Then
                Return
            End If

            Dim ExameRecup As ExameRecuperacao = TelsaTraDAL.DAL.DB.Select().From(ExameRecuperacao.Schema) _
                                                     .Where(ExameRecuperacao.Columns.IDsModulos).IsEqualTo(modulo) _
                                                     .And(ExameRecuperacao.Columns.Fk_Disciplina).IsEqualTo(DisciplinaDAL.Pk_Disciplina) _
                                                     .And(ExameRecuperacao.Columns.Fk_EpocaRecuperacao).IsEqualTo(EpocaRecup.Pk_EpocaRecuperacao) _
                                                     .And(ExameRecuperacao.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(grupoDisciplinar) _
                                                     .ExecuteAsCollection(Of ExameRecuperacaoCollection)().FirstOrDefault()

            If ExameRecup Is Nothing Then
                Return
            End If

            Dim AlunoDAL As New IdentAluno(IdentAluno.Columns.NumeroProcesso, inscricao.Processo)

            Dim InscricaoDAL As InscricaoExame = TelsaTraDAL.DAL.DB.Select().From(InscricaoExame.Schema) _
                                                     .Where(InscricaoExame.Columns.Fk_Aluno).IsEqualTo(AlunoDAL.Pk_IdentAluno) _
                                                     .And(InscricaoExame.Columns.Fk_ExameRecuperacao).IsEqualTo(ExameRecup.Pk_ExameRecuperacao) _
                                                     .ExecuteAsCollection(Of InscricaoExameCollection)().FirstOrDefault()

            If InscricaoDAL Is Nothing Then
                Return
            End If

            InscricaoDAL.DataAvaliacao = inscricao.DataAvaliacao

            ' A written or oral grade is overwritten only when it is numeric. Non-numeric text
            ' that is not empty leaves the stored value as it was.
            If IsNumeric(inscricao.NotaOral) Then
                InscricaoDAL.NotaOral = inscricao.NotaOral
            End If

            If IsNumeric(inscricao.NotaEscrita) Then
                InscricaoDAL.NotaEscrita = inscricao.NotaEscrita
            End If

            ' An empty string clears the stored oral grade. So for the two partial grades, empty
            ' and merely non-numeric input are handled differently.
            If inscricao.NotaOral = "" Then
                InscricaoDAL.NotaOralHasValue = False
            End If

            If inscricao.NotaEscrita = "" Then
                InscricaoDAL.NotaEscritaHasValue = False
            End If

            ' With an oral part, both grades numeric and each at least 8, the final grade is their
            ' mean rounded half away from zero. For example, written 9 and oral 12 give 10.5,
            ' which rounds to 11. CInt rounds half to even before the threshold test, so a value
            ' of 7.5 counts as 8 and passes.
            If IsNumeric(inscricao.NotaOral) AndAlso IsNumeric(inscricao.NotaEscrita) AndAlso inscricao.SujeitoExameOral AndAlso _
            CInt(inscricao.NotaOral) >= 8 AndAlso CInt(inscricao.NotaEscrita) >= 8 Then
                InscricaoDAL.Nota = Math.Round((CDbl(inscricao.NotaEscrita) + CDbl(inscricao.NotaOral)) / 2, 0, MidpointRounding.AwayFromZero)
            ElseIf IsNumeric(inscricao.NotaEscrita) AndAlso Not inscricao.SujeitoExameOral AndAlso CInt(inscricao.NotaEscrita) >= 10 Then
                InscricaoDAL.Nota = Math.Round(CDbl(inscricao.NotaEscrita), 0, MidpointRounding.AwayFromZero)
            ElseIf IsNumeric(inscricao.Nota) Then
                InscricaoDAL.Nota = inscricao.Nota
            Else
                InscricaoDAL.NotaHasValue = False
            End If

            ' The flags are copied whatever branch was taken above, so the caller must always send
            ' their current values.
            InscricaoDAL.FaltouOral = inscricao.FaltouOral
            InscricaoDAL.Faltou = inscricao.Faltou
            InscricaoDAL.AdmitidoExameOral = inscricao.Admitido

            InscricaoDAL.Save()
        End Sub

        ''' <summary>
        ''' Copies every passing final grade of the recovery period into the matching module
        ''' records. After each copy it recomputes the final classification of the subject those
        ''' modules belong to.
        ''' </summary>
        Public Sub ActualizarNotasHabilitacoes(ByVal nomeEpoca As String, ByVal ano As Integer) Implements IAvaliacaoERecup.ActualizarNotasHabilitacoes
            Dim EpocaRecup As EpocaRecuperacao = TelsaTraDAL.DAL.DB.Select().From(EpocaRecuperacao.Schema) _
                                                     .Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(ano) _
                                                     .And(EpocaRecuperacao.Columns.NomeEpoca).IsEqualTo(nomeEpoca) _
                                                     .ExecuteAsCollection(Of EpocaRecuperacaoCollection)().FirstOrDefault()

            ' A single join returns one row per enrolment in the period. Each row holds the exam's
            ' subject, group and module together with the enrolment's student, grade and date.
            Dim dt As DataTable = TelsaTraDAL.DAL.DB.Select(ExameRecuperacao.Columns.Fk_Disciplina, ExameRecuperacao.Columns.Fk_GrupoOpcaoDisciplinar, _
                                            ExameRecuperacao.Columns.IDsModulos, InscricaoExame.Columns.Fk_Aluno, InscricaoExame.Columns.Nota, InscricaoExame.Columns.DataAvaliacao) _
                                   .From(EpocaRecuperacao.Schema).InnerJoin(ExameRecuperacao.Fk_EpocaRecuperacaoColumn, EpocaRecuperacao.Pk_EpocaRecuperacaoColumn) _
                                   .InnerJoin(InscricaoExame.Fk_ExameRecuperacaoColumn, ExameRecuperacao.Pk_ExameRecuperacaoColumn) _
                                   .Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(ano) _
                                   .And(EpocaRecuperacao.Columns.NomeEpoca).IsEqualTo(nomeEpoca) _
                                   .ExecuteDataSet().Tables(0)

            ' The distinct student ids are split into batches with the helper's default size, so
            ' that each IN clause stays bounded. The two levels below use batches of 2000.
            Dim lTodosAlunosSplit As List(Of List(Of Integer)) = UtilService.GetSplittedList(Of Integer)(dt.Distinct(InscricaoExame.Columns.Fk_Aluno))

            Dim lHabilitacoes As New List(Of HabilitacoesRecorrente)

            ' Loads three levels in turn: the students' records, then those records' subjects,
            ' then those subjects' modules. Each level is keyed by the ids of the level above, and
            ' all three are cached in memory before the row loop starts.
            For Each lSplited As List(Of Integer) In lTodosAlunosSplit
                lHabilitacoes.AddRange(TelsaTraDAL.DAL.DB.Select().From(HabilitacoesRecorrente.Schema) _
                                                .Where(HabilitacoesRecorrente.Columns.Fk_Aluno).In(lSplited) _
                                                .ExecuteAsCollection(Of HabilitacoesRecorrenteCollection)().GetList())
            Next

            Dim lHabs As List(Of List(Of Integer)) = UtilService.GetSplittedList(Of Integer)(lHabilitacoes.Distinct(HabilitacoesRecorrente.Columns.Pk_HabilitacoesRecorrente), 2000)

            Dim lHabilitacoesDisc As New List(Of HabilitacoesRecorrenteDisciplina)

            For Each lHab As List(Of Integer) In lHabs
                lHabilitacoesDisc.AddRange(TelsaTraDAL.DAL.DB.Select().From(HabilitacoesRecorrenteDisciplina.Schema) _
                                                .Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente).In(lHab) _
                                                .ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinaCollection)().GetList())
            Next

            Dim lModuloSplited As List(Of List(Of Integer)) = UtilService.GetSplittedList(Of Integer)(lHabilitacoesDisc.Distinct(HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas), 2000)

            Dim lModulos As New List(Of HabilitacoesRecorrenteDisciplinasModulo)

            For Each lModS As List(Of Integer) In lModuloSplited
                lModulos.AddRange(TelsaTraDAL.DAL.DB.Select().From(HabilitacoesRecorrenteDisciplinasModulo.Schema) _
                                                .Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).In(lModS) _
                                                .ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection)().GetList())
            Next

            ' Each enrolment row is handled on its own. A row that cannot be matched at some level
            ' is skipped without affecting the other rows.
            For Each row As DataRow In dt.Rows
                Dim fkDisciplina = CType(row(ExameRecuperacao.Columns.Fk_Disciplina), Integer)
                ' A null group reads as 0, which lets it match subject records stored with group
                ' 0.
                Dim fkGrupoOpcaoDisciplinar = row.Try(ExameRecuperacao.Columns.Fk_GrupoOpcaoDisciplinar, 0)
                ' The module value is cast to Integer, so a combined code such as "123" arrives
                ' here as the number 123.
                Dim fkModulo = CType(row(ExameRecuperacao.Columns.IDsModulos), Integer)

                Dim fkAluno = CType(row(InscricaoExame.Columns.Fk_Aluno), Integer)
                ' A missing grade reads as 0 and is therefore dropped together with every grade
                ' below 10. Only passing grades are carried over.
                Dim nota = row.Try(InscricaoExame.Columns.Nota, 0)
                Dim dataAvaliacao = row.Try(Of Date)(InscricaoExame.Columns.DataAvaliacao, New Date(1900, 1, 1))

                If nota < 10 Then
                    Continue For
                End If

                ' Only the first record found for the student is used, even if the student has
                ' more than one.
                Dim hab As HabilitacoesRecorrente = lHabilitacoes.Find(Function(x) x.Fk_Aluno = fkAluno)

                If hab Is Nothing Then
                    Continue For
                End If

                ' The subject record must match the student's record, the exam's subject and the
                ' group. If it does not exist, the row is skipped.
                Dim disc As HabilitacoesRecorrenteDisciplina = lHabilitacoesDisc.Find(Function(x) x.Fk_HabilitacoesRecorrente = hab.Pk_HabilitacoesRecorrente And x.Fk_Disciplina = fkDisciplina And x.Fk_GrupoOpcaoDisciplina = fkGrupoOpcaoDisciplinar)

                If disc Is Nothing Then
                    Continue For
                End If

                Dim HabModulo As HabilitacoesRecorrenteDisciplinasModulo

                ' Codes 123, 456 and 789 update modules 1 to 3, 4 to 6 and 7 to 9 together, all
                ' with the same grade and date. All three module records must exist, or the row is
                ' skipped and none of them is written. Any other code is treated as a single
                ' module id.
                Select Case fkModulo
                    Case 123
                        HabModulo = lModulos.Find(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = disc.Pk_HabilitacoesRecorrenteDisciplinas And x.Fk_Modulo = 1)
                        Dim HabModulo2 As HabilitacoesRecorrenteDisciplinasModulo = lModulos.Find(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = disc.Pk_HabilitacoesRecorrenteDisciplinas And x.Fk_Modulo = 2)
                        Dim HabModulo3 As HabilitacoesRecorrenteDisciplinasModulo = lModulos.Find(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = disc.Pk_HabilitacoesRecorrenteDisciplinas And x.Fk_Modulo = 3)
                        If HabModulo Is Nothing OrElse HabModulo2 Is Nothing OrElse HabModulo3 Is Nothing Then
                            Continue For
                        End If
                        HabModulo.Nota = nota
                        HabModulo.DataNota = dataAvaliacao
                        HabModulo.Save()

                        HabModulo2.Nota = nota
                        HabModulo2.DataNota = dataAvaliacao
                        HabModulo2.Save()

                        HabModulo3.Nota = nota
                        HabModulo3.DataNota = dataAvaliacao
                        HabModulo3.Save()
                    Case 456
                        HabModulo = lModulos.Find(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = disc.Pk_HabilitacoesRecorrenteDisciplinas And x.Fk_Modulo = 4)
                        Dim HabModulo2 As HabilitacoesRecorrenteDisciplinasModulo = lModulos.Find(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = disc.Pk_HabilitacoesRecorrenteDisciplinas And x.Fk_Modulo = 5)
                        Dim HabModulo3 As HabilitacoesRecorrenteDisciplinasModulo = lModulos.Find(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = disc.Pk_HabilitacoesRecorrenteDisciplinas And x.Fk_Modulo = 6)
                        If HabModulo Is Nothing OrElse HabModulo2 Is Nothing OrElse HabModulo3 Is Nothing Then
                            Continue For
                        End If
                        HabModulo.Nota = nota
                        HabModulo.DataNota = dataAvaliacao
                        HabModulo.Save()

                        HabModulo2.Nota = nota
                        HabModulo2.DataNota = dataAvaliacao
                        HabModulo2.Save()

                        HabModulo3.Nota = nota
                        HabModulo3.DataNota = dataAvaliacao
                        HabModulo3.Save()
                    Case 789
                        HabModulo = lModulos.Find(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = disc.Pk_HabilitacoesRecorrenteDisciplinas And x.Fk_Modulo = 7)
                        Dim HabModulo2 As HabilitacoesRecorrenteDisciplinasModulo = lModulos.Find(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = disc.Pk_HabilitacoesRecorrenteDisciplinas And x.Fk_Modulo = 8)
                        Dim HabModulo3 As HabilitacoesRecorrenteDisciplinasModulo = lModulos.Find(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = disc.Pk_HabilitacoesRecorrenteDisciplinas And x.Fk_Modulo = 9)
                        If HabModulo Is Nothing OrElse HabModulo2 Is Nothing OrElse HabModulo3 Is Nothing Then
                            Continue For
                        End If
                        HabModulo.Nota = nota
                        HabModulo.DataNota = dataAvaliacao
                        HabModulo.Save()

                        HabModulo2.Nota = nota
                        HabModulo2.DataNota = dataAvaliacao
                        HabModulo2.Save()

                        HabModulo3.Nota = nota
                        HabModulo3.DataNota = dataAvaliacao
                        HabModulo3.Save()
                    Case Else
                        ' A single-module exam writes only the module whose id equals the code.
                        HabModulo = lModulos.Find(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = disc.Pk_HabilitacoesRecorrenteDisciplinas And x.Fk_Modulo = fkModulo)
                        If HabModulo Is Nothing Then
                            Continue For
                        End If
                        HabModulo.Nota = nota
                        HabModulo.DataNota = dataAvaliacao
                        HabModulo.Save()
                End Select

                ' The modules are reloaded from the database rather than taken from the cached
                ' list. This way the recomputation sees the grades just saved and the current
                ' flags of every module of the subject.
                Dim lModulosClassificacao As HabilitacoesRecorrenteDisciplinasModuloCollection = (New HabilitacoesRecorrenteDisciplinasModuloCollection()) _
                                                .Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas, disc.Pk_HabilitacoesRecorrenteDisciplinas).Load()

                Dim ModulosNormais As Integer = 0
                Dim SomatorioModulosNormais As Double = 0

                ' Ordinary modules exclude equivalence and administratively approved modules.
                ' Among them, only those with a nonzero grade are counted and summed.
                For Each Modulo As HabilitacoesRecorrenteDisciplinasModulo In lModulosClassificacao.Where(Function(x) Not x.NotaEquivalencia And Not x.AprovacaoAdministrativa)
                    If Modulo.Nota <> 0 Then
                        ModulosNormais += 1
                        SomatorioModulosNormais += Modulo.Nota
                    End If
                Next

                ' All equivalence modules together count as a single entry, whose grade is their
                ' rounded mean. For example, ordinary modules 12 and 14 plus equivalences 10 and
                ' 13 give 11.5, which rounds to 12. The sum is then 38 over 3 entries, which gives
                ' 12.67 and rounds to 13.
                Dim lModulosEquivalencia As IEnumerable(Of HabilitacoesRecorrenteDisciplinasModulo) = lModulosClassificacao.Where(Function(x) x.NotaEquivalencia And Not x.AprovacaoAdministrativa)
                Dim ModulosEquivalencia As Integer = 0
                Dim SomatorioModulosEquivalencia As Double = 0

                For Each Modulo As HabilitacoesRecorrenteDisciplinasModulo In lModulosEquivalencia
                    ModulosEquivalencia += 1
                    SomatorioModulosEquivalencia += Modulo.Nota
                Next

                ' Count re-runs the lazy Where over the loaded collection. It is true whenever at
                ' least one equivalence module exists, even if its grade is 0.
                If lModulosEquivalencia.Count() > 0 Then
                    ModulosNormais += 1
                    SomatorioModulosNormais += Math.Round(SomatorioModulosEquivalencia / ModulosEquivalencia, 0, MidpointRounding.AwayFromZero)
                End If

                ' The classification is written only when every module that is not
                ' administratively approved has a nonzero grade. Otherwise the previous
                ' classification is kept.
                Dim TotalModulosComNotaAtribuida = lModulosClassificacao.Where(Function(x) x.Nota <> 0 And Not x.AprovacaoAdministrativa).Count()
                Dim TotalModulos = lModulosClassificacao.Where(Function(x) Not x.AprovacaoAdministrativa).Count()

                If TotalModulosComNotaAtribuida = TotalModulos Then
                    disc.ClassificacaoFinal = Math.Round(SomatorioModulosNormais / ModulosNormais, 0, MidpointRounding.AwayFromZero)
                End If

                ' The subject record is saved even when its classification was left unchanged.
                disc.Save()

            Next

        End Sub

        ''' <summary>
        ''' Moves one student's enrolment from the exam of the parsed group to the exam that has the
        ''' same module, subject and period but group idGrupo. If that target exam does not exist
        ''' yet, it is created first.
        ''' </summary>
        Public Sub ActualizaExameNaInscricao(ByVal disciplina As String, ByVal modulo As String, ByVal nomeEpoca As String, ByVal ano As Integer, ByVal inscricao As DTOAvaliacaoInscricoesERecuperacao, ByVal idGrupo As Integer) Implements IAvaliacaoERecup.ActualizaExameNaInscricao
            Dim EpocaRecup As EpocaRecuperacao = TelsaTraDAL.DAL.DB.Select().From(EpocaRecuperacao.Schema) _
                                                     .Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(ano) _
                                                     .And(EpocaRecuperacao.Columns.NomeEpoca).IsEqualTo(nomeEpoca) _
                                                     .ExecuteAsCollection(Of EpocaRecuperacaoCollection)().FirstOrDefault()

            If EpocaRecup Is Nothing Then
                Return
            End If

            Dim nomeCorrigidoDisciplina As String = disciplina
            Dim grupoDisciplinar As Integer = 0

            If disciplina.Contains(" (Geral 10/11)") Then
                grupoDisciplinar = 21
                nomeCorrigidoDisciplina = disciplina.Replace(" (Geral 10/11)", "")
            End If

            If disciplina.Contains(" (Esp. 10/11)") Then
                grupoDisciplinar = 24
                nomeCorrigidoDisciplina = disciplina.Replace(" (Esp. 10/11)", "")
            End If

            If disciplina.Contains(" (Esp. 12)") Then
                grupoDisciplinar = 43
                nomeCorrigidoDisciplina = disciplina.Replace(" (Esp. 12)", "")
            End If

            Dim DisciplinaDAL As New TelsaTraDAL.DAL.Disciplina(TelsaTraDAL.DAL.Disciplina.Columns.NomeExtenso, nomeCorrigidoDisciplina)

            If DisciplinaDAL.Pk_Disciplina = 0 Then
                Return
            End If

            Dim ExameRecup As ExameRecuperacao = TelsaTraDAL.DAL.DB.Select().From(ExameRecuperacao.Schema) _
                                                     .Where(ExameRecuperacao.Columns.IDsModulos).IsEqualTo(modulo) _
                                                     .And(ExameRecuperacao.Columns.Fk_Disciplina).IsEqualTo(DisciplinaDAL.Pk_Disciplina) _
                                                     .And(ExameRecuperacao.Columns.Fk_EpocaRecuperacao).IsEqualTo(EpocaRecup.Pk_EpocaRecuperacao) _
                                                     .And(ExameRecuperacao.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(grupoDisciplinar) _
                                                     .ExecuteAsCollection(Of ExameRecuperacaoCollection)().FirstOrDefault()

            ' The target exam is looked up before the source exam is checked, so the target query
            ' runs even when the source is missing.
            Dim NewExameRecup As ExameRecuperacao = TelsaTraDAL.DAL.DB.Select().From(ExameRecuperacao.Schema) _
                                                        .Where(ExameRecuperacao.Columns.IDsModulos).IsEqualTo(modulo) _
                                                        .And(ExameRecuperacao.Columns.Fk_Disciplina).IsEqualTo(DisciplinaDAL.Pk_Disciplina) _
                                                        .And(ExameRecuperacao.Columns.Fk_EpocaRecuperacao).IsEqualTo(EpocaRecup.Pk_EpocaRecuperacao) _
                                                        .And(ExameRecuperacao.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(idGrupo) _
                                                        .ExecuteAsCollection(Of ExameRecuperacaoCollection)().FirstOrDefault()

            If ExameRecup Is Nothing Then
                Return
            End If

            ' The new exam copies the source exam's module, subject, dates, rooms and times. Its
            ' oral-exam flag is always set to False, whatever the source exam's flag is.
            If NewExameRecup Is Nothing OrElse NewExameRecup.Pk_ExameRecuperacao = 0 Then
                NewExameRecup = New ExameRecuperacao()

                NewExameRecup.IDsModulos = ExameRecup.IDsModulos
                NewExameRecup.Fk_Disciplina = ExameRecup.Fk_Disciplina
                NewExameRecup.Fk_EpocaRecuperacao = EpocaRecup.Pk_EpocaRecuperacao
                NewExameRecup.Fk_GrupoOpcaoDisciplinar = idGrupo
                NewExameRecup.DataExEscrito = ExameRecup.DataExEscrito
                NewExameRecup.DataExOral = ExameRecup.DataExOral
                NewExameRecup.SalaExEscrito = ExameRecup.SalaExEscrito
                NewExameRecup.SalaExOral = ExameRecup.SalaExOral
                NewExameRecup.HoraExEscrito = ExameRecup.HoraExEscrito
                NewExameRecup.HoraExOral = ExameRecup.HoraExOral
                NewExameRecup.SujeitoExameOral = False
                ' The new exam is saved before the enrolment is repointed, so that its key is
                ' available for the assignment further down.
                NewExameRecup.Save()
            End If

            Dim AlunoDAL As New IdentAluno(IdentAluno.Columns.NumeroProcesso, inscricao.Processo)

            ' The enrolment is searched under the source exam. A student who is already enrolled
            ' only in the target exam is therefore not found, and the method returns.
            Dim InscricaoDAL As InscricaoExame = TelsaTraDAL.DAL.DB.Select().From(InscricaoExame.Schema) _
                                                     .Where(InscricaoExame.Columns.Fk_Aluno).IsEqualTo(AlunoDAL.Pk_IdentAluno) _
                                                     .And(InscricaoExame.Columns.Fk_ExameRecuperacao).IsEqualTo(ExameRecup.Pk_ExameRecuperacao) _
                                                     .ExecuteAsCollection(Of InscricaoExameCollection)().FirstOrDefault()

            If InscricaoDAL Is Nothing Then
                Return
            End If

            ' Only the exam reference changes. The enrolment's grades, date and flags move with it
            ' unchanged.
            InscricaoDAL.Fk_ExameRecuperacao = NewExameRecup.Pk_ExameRecuperacao

            InscricaoDAL.Save()
        End Sub

        ''' <summary>
        ''' Builds a flat report table with one string row per enrolment in the recovery period.
        ''' Student names come from the identity data layer, and subject names are loaded one row at
        ''' a time.
        ''' </summary>
        Public Function CarregaAlunosMatriculadosEpoca(ByVal nomeEpoca As String, ByVal ano As Integer) As DataTable Implements IAvaliacaoERecup.CarregaAlunosMatriculadosEpoca

            Dim dt As New DataTable()

            dt.Columns.Add("Processo", GetType(String))
            dt.Columns.Add("Nome", GetType(String))
            dt.Columns.Add("Disciplina", GetType(String))
            dt.Columns.Add("Modulo", GetType(String))
            dt.Columns.Add("Data Avaliacao", GetType(String))
            dt.Columns.Add("Nota Escrita", GetType(String))
            dt.Columns.Add("Faltou Escrita", GetType(String))
            dt.Columns.Add("Admitido Prova Oral", GetType(String))
            dt.Columns.Add("Nota Oral", GetType(String))
            dt.Columns.Add("Faltou Oral", GetType(String))
            dt.Columns.Add("Nota Final", GetType(String))

            ' The table is committed while it is still empty, before any report rows are added.
            dt.AcceptChanges()

            ' Selecting "*" across the three joined tables puts the period, exam and enrolment
            ' columns into each row, and the report reads them by column name.
            Dim Inscricoes As DataTable = TelsaTraDAL.DAL.DB.Select("*").From(EpocaRecuperacao.Schema).InnerJoin(ExameRecuperacao.Fk_EpocaRecuperacaoColumn, EpocaRecuperacao.Pk_EpocaRecuperacaoColumn) _
                                        .InnerJoin(InscricaoExame.Fk_ExameRecuperacaoColumn, ExameRecuperacao.Pk_ExameRecuperacaoColumn) _
                                        .Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(ano) _
                                        .And(EpocaRecuperacao.Columns.NomeEpoca).IsEqualTo(nomeEpoca).ExecuteDataSet().Tables(0)

            Inscricoes.UnNullify()

            Dim lAlunosDaEpoca As List(Of Integer) = Inscricoes.Distinct(InscricaoExame.Columns.Fk_Aluno)

            Dim lAlunos As List(Of IdentAluno) = GalmelioDal.DALIDENT.DB.Select().From(IdentAluno.Schema) _
                                                      .Where(IdentAluno.Columns.Pk_IdentAluno).In(lAlunosDaEpoca) _
                                                      .ExecuteAsCollection(Of IdentAlunoCollection)().GetList()

            For Each row As DataRow In Inscricoes.Rows
                Dim fkAluno = CType(row(InscricaoExame.Columns.Fk_Aluno), Integer)

                Dim aluno As IdentAluno = lAlunos.Find(Function(x) x.Pk_IdentAluno = fkAluno)

                ' A missing subject id reads as 0, and 0 is then passed to the subject
                ' constructor.
                Dim fkDisciplina As Integer = row.Try(ExameRecuperacao.Columns.Fk_Disciplina, 0)

                Dim fkModulo As Integer = row.Try(Of Integer)(ExameRecuperacao.Columns.IDsModulos, 0)

                ' One subject query is issued per enrolment row, so the number of queries grows
                ' with the number of enrolments.
                Dim DisciplinaDAL As New Disciplina(fkDisciplina)

                ' The flags are shown as "Sim" or "Não", and dots in the grades become commas. A
                ' missing date shows 1 Jan 1900. The module number and the date are converted to
                ' text when they are stored in the string columns.
                dt.Rows.Add(aluno.NumeroProcesso, aluno.Nome, DisciplinaDAL.NomeExtenso, fkModulo, row.Try(Of Date)("DataAvaliacao", New Date(1900, 1, 1)), row.Try("NotaEscrita").Replace(".", ","), If(row.Try("Faltou", False), "Sim", "Não"), If(row.Try("AdmitidoExameOral", False), "Sim", "Não"), _
                            row.Try("NotaOral").Replace(".", ","), If(row.Try("FaltouOral", False), "Sim", "Não"), row.Try("Nota").Replace(".", ","))
            Next

            Return dt

        End Function


    End Class
End Namespace
