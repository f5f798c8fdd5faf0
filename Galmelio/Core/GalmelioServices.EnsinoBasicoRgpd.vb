Imports System.Web.Security
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Shared
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports MembershipRolesProfiles.RGPD

Namespace GalmelioServices.EnsinoBasico

    ''' <summary>Identification checks of pupils (table I_IdentAluno): is a number already used by another pupil?</summary>
    Public Class AlunoService
        Private Shared Function OutroAluno(processo As Integer, condicao As String, ParamArray ps As Common.DbParameter()) As String
            Return SQL.Q(BdItem.Ident, "SELECT Nome FROM I_IdentAluno WHERE NumeroProcesso <> @proc AND " & condicao, SQL.Parameter("proc", processo), ps).FirstCell("")
        End Function

        Public Function VerificaSeNIFJaExiste(processo As Integer, nif As Integer) As Boolean
            ' Uses the "" that DaNomeSeNIFAlunoJaExiste gives for "no other pupil", so True means
            ' a different process number already holds this tax number.
            Return DaNomeSeNIFAlunoJaExiste(processo, nif) <> ""
        End Function

        ''' <summary>The name of another pupil with this tax number, "" when there is none.</summary>
        Public Function DaNomeSeNIFAlunoJaExiste(processo As Integer, nif As Integer) As String
            ' The tax number is sent as text, so NFiscal is compared with its digits as a string;
            ' for example, 501234567 is sent as "501234567".
            Return OutroAluno(processo, "NFiscal = @nif", SQL.Parameter("nif", CStr(nif)))
        End Function

        Public Function VerificaSeDocIdentAlunoJaExiste(processo As Integer, tipoDoc As Integer, doc As String) As Boolean
            ' Same rule as VerificaSeNIFJaExiste: True only when the name lookup gives a non-empty
            ' name.
            Return DaNomeSeDocIdentAlunoJaExiste(processo, tipoDoc, doc) <> ""
        End Function

        ''' <summary>The name of another pupil with this identity document (type and number, which the student's screen
        ''' stores in OutroDocIdent), "" when there is none or no number is given.</summary>
        Public Function DaNomeSeDocIdentAlunoJaExiste(processo As Integer, tipoDoc As Integer, doc As String) As String
            ' doc is trimmed before it is bound. The @doc <> '' term means a blank or all-space
            ' number matches no row, so the result is "" even when other pupils of the same
            ' document type have an empty OutroDocIdent.
            Return OutroAluno(processo, "Id_TipoDocIdent = @tipo AND OutroDocIdent = @doc AND @doc <> ''", SQL.Parameter("tipo", tipoDoc), SQL.Parameter("doc", Trim(doc)))
        End Function
    End Class

    Public Class MatriculaService
    End Class

    Public Class ProfessorService
        ''' <summary>The teacher (table D_Professor of the identification database), Nothing when not found.</summary>
        Public Shared Function GetProfessor(idProfessor As Integer) As DALDTOs.DTOProfessores
            ' The looked-up key is the primary key, so at most one row comes back. FirstOrDefault
            ' turns an empty list into Nothing.
            Return SQL.Q(BdItem.Ident, "SELECT PK_Professor, Nome, NomeReduzido, NumeroContribuinte, NumID, Email FROM D_Professor WHERE PK_Professor = @id",
                         SQL.Parameter("id", idProfessor)).ToTypedList(Of DALDTOs.DTOProfessores)().FirstOrDefault()
        End Function
    End Class

    ''' <summary>Links between sign-in users and teachers (table D_LigacaoUtilizadorProfessor of the identification database).</summary>
    Public Class DocenteService
        Public Function VerificaSeLoginExistente(login As String) As Boolean
            ' Asks the configured ASP.NET membership provider. A login is taken as existing when
            ' the provider returns a user for it.
            Return Membership.GetUser(login) IsNot Nothing
        End Function

        Public Function VerificaSeDocenteTemUtilizador(idProfessor As Integer) As Boolean
            ' FirstCell(0) covers a missing result, so any count of one or more link rows gives
            ' True.
            Return SQL.Q(BdItem.Ident, "SELECT COUNT(*) FROM D_LigacaoUtilizadorProfessor WHERE FK_Professor = @p", SQL.Parameter("p", idProfessor)).FirstCell(0) > 0
        End Function

        ''' <summary>Links the user to the teacher, unless they are linked already.</summary>
        Public Sub CriaLigacaoEntreUtilizadorEProfessor(idUtilizador As Integer, idProfessor As Integer, quem As String, ip As String)
            ' The INSERT … SELECT with NOT EXISTS adds a row only when this exact user–teacher
            ' pair is absent, so calling it twice still leaves one link row.
            SQL.X(BdItem.Ident, "INSERT INTO D_LigacaoUtilizadorProfessor (FK_Utilizador, FK_Professor) SELECT @u, @p FROM DUAL " &
                  "WHERE NOT EXISTS (SELECT 1 FROM D_LigacaoUtilizadorProfessor WHERE FK_Utilizador = @u AND FK_Professor = @p)",
                  SQL.Parameter("u", idUtilizador), SQL.Parameter("p", idProfessor))
        End Sub

        ''' <summary>Removes the links of the teacher (when idProfessor &gt; 0) or of the user (when idUtilizador &gt; 0).</summary>
        Public Sub ApagaLigacaoPeloUtilizadorOuProfessor(idProfessor As Integer, idUtilizador As Integer)
            ' Each side of the OR applies only when its id is above 0. For example, (5, 0) removes
            ' the links of teacher 5, (5, 9) removes the links of teacher 5 and those of user 9,
            ' and (0, 0) removes nothing.
            SQL.X(BdItem.Ident, "DELETE FROM D_LigacaoUtilizadorProfessor WHERE (@p > 0 AND FK_Professor = @p) OR (@u > 0 AND FK_Utilizador = @u)",
                  SQL.Parameter("p", idProfessor), SQL.Parameter("u", idUtilizador))
        End Sub

        ''' <summary>The sign-in user (id, login) linked to the teacher; key 0 when there is none.</summary>
        Public Function GetUserByPKProfessor(idProfessor As Integer) As KeyValuePair(Of Integer, String)
            ' A teacher can have several link rows; ordering by the link's key takes the oldest
            ' one. FirstCell(0) gives 0 when there is none.
            Dim id = SQL.Q(BdItem.Ident, "SELECT Fk_Utilizador FROM D_LigacaoUtilizadorProfessor WHERE Fk_Professor = @p ORDER BY Pk_LigacaoUtilizadorProfessor",
                           SQL.Parameter("p", idProfessor)).FirstCell(0)
            ' Id 0 stands for "no linked user", so the login lookup in the other database is
            ' skipped.
            If id = 0 Then Return New KeyValuePair(Of Integer, String)(0, "")
            ' The login lives in the users database, not the identification one, so it is read in
            ' a second query rather than a join. It is "" when that user row no longer exists.
            Return New KeyValuePair(Of Integer, String)(id, SQL.Q(BdItem.Utilizadores, "SELECT Login FROM Utilizador WHERE PK_Utilizador = @u", SQL.Parameter("u", id)).FirstCell(""))
        End Function

        ''' <summary>The sign-in users (id, login) that have no profile, by login.</summary>
        Public Function GetAllUsersWithNoRoles() As List(Of KeyValuePair(Of Integer, String))
            ' A user counts as having no profile when it has no row in UtilizadorNoPerfil. One
            ' pair is built per such user, in login order.
            Return SQL.Q(BdItem.Utilizadores, "SELECT u.PK_Utilizador, u.Login FROM Utilizador u WHERE NOT EXISTS (SELECT 1 FROM UtilizadorNoPerfil p WHERE p.FK_Utilizador = u.PK_Utilizador) ORDER BY u.Login").
                Rows.Cast(Of DataRow).Select(Function(r) New KeyValuePair(Of Integer, String)(r.Try("PK_Utilizador", 0), r.Try("Login"))).ToList()
        End Function

        ''' <summary>
        ''' The names of the other teachers (not idProfessor) with this tax number; none when it is the
        ''' tax number of a school, which teachers without their own are given.
        ''' </summary>
        Public Function VerificaQuemTemMesmoNumeroContribuinteDocenteIgnorandoNIFDaEscola(nif As Integer, idProfessor As Integer) As List(Of String)
            ' The tax number is compared as text with the trimmed Nif of every school in the
            ' Recorrente database. If any school has it, the teacher table is not searched and the
            ' list is empty.
            If SQL.Q(BdItem.Recorrente, "SELECT COUNT(*) FROM D_Escola WHERE TRIM(Nif) = @nif", SQL.Parameter("nif", CStr(nif))).FirstCell(0) > 0 Then Return New List(Of String)
            Return OutrosDocentes("NumeroContribuinte = @v", nif, idProfessor)
        End Function

        ''' <summary>The names of the other teachers (not idProfessor) with this identity number.</summary>
        Public Function VerificaQuemTemMesmoBI(numID As String, idProfessor As Integer) As List(Of String)
            ' Both the stored NumID and the given number are trimmed, so " 123 " and "123" match.
            Return OutrosDocentes("TRIM(NumID) = @v", Trim(numID), idProfessor)
        End Function

        Private Shared Function OutrosDocentes(condicao As String, valor As Object, idProfessor As Integer) As List(Of String)
            Return SQL.Q(BdItem.Ident, "SELECT Nome FROM D_Professor WHERE Pk_Professor <> @p AND " & condicao & " ORDER BY Nome",
                         SQL.Parameter("p", idProfessor), SQL.Parameter("v", valor)).ColumnAsList(Of String)("Nome")
        End Function

        ''' <summary>Sets the e-mail of the teachers linked to the user.</summary>
        Public Sub UpdateEmail(idUtilizador As Integer, email As String, quem As String)
            ' Every teacher linked to the user through D_LigacaoUtilizadorProfessor gets the
            ' address. A user with no link changes no row.
            SQL.X(BdItem.Ident, "UPDATE D_Professor SET Email = @e WHERE PK_Professor IN (SELECT FK_Professor FROM D_LigacaoUtilizadorProfessor WHERE FK_Utilizador = @u)",
                  SQL.Parameter("e", email), SQL.Parameter("u", idUtilizador))
        End Sub
    End Class

