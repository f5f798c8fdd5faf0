' Serves a recovery-exam calendar: every method reads from or writes to the database, and each
' except ApagaExamesSemInscricoes first resolves the recovery season from year and season name.
' The per-exam methods then locate one exam by module IDs, discipline, season and option group.
' CarregaExamesDaEpoca builds a display name that appends a suffix for option groups 21, 24 and
' 43. GuardaAlteracoesExame, CarregaAlunosDoExame and AlteraCodigoExame strip that suffix again to
' recover the discipline name and group, so both sides must use identical suffix strings.
' ApagaExamesSemInscricoes stands apart: it logs and then deletes every exam that has no
' enrolment.
Imports GalmelioDal
Imports GalmelioMais.Core.Extensions.Collections
Imports TelsaTraDAL.DAL
Imports RecorrenteService.DALDTOs

Namespace Services
    ''' <summary>
    ''' The class has no fields, so each call queries the database afresh and no state carries over
    ''' between calls.
    ''' </summary>
    Public Class CalendarioERecuperacaoService
        Implements ICalendarioER

        ''' <summary>
        ''' Returns one DTOExameCalendario per exam of the season. Disciplines, professor links,
        ''' professors, room links and rooms are each fetched in one batch with IN queries over
        ''' distinct keys, then joined in memory per exam, so the query count does not grow with the
        ''' number of exams. An unknown season or a season without exams gives an empty list.
        ''' </summary>
        Public Function CarregaExamesDaEpoca(ByVal nomeEpoca As String, ByVal ano As Integer) As List(Of DTOExameCalendario) Implements ICalendarioER.CarregaExamesDaEpoca
            Dim serv As New UtilService
            Dim lista As New List(Of DTOExameCalendario)

            Dim epoca As EpocaRecuperacao
            ' Year and season name together pick the season; if several rows match, only the first
            ' is used.
            epoca = DB.Select().From(EpocaRecuperacao.Schema).Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(ano) _
                  .And(EpocaRecuperacao.Columns.NomeEpoca).IsEqualTo(nomeEpoca) _
                  .ExecuteAsCollection(Of EpocaRecuperacaoCollection)().FirstOrDefault

            If epoca Is Nothing Then
                Return lista
            End If

            Dim exames As ExameRecuperacaoCollection
            exames = New ExameRecuperacaoCollection().Where(ExameRecuperacao.Columns.Fk_EpocaRecuperacao, epoca.Pk_EpocaRecuperacao).Load
            If exames.Count = 0 Then Return lista

            ' Distinct over a column yields the key lists for the IN queries below; ids holds the
            ' key of every exam in the season.
            Dim identDisciplinas = exames.Distinct(ExameRecuperacao.Columns.Fk_Disciplina)
            Dim ids = exames.Distinct(ExameRecuperacao.Columns.Pk_ExameRecuperacao)
            Dim disciplinas As List(Of Disciplina)
            disciplinas = New DisciplinaCollection().Where(Disciplina.Columns.Pk_Disciplina, SubSonic.Comparison.In, identDisciplinas).Load.GetList

            Dim identprofessores As List(Of ProfessorExameRecuperacao)
            identprofessores = New ProfessorExameRecuperacaoCollection().Where(ProfessorExameRecuperacao.Columns.Fk_ExameRecuperacao, SubSonic.Comparison.In, ids).Load.GetList
            Dim incluidos = identprofessores.Distinct(ProfessorExameRecuperacao.Columns.Fk_Professor)
            Dim professores As List(Of DALIDENT.Professor)
            ' When no professor keys exist, the IN query is skipped and an empty list is used
            ' instead; rooms below follow the same rule.
            professores = If(incluidos.Count = 0, New List(Of DALIDENT.Professor), New DALIDENT.ProfessorCollection().Where(DALIDENT.Professor.Columns.Pk_Professor, SubSonic.Comparison.In, incluidos).Load.GetList)

            Dim identsalas = New SalaNoExameCollection().Where(SalaNoExame.Columns.Fk_ExameRecuperacao, SubSonic.Comparison.In, ids).Load.GetList
            Dim incluidosSN = identsalas.Distinct(SalaNoExame.Columns.Fk_SalaParaExame)
            Dim salas = If(incluidosSN.Count = 0, New List(Of SalaParaExame), New SalaParaExameCollection().Where(SalaParaExame.Columns.Pk_SalaParaExame, SubSonic.Comparison.In, incluidosSN).Load.GetList)

            For Each ex As ExameRecuperacao In exames
                Dim idDisciplina = ex.Fk_Disciplina
                Dim id = ex.Pk_ExameRecuperacao
                Dim NomeSalas As String
                ' Per exam, the link rows are filtered by exam key, and their professor keys
                ' select the matching professors from the batch already loaded.
                Dim disc = disciplinas.Find(Function(x) x.Pk_Disciplina = idDisciplina)
                Dim profIds = identprofessores.FindAll(Function(x) x.Fk_ExameRecuperacao = id)
                Dim idsProfessor = profIds.Distinct(ProfessorExameRecuperacao.Columns.Fk_Professor)
                Dim profs = professores.FindAll(Function(x) idsProfessor.Contains(x.Pk_Professor))
                ' Despite its name, NomeSalas holds the discipline display name: a discipline
                ' named X in group 24 becomes "X (Esp. 10/11)", while any group other than 21, 24
                ' or 43 leaves the name bare.
                NomeSalas = disc.NomeExtenso
                Select Case ex.Fk_GrupoOpcaoDisciplinar
                    Case 21
                        NomeSalas &= " (Geral 10/11)"
                    Case 24
                        NomeSalas &= " (Esp. 10/11)"
                    Case 43
                        NomeSalas &= " (Esp. 12)"
                End Select
                Dim salaIds = identsalas.FindAll(Function(x) x.Fk_ExameRecuperacao = id)
                Dim listaSalas = New List(Of DTOSala)
                ' Each room adds its Designacao plus "; ", so rooms A and B give "A; B; ".
                ' listaSalas keeps the same rooms as DTOSala with Lutacao and Ordem, in link-row
                ' order.
                Dim textoSalas As String = ""
                For Each sal As SalaNoExame In salaIds
                    Dim idSala = sal.Fk_SalaParaExame
                    Dim sala = salas.Find(Function(x) x.Pk_SalaParaExame = idSala)

                    textoSalas &= sala.Designacao & "; "

                    listaSalas.Add(New DTOSala(sala.Designacao, sal.Lutacao, sal.Ordem))
                Next


                ' The written-exam room text and the structured room list are passed separately;
                ' professors are passed as the entity objects loaded above.
                lista.Add(New DTOExameCalendario(NomeSalas, ex.IDsModulos, ex.DataExEscrito, serv.TryGetValue(ex.HoraExEscrito, ""),
                                                 textoSalas, profs,
                                            ex.DataExOral, serv.TryGetValue(ex.HoraExOral, ""), serv.TryGetValue(ex.SalaExOral, ""),
                                            ex.SujeitoExameOral, listaSalas))
            Next
            Return lista
        End Function

        ''' <summary>
        ''' guarda as alterações feitas ao calendario de exames
        ''' analisa a modulo entrada e encontra a entrada correspondente na BD
        ''' Analisa o professor
        ''' - se o professor da entrada já existe na BD, é mantido
        ''' - se a entrada tiver um professor que nao existe na BD, é inserido na BD
        ''' - se a BD tiver um professor que nao está na entrada, é apgado na BD
        ''' </summary>
        ''' <param name="nomeDisciplina">nome da disciplina</param>
        ''' <param name="exame">informação do exame</param>
        ''' <param name="nomeEpoca">epoca em questão</param>
        ''' <param name="ano">ano em questão</param>
        Public Sub GuardaAlteracoesExame(nomeDisciplina As String, exame As DTOExameCalendario, nomeEpoca As String, ano As Integer) Implements ICalendarioER.GuardaAlteracoesExame
            ' The season is loaded first but checked only after the discipline lookup; a missing
            ' season or an unknown discipline ends the method without writing anything.
            Dim epoca As EpocaRecuperacao
            epoca = DB.Select().From(EpocaRecuperacao.Schema).Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(ano) _
                  .And(EpocaRecuperacao.Columns.NomeEpoca).IsEqualTo(nomeEpoca) _
                  .ExecuteAsCollection(Of EpocaRecuperacaoCollection)().FirstOrDefault

            Dim nomeDisc As String
            Dim idOpc As Integer = 0
            nomeDisc = nomeDisciplina
            ' Reverses the naming done in CarregaExamesDaEpoca: "X (Esp. 12)" gives nomeDisc "X"
            ' and idOpc 43. A name without a suffix keeps idOpc 0, and the exam query then needs
            ' Fk_GrupoOpcaoDisciplinar 0 to match.
            If nomeDisciplina.Contains(" (Geral 10/11)") Then
                idOpc = 21
                nomeDisc = nomeDisciplina.Replace(" (Geral 10/11)", "")
            End If
            If nomeDisciplina.Contains(" (Esp. 10/11)") Then
                idOpc = 24
                nomeDisc = nomeDisciplina.Replace(" (Esp. 10/11)", "")
            End If
            If nomeDisciplina.Contains(" (Esp. 12)") Then
                idOpc = 43
                nomeDisc = nomeDisciplina.Replace(" (Esp. 12)", "")
            End If

            ' Loads the discipline whose NomeExtenso equals the stripped name; the code treats a
            ' key of 0 as not found.
            Dim Disc As New Disciplina(Disciplina.Columns.NomeExtenso, nomeDisc)
            If Disc.Pk_Disciplina = 0 Then Exit Sub
            If epoca Is Nothing Then Exit Sub

            Dim ex As ExameRecuperacao
            ' All four criteria must match, so the DTO's Modulo must still equal the stored
            ' IDsModulos; AlteraCodigoExame is the method that changes that value.
            ex = DB.Select().From(ExameRecuperacao.Schema).Where(ExameRecuperacao.Columns.IDsModulos).IsEqualTo(exame.Modulo) _
                       .And(ExameRecuperacao.Columns.Fk_Disciplina).IsEqualTo(Disc.Pk_Disciplina) _
                       .And(ExameRecuperacao.Columns.Fk_EpocaRecuperacao).IsEqualTo(epoca.Pk_EpocaRecuperacao) _
                       .And(ExameRecuperacao.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(idOpc) _
                  .ExecuteAsCollection(Of ExameRecuperacaoCollection)().FirstOrDefault

            If ex Is Nothing OrElse ex.Pk_ExameRecuperacao = 0 Then
                Exit Sub
            End If

            ex.HoraExEscrito = exame.HoraExEscrito
            ex.SalaExEscrito = exame.SalaExEscrito
            ' 1 January 1900 serves as the client's "no date" marker: instead of storing that
            ' date, the column is flagged as having no value. The oral date below follows the same
            ' rule.
            If exame.DataExEscrito <> New Date(1900, 1, 1) Then
                ex.DataExEscrito = exame.DataExEscrito
            Else
                ex.DataExEscritoHasValue = False
            End If

            ex.HoraExOral = exame.HoraExOral
            ex.SalaExOral = exame.SalaExOral
            If exame.DataExOral <> New Date(1900, 1, 1) Then
                ex.DataExOral = exame.DataExOral
            Else
                ex.DataExOralHasValue = False
            End If

            ex.SujeitoExameOral = exame.SujeitoExameOral

            ex.Save()

            'professores
            Dim idprofs As List(Of ProfessorExameRecuperacao)
            ' Compares the links stored in the database with the professors in the DTO. For
            ' example, if the database holds professors 1 and 2 and the DTO holds 2 and 3, the
            ' link for 1 is deleted, 2 is left untouched and 3 is inserted.
            idprofs = New ProfessorExameRecuperacaoCollection().Where(ProfessorExameRecuperacao.Columns.Fk_ExameRecuperacao, ex.Pk_ExameRecuperacao).Load.GetList
            ' Distinct means a professor listed twice in the DTO still produces a single link.
            Dim nIdsprofs = (From x As DALIDENT.Professor In exame.ListaProfessores Select x.Pk_Professor).Distinct
            Dim deleteIDs As New List(Of Integer)
            For Each p In idprofs
                If Not nIdsprofs.Contains(p.Fk_Professor) Then deleteIDs.Add(p.Pk_ProfessorExameRecuperacao)
            Next

            ' apaga apenas os que existiam na BD mas agora nao ...
            If deleteIDs.Count > 0 Then
                DB.Delete().From(ProfessorExameRecuperacao.Schema) _
                    .Where(ProfessorExameRecuperacao.Columns.Pk_ProfessorExameRecuperacao).In(deleteIDs).Execute()
            End If

            '... e insere apenas os novos
            For Each p In nIdsprofs
                ' Checked against the list loaded before the delete; only links absent from the
                ' DTO were removed, so any professor found here is still linked.
                If idprofs.Find(Function(x) x.Fk_Professor = p) IsNot Nothing Then Continue For
                Dim aux As New ProfessorExameRecuperacao With {
                    .Fk_Professor = p,
                .Fk_ExameRecuperacao = ex.Pk_ExameRecuperacao
                }
                aux.Save()
            Next

        End Sub
        ''' <summary>
        ''' Locates the exam exactly as GuardaAlteracoesExame does, then returns the IdentAluno rows
        ''' of students enrolled through InscricaoExame. A missing season, discipline, exam or
        ''' enrolment gives an empty list.
        ''' </summary>
        Public Function CarregaAlunosDoExame(nomeDisciplina As String, exame As DTOExameCalendario, nomeEpoca As String, ano As Integer) As List(Of DALIDENT.IdentAluno) Implements ICalendarioER.CarregaAlunosDoExame
            Dim epoca As EpocaRecuperacao
            epoca = DB.Select().From(EpocaRecuperacao.Schema).Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(ano) _
                  .And(EpocaRecuperacao.Columns.NomeEpoca).IsEqualTo(nomeEpoca) _
                  .ExecuteAsCollection(Of EpocaRecuperacaoCollection)().FirstOrDefault

            Dim nomeDisc As String
            Dim idOpc As Integer = 0
            nomeDisc = nomeDisciplina
            If nomeDisciplina.Contains(" (Geral 10/11)") Then
                idOpc = 21
                nomeDisc = nomeDisciplina.Replace(" (Geral 10/11)", "")
            End If
            If nomeDisciplina.Contains(" (Esp. 10/11)") Then
                idOpc = 24
                nomeDisc = nomeDisciplina.Replace(" (Esp. 10/11)", "")
            End If
            If nomeDisciplina.Contains(" (Esp. 12)") Then
                idOpc = 43
                nomeDisc = nomeDisciplina.Replace(" (Esp. 12)", "")
            End If
            Dim Disc As New Disciplina(Disciplina.Columns.NomeExtenso, nomeDisc)
            If Disc.Pk_Disciplina = 0 Then Return New List(Of DALIDENT.IdentAluno)
            If epoca Is Nothing Then Return New List(Of DALIDENT.IdentAluno)

            Dim ex As ExameRecuperacao
            ex = DB.Select().From(ExameRecuperacao.Schema).Where(ExameRecuperacao.Columns.IDsModulos).IsEqualTo(exame.Modulo) _
                       .And(ExameRecuperacao.Columns.Fk_Disciplina).IsEqualTo(Disc.Pk_Disciplina) _
                       .And(ExameRecuperacao.Columns.Fk_EpocaRecuperacao).IsEqualTo(epoca.Pk_EpocaRecuperacao) _
                       .And(ExameRecuperacao.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(idOpc) _
                  .ExecuteAsCollection(Of ExameRecuperacaoCollection)().FirstOrDefault

            If ex Is Nothing OrElse ex.Pk_ExameRecuperacao = 0 Then Return New List(Of DALIDENT.IdentAluno)

            ' Distinct over Fk_Aluno lists a student enrolled more than once only once, and the
            ' Count check below keeps the IN query from running with no keys.
            Dim alunosIds = New InscricaoExameCollection().Where(InscricaoExame.Columns.Fk_ExameRecuperacao, ex.Pk_ExameRecuperacao).Load.Distinct(InscricaoExame.Columns.Fk_Aluno)
            If alunosIds.Count = 0 Then Return New List(Of DALIDENT.IdentAluno)

            Return New DALIDENT.IdentAlunoCollection().Where(DALIDENT.IdentAluno.Columns.Pk_IdentAluno, SubSonic.Comparison.In, alunosIds).Load.GetList
        End Function

        ''' <summary>
        ''' The left outer join pairs each exam with its enrolments; rows whose enrolment key is
        ''' null are exams with none. The query has no season filter, so it covers exams from every
        ''' season.
        ''' </summary>
        Public Sub ApagaExamesSemInscricoes() Implements ICalendarioER.ApagaExamesSemInscricoes
            Dim exames1 As ExameRecuperacaoCollection
            exames1 = DB.Select().From(ExameRecuperacao.Schema) _
                .LeftOuterJoin(InscricaoExame.Fk_ExameRecuperacaoColumn, ExameRecuperacao.Pk_ExameRecuperacaoColumn) _
                .Where(InscricaoExame.Columns.Pk_InscricaoExame).IsNull().ExecuteAsCollection(Of ExameRecuperacaoCollection)()


            Dim ids As New List(Of Integer)
            For Each ex As ExameRecuperacao In exames1
                ' Before deletion, each exam is written to Log as XML under the subject "Exam
                ' Deleted", so its data survives the delete.
                Dim newlog As New Log() With {
                    .Assuntos = "Exame Apagado",
                    .Descricao = ex.ToXML,
                    .Data = Date.Now,
                    .ProgressKey = "0"
                }
                newlog.Save()
                ids.Add(ex.Pk_ExameRecuperacao)
            Next

            ' apaga
            If ids.Count > 0 Then
                ' All collected exams are removed in one IN delete, which is skipped when none
                ' were found.
                DB.Delete().From(ExameRecuperacao.Schema) _
                    .Where(ExameRecuperacao.Columns.Pk_ExameRecuperacao).In(ids) _
                    .Execute()
            End If
        End Sub

        ''' <summary>
        ''' Takes the discipline display name from the DTO's Disciplina rather than from a
        ''' parameter, finds the exam by its current Modulo, and replaces IDsModulos. Returns the
        ''' new code on success, and "" when the season, discipline or exam is not found, so callers
        ''' can tell the two outcomes apart.
        ''' </summary>
        Public Function AlteraCodigoExame(exame As DTOExameCalendario, nomeEpoca As String, ano As Integer, newIDsModulos As String) As String Implements ICalendarioER.AlteraCodigoExame
            Dim epoca As EpocaRecuperacao
            epoca = DB.Select().From(EpocaRecuperacao.Schema).Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(ano) _
                  .And(EpocaRecuperacao.Columns.NomeEpoca).IsEqualTo(nomeEpoca) _
                  .ExecuteAsCollection(Of EpocaRecuperacaoCollection)().FirstOrDefault


            Dim nomeDisc As String
            Dim idOpc As Integer = 0
            nomeDisc = exame.Disciplina
            If exame.Disciplina.Contains(" (Geral 10/11)") Then
                idOpc = 21
                nomeDisc = exame.Disciplina.Replace(" (Geral 10/11)", "")
            End If
            If exame.Disciplina.Contains(" (Esp. 10/11)") Then
                idOpc = 24
                nomeDisc = exame.Disciplina.Replace(" (Esp. 10/11)", "")
            End If
            If exame.Disciplina.Contains(" (Esp. 12)") Then
                idOpc = 43
                nomeDisc = exame.Disciplina.Replace(" (Esp. 12)", "")
            End If

            Dim disc As New Disciplina(Disciplina.Columns.NomeExtenso, nomeDisc)
            If disc.Pk_Disciplina = 0 Then Return ""
            If epoca Is Nothing Then Return ""

            Dim ex As ExameRecuperacao
            ex = DB.Select().From(ExameRecuperacao.Schema).Where(ExameRecuperacao.Columns.IDsModulos).IsEqualTo(exame.Modulo) _
                       .And(ExameRecuperacao.Columns.Fk_Disciplina).IsEqualTo(disc.Pk_Disciplina) _
                       .And(ExameRecuperacao.Columns.Fk_EpocaRecuperacao).IsEqualTo(epoca.Pk_EpocaRecuperacao) _
                       .And(ExameRecuperacao.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(idOpc) _
                  .ExecuteAsCollection(Of ExameRecuperacaoCollection)().FirstOrDefault

            If ex Is Nothing Then Return ""
            If ex.Pk_ExameRecuperacao = 0 Then Return ""

            ' After this save, later lookups through the other methods must pass the new code as
            ' Modulo to find this exam.
            ex.IDsModulos = newIDsModulos
            ex.Save()
            Return newIDsModulos

        End Function
    End Class

End Namespace