End Namespace

Namespace GalmelioServices

    ''' <summary>
    ''' Builds and saves the RGPD logs: who (author) saw the personal data of whom (holders), where,
    ''' from which IP and which fields. Saved in table RGPD_Log of the users database.
    ''' </summary>
    Public NotInheritable Class RGPD_Helper

        ''' <summary>
        ''' Each member takes its value from RGPD_TipoEntidade, so a value of one enum can be cast
        ''' to the other. These are the keys of the GetEntidadesAlunos dictionary.
        ''' </summary>
        Public Enum TipoEntidadeRGPD
            Aluno = RGPD_TipoEntidade.Aluno
            Pai = RGPD_TipoEntidade.Pai
            Mae = RGPD_TipoEntidade.Mae
            EncEducacao = RGPD_TipoEntidade.EncEducacao
            Matricula = RGPD_TipoEntidade.Matricula
        End Enum

        Public Shared Function BuildLog(ip As String, modulo As String, vista As String, autor As RGPD_LOG_Entidade,
                                        titulares As List(Of RGPD_LOG_Entidade), detalhes As List(Of String)) As RGPD_Log
            ' Nothing lists are replaced by empty ones, so SaveRGPDLogs can join Titulares and
            ' Detalhes without checking for Nothing.
            Return New RGPD_Log With {.IP = ip, .Modulo = modulo, .Vista = vista, .Autor = autor,
                                      .Titulares = If(titulares, New List(Of RGPD_LOG_Entidade)), .Detalhes = If(detalhes, New List(Of String))}
        End Function

        Public Shared Function BuildLog_AlunoDadosMatriculas(ip As String, modulo As String, vista As String, autor As RGPD_LOG_Entidade,
                                                             idAlunoIdMatricula As List(Of Tuple(Of Integer, Integer))) As RGPD_Log
            ' Turns each (pupil, enrolment) pair into a row with no guardian (id 0, not the pupil
            ' himself, application 0) and hands over to the other overload.
            Return BuildLog_AlunoDadosMatriculas(ip, modulo, vista, autor, idAlunoIdMatricula.Select(Function(t) New IdsAlunoMatricula(t.Item1, t.Item2, 0, False, 0)).ToList())
        End Function

        Public Shared Function BuildLog_AlunoDadosMatriculas(ip As String, modulo As String, vista As String, autor As RGPD_LOG_Entidade,
                                                             idAlunoIdMatricula As List(Of IdsAlunoMatricula)) As RGPD_Log
            ' Holders are built with the enrolment rows given, so there is one holder per row,
            ' repeats included. The details list is left empty.
            Return BuildLog(ip, modulo, vista, autor, Alunos(idAlunoIdMatricula.Select(Function(x) x.IdAluno), idAlunoIdMatricula), New List(Of String))
        End Function

        Public Shared Function GetEntidadeFromAlunoMatricula(idAluno As Integer, idMatricula As Integer) As RGPD_LOG_Entidade
            ' The id list is never empty here, so Alunos returns exactly one enrolment-kind
            ' holder. When the pupil is not found, its fields are blank but its id is kept.
            Return Alunos({idAluno}, {New IdsAlunoMatricula(idAluno, idMatricula, 0, False, 0)}).FirstOrDefault()
        End Function

        Public Shared Function GetEntidadeFromAlunos(idsAlunos As List(Of Integer)) As List(Of RGPD_LOG_Entidade)
            Return Alunos(idsAlunos, Nothing)
        End Function

        Public Shared Function BuildEntidadeFromAluno(aluno As GalmelioDal.DALIDENT.IdentAluno) As RGPD_LOG_Entidade
            ' The process number is turned into text. The label is empty, unlike the parent
            ' builders, which put "Pai" or "Mãe" in that place.
            Return New RGPD_LOG_Entidade(aluno.Nome, aluno.NFiscal, aluno.Bi, CStr(aluno.NumeroProcesso), aluno.Email, aluno.Bi, aluno.Pk_IdentAluno, "", "", RGPD_TipoEntidade.Aluno)
        End Function

        Public Shared Function BuildEntidadeFromPai(aluno As GalmelioDal.DALIDENT.IdentAluno) As RGPD_LOG_Entidade
            Return New RGPD_LOG_Entidade(aluno.Pai, aluno.NFiscalPAI, aluno.DocIdent_Pai, CStr(aluno.NumeroProcesso), aluno.Email_Pai, aluno.DocIdent_Pai, aluno.Pk_IdentAluno, "", "Pai", RGPD_TipoEntidade.Pai)
        End Function

        Public Shared Function BuildEntidadeFromMae(aluno As GalmelioDal.DALIDENT.IdentAluno) As RGPD_LOG_Entidade
            Return New RGPD_LOG_Entidade(aluno.Mae, aluno.NFiscalMAE, aluno.DocIdent_Mae, CStr(aluno.NumeroProcesso), aluno.Email_Mae, aluno.DocIdent_Mae, aluno.Pk_IdentAluno, "", "Mãe", RGPD_TipoEntidade.Mae)
        End Function

        ''' <summary>The guardian as a holder; item names the database the data comes from.</summary>
        Public Shared Function BuildEntidadeFromEncEdu(dados As DALDTOs.DTOEncEducacao, item As BdItem) As RGPD_LOG_Entidade
            ' The relationship (Parentesco) is the label, and the process number is empty.
            Return New RGPD_LOG_Entidade(dados.Nome, dados.Nif, dados.DocIdent, "", dados.Email, dados.DocIdent, dados.PK_EncarregadoEducacao, "", dados.Parentesco, RGPD_TipoEntidade.EncEducacao)
        End Function

        ''' <summary>
        ''' The holders of each kind asked for (pupil, enrolment, father, mother, guardian) of the
        ''' given rows; a guardian who is the pupil himself is left out.
        ''' </summary>
        Public Shared Function GetEntidadesAlunos(ids As List(Of IdsAlunoMatricula), aluno As Boolean, matricula As Boolean, pai As Boolean, mae As Boolean,
                                                  encEducacao As Boolean, semRepetidos As Boolean) As Dictionary(Of TipoEntidadeRGPD, List(Of RGPD_LOG_Entidade))
            ' Only the kinds asked for get a key, so a caller must not read a kind it did not
            ' request.
            Dim r As New Dictionary(Of TipoEntidadeRGPD, List(Of RGPD_LOG_Entidade))
            ' Keeps the first row of each (pupil, enrolment, guardian) triple; for example, rows
            ' (1,7,3), (1,7,3), (1,8,3) become two rows.
            If semRepetidos Then ids = ids.GroupBy(Function(x) Tuple.Create(x.IdAluno, x.IdMatricula, x.IdEE)).Select(Function(g) g.First()).ToList()
            Dim idsAlunos = ids.Select(Function(x) x.IdAluno).Distinct().ToList()
            If aluno Then r.Add(TipoEntidadeRGPD.Aluno, Alunos(idsAlunos, Nothing))
            ' One holder per remaining row, not per pupil, so one pupil with two enrolments gives
            ' two holders.
            If matricula Then r.Add(TipoEntidadeRGPD.Matricula, Alunos(idsAlunos, ids))
            If pai OrElse mae Then
                ' Father and mother come from a single query. With no pupil ids, the database is
                ' not queried and an empty table yields empty lists.
                Dim dt = If(idsAlunos.Any, SQL.Q(BdItem.Ident, "SELECT Pk_IdentAluno, NumeroProcesso, Pai, NFiscalPAI, DocIdent_Pai, Email_Pai, Mae, NFiscalMAE, DocIdent_Mae, Email_Mae FROM I_IdentAluno WHERE Pk_IdentAluno IN (@ids)",
                                                    SQL.Parameter("ids", idsAlunos)), New DataTable())
                Dim linhas = dt.Rows.Cast(Of DataRow)
                ' One father holder per pupil row found, even when that row's Pai column is empty.
                ' The mother line below follows the same rule.
                If pai Then r.Add(TipoEntidadeRGPD.Pai, linhas.Select(Function(x) New RGPD_LOG_Entidade(x.Try("Pai"), x.Try("NFiscalPAI"), x.Try("DocIdent_Pai"), x.Try("NumeroProcesso"), x.Try("Email_Pai"), x.Try("DocIdent_Pai"), x.Try("Pk_IdentAluno", 0), "", "Pai", RGPD_TipoEntidade.Pai)).ToList())
                If mae Then r.Add(TipoEntidadeRGPD.Mae, linhas.Select(Function(x) New RGPD_LOG_Entidade(x.Try("Mae"), x.Try("NFiscalMAE"), x.Try("DocIdent_Mae"), x.Try("NumeroProcesso"), x.Try("Email_Mae"), x.Try("DocIdent_Mae"), x.Try("Pk_IdentAluno", 0), "", "Mãe", RGPD_TipoEntidade.Mae)).ToList())
            End If
            If encEducacao Then
                ' Skips rows with no guardian (id 0) and rows where the guardian is the pupil
                ' himself. Each guardian id is taken only once.
                Dim idsEE = ids.Where(Function(x) x.IdEE > 0 AndAlso Not x.EProprio).Select(Function(x) x.IdEE).Distinct().ToList()
                ' Guardians are read from the Recorrente database, not from the identification
                ' database the pupils come from.
                Dim dt = If(idsEE.Any, SQL.Q(BdItem.Recorrente, "SELECT Pk_EncarregadoEducacao, Nome, Nif, DocIdent, Email FROM D_EncarregadoEducacao WHERE Pk_EncarregadoEducacao IN (@ids)",
                                                 SQL.Parameter("ids", idsEE)), New DataTable())
                r.Add(TipoEntidadeRGPD.EncEducacao, dt.Rows.Cast(Of DataRow).Select(Function(x) New RGPD_LOG_Entidade(x.Try("Nome"), x.Try("Nif"), x.Try("DocIdent"), "", x.Try("Email"), x.Try("DocIdent"), x.Try("Pk_EncarregadoEducacao", 0), "", "Enc. Educação", RGPD_TipoEntidade.EncEducacao)).ToList())
            End If
            Return r
        End Function

        ''' <summary>The pupils as holders; with enrolments given, one holder per enrolment (its id in Descricao).</summary>
        Private Shared Function Alunos(idsAlunos As IEnumerable(Of Integer), matriculas As IEnumerable(Of IdsAlunoMatricula)) As List(Of RGPD_LOG_Entidade)
            ' Ids are made distinct first, and an empty list returns at once without a query.
            Dim ids = idsAlunos.Distinct().ToList()
            If ids.Count = 0 Then Return New List(Of RGPD_LOG_Entidade)
            Dim dt = SQL.Q(BdItem.Ident, "SELECT Pk_IdentAluno, Nome, NFiscal, Bi, NumeroProcesso, Email FROM I_IdentAluno WHERE Pk_IdentAluno IN (@ids)", SQL.Parameter("ids", ids))
            ' Rows are indexed by pupil key, so each holder below is found without scanning the
            ' table again.
            Dim porId = dt.Rows.Cast(Of DataRow).ToDictionary(Function(x) x.Try("Pk_IdentAluno", 0))
            Dim entidade = Function(id As Integer, descricao As String, tipo As RGPD_TipoEntidade)
                               Dim x As DataRow = Nothing
                               ' A pupil id with no row still gives a holder carrying its id and
                               ' blank data, so the log still names who was seen.
                               If Not porId.TryGetValue(id, x) Then Return New RGPD_LOG_Entidade("", "", "", "", "", "", id, "", descricao, tipo)
                               Return New RGPD_LOG_Entidade(x.Try("Nome"), x.Try("NFiscal"), x.Try("Bi"), x.Try("NumeroProcesso"), x.Try("Email"), x.Try("Bi"), id, "", descricao, tipo)
                           End Function
            ' Without enrolments there is one Aluno holder per distinct id, with an empty label.
            If matriculas Is Nothing Then Return ids.Select(Function(id) entidade(id, "", RGPD_TipoEntidade.Aluno)).ToList()
            ' One holder per enrolment row, labelled with its id; for example, enrolment 42 gives
            ' "Matrícula 42".
            Return matriculas.Select(Function(m) entidade(m.IdAluno, "Matrícula " & m.IdMatricula, RGPD_TipoEntidade.Matricula)).ToList()
        End Function

        Public Shared Sub SaveRGPDLog(log As RGPD_Log)
            SaveRGPDLogs(New List(Of RGPD_Log) From {log})
        End Sub

        Public Shared Sub SaveRGPDLogs(logs As List(Of RGPD_Log))
            For Each l In logs
                ' With no author, the name and login are Nothing and the id is 0. Holders are
                ' saved one per line in their text form, and details are saved separated by
                ' commas.
                SQL.X(BdItem.Utilizadores, "INSERT INTO RGPD_Log (Data, IP, Modulo, Vista, Autor, Autor_Login, Autor_Id, Titulares, Detalhes) VALUES (@d, @ip, @m, @v, @a, @al, @ai, @t, @det)",
                      SQL.Parameter("d", l.Data), SQL.Parameter("ip", l.IP), SQL.Parameter("m", l.Modulo), SQL.Parameter("v", l.Vista),
                      SQL.Parameter("a", l.Autor?.Nome), SQL.Parameter("al", l.Autor?.Login), SQL.Parameter("ai", If(l.Autor?.Id, 0)),
                      SQL.Parameter("t", String.Join(Environment.NewLine, l.Titulares)), SQL.Parameter("det", String.Join(", ", l.Detalhes)))
            Next
        End Sub

        ''' <summary>Saves the logs in the background, so the screen does not wait for them.</summary>
        Public Shared Sub SaveRGPDLogsAsParallel(logs As List(Of RGPD_Log))
            ' Copies the list, so adding to or removing from the caller's list after this call
            ' does not change which logs are saved. The log objects themselves are shared.
            Dim copia = logs.ToList()
            ' The task is not awaited, so the caller returns at once and does not see any error
            ' raised while saving.
            Task.Run(Sub() SaveRGPDLogs(copia))
        End Sub
    End Class

End Namespace

Namespace GalmelioServices.AcessoMenusAlunos

    ''' <summary>The sign-in profiles (roles) whose names the screens compare with; the name is the Description.</summary>
    Public Enum Perfis
        ''' <summary>
        ''' GetDescription returns this text, which is the role name the screens compare with; the
        ''' member name is not used for that comparison.
        ''' </summary>
        <ComponentModel.Description("Pessoal Docente")> Docente
        <ComponentModel.Description("Coordenador de Escola")> Coordenador_Escola
    End Enum

End Namespace
