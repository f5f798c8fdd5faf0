Imports System.Globalization
Imports System.Web.Security
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Shared
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports MembershipRolesProfiles.RGPD

Namespace GalmelioServices

    ''' <summary>Whether the school has the recurrent-education subsystem: its database connection is set.</summary>
    Public NotInheritable Class SubSistema
        Public Shared ReadOnly Property TemRecorrente As Boolean
            Get
                Return SQL.GetConnectionString(BdItem.Recorrente) <> ""
            End Get
        End Property
    End Class

    ''' <summary>The ids of one pupil's row: pupil, enrolment, guardian, whether the guardian is the pupil, and the row's application id.</summary>
    Public Class IdsAlunoMatricula
        Public Property IdAluno As Integer
        Public Property IdMatricula As Integer
        Public Property IdEE As Integer
        Public Property EProprio As Boolean
        Public Property IdAplicacao As Integer

        Public Sub New(idAluno As Integer, idMatricula As Integer, idEE As Integer, eProprio As Boolean, idAplicacao As Integer)
            Me.IdAluno = idAluno : Me.IdMatricula = idMatricula : Me.IdEE = idEE : Me.EProprio = eProprio : Me.IdAplicacao = idAplicacao
        End Sub
    End Class

    ''' <summary>Objects kept as JSON under a key, in table _NewModelPersistence of the Recorrente database.</summary>
    Public NotInheritable Class NewModelPersistence
        Public Shared Sub SerializeModel(Of T)(m As T, key As String)
            Dim json = m.ToJson()
            If SQL.X(BdItem.Recorrente, "UPDATE _NewModelPersistence SET Model = @m, ModifiedOn = NOW() WHERE Pk_NewModelPersistence = @k",
                     SQL.Parameter("m", json), SQL.Parameter("k", key)) = 0 Then
                SQL.X(BdItem.Recorrente, "INSERT INTO _NewModelPersistence (Pk_NewModelPersistence, Model, CreatedOn, ModifiedOn) VALUES (@k, @m, NOW(), NOW())",
                      SQL.Parameter("k", key), SQL.Parameter("m", json))
            End If
        End Sub

        ''' <summary>The object under key; Nothing when none was saved (or, with fresherThan, when it was last saved before that).</summary>
        Public Shared Function DeSerializeModel(Of T)(key As String, Optional fresherThan As Date = Nothing) As T
            Dim dt = SQL.Q(BdItem.Recorrente, "SELECT Model FROM _NewModelPersistence WHERE Pk_NewModelPersistence = @k AND ModifiedOn > @d",
                           SQL.Parameter("k", key), SQL.Parameter("d", If(fresherThan = Nothing, New Date(1900, 1, 1), fresherThan)))
            If dt.Rows.Count = 0 Then Return Nothing
            Return dt.FirstCell("").FromJson(Of T)()
        End Function
    End Class

End Namespace

Namespace GalmelioServices.DALDTOs

    Public Class DTOAnexoEmail
        Public Property PK_AnexoEmail As Integer
        Public Property FK_EmailEnviado As Integer
        Public Property Nome_Anexo As String
        Public Property Ficheiro_Anexo As Byte()

        Public Sub New()
        End Sub

        Public Sub New(pkAnexoEmail As Integer, fkEmailEnviado As Integer, nomeAnexo As String, ficheiroAnexo As Byte())
            PK_AnexoEmail = pkAnexoEmail : FK_EmailEnviado = fkEmailEnviado : Nome_Anexo = nomeAnexo : Ficheiro_Anexo = ficheiroAnexo
        End Sub
    End Class

    ''' <summary>One sent e-mail as the log keeps it.</summary>
    Public Class DTOEmailEnviado
        Public Property PK_EmailEnviado As Integer
        Public Property Tipo_Programa As String
        Public Property ID_Destinatario As Integer
        Public Property FK_Professor As Integer
        Public Property NIF_Professor As String
        Public Property Data_Envio As Date
        Public Property Email_De As String
        Public Property Email_Para As String
        Public Property Assunto_Email As String
        Public Property Texto_Email As String
        Public Property Nome_Destinatario As String
        Public Property Enviado As Boolean
        Public Property Erro As String
        Public Property Anexos As New List(Of DTOAnexoEmail)
        Public Property FK_Utilizador As Integer

        Public Sub New()
        End Sub

        Public Sub New(pkEmailEnviado As Integer, tipoPrograma As String, idDestinatario As Integer, fkProfessor As Integer, nifProfessor As String,
                       dataEnvio As Date, emailDe As String, emailPara As String, assunto As String, texto As String, nomeDestinatario As String,
                       enviado As Boolean, erro As String, anexos As List(Of DTOAnexoEmail), fkUtilizador As Integer)
            PK_EmailEnviado = pkEmailEnviado : Tipo_Programa = tipoPrograma : ID_Destinatario = idDestinatario : FK_Professor = fkProfessor
            NIF_Professor = nifProfessor : Data_Envio = dataEnvio : Email_De = emailDe : Email_Para = emailPara : Assunto_Email = assunto
            Texto_Email = texto : Nome_Destinatario = nomeDestinatario : Me.Enviado = enviado : Me.Erro = erro
            Me.Anexos = If(anexos, New List(Of DTOAnexoEmail)) : FK_Utilizador = fkUtilizador
        End Sub
    End Class

    ''' <summary>A guardian (table D_EncarregadoEducacao) with the postcode parts and relationship the screens show.</summary>
    Public Class DTOEncEducacao
        Public Property PK_EncarregadoEducacao As Integer
        Public Property Tipo As Integer
        Public Property Nome As String
        Public Property Residencia As String
        Public Property Fk_CodigoPostal As Integer
        Public Property Fk_Freguesia As Integer
        Public Property Fk_Concelho As Integer
        Public Property Fk_Distrito As Integer
        Public Property Telefone As String
        Public Property Telemovel As String
        Public Property Fax As String
        Public Property Email As String
        Public Property EmailInstitucional As String
        Public Property Nif As String
        Public Property DocIdent As String
        Public Property IdTipoDoc As Integer
        Public Property Sexo As String
        Public Property DataNascimento As Date?
        Public Property Fk_Nacionalidade As Integer
        Public Property Fk_Naturalidade As Integer
        Public Property Fk_Profissao As Integer
        Public Property Fk_SituacaoEmprego As Integer
        Public Property Fk_FormacaoProfissional As Integer
        Public Property CP4 As String
        Public Property CP3 As String
        Public Property Localidade As String
        Public Property Parentesco As String
    End Class

    Public Class DTOProfessores
        Public Property PK_Professor As Integer
        Public Property Nome As String
        Public Property NomeReduzido As String
        Public Property NumeroContribuinte As String
        Public Property NumID As String
        Public Property Email As String
    End Class

End Namespace

Namespace GalmelioServices.EMAIL

    ''' <summary>The sent e-mail log: tables EmailEnviado and AnexoEmail of the Recorrente database.</summary>
    Public NotInheritable Class EmailEnviadoService

        ''' <summary>The teacher's e-mails of one program sent in the school year starting in September of anoletivo, newest first.</summary>
        Public Shared Function DaEmailsEnviados(idProfessor As Integer, tipoPrograma As String, anoletivo As Integer) As List(Of DALDTOs.DTOEmailEnviado)
            Dim dt = SQL.Q(BdItem.Recorrente, "SELECT * FROM EmailEnviado WHERE FK_Professor = @p AND Tipo_Programa = @t AND Data_Envio >= @i AND Data_Envio < @f ORDER BY Data_Envio DESC",
                           SQL.Parameter("p", idProfessor), SQL.Parameter("t", tipoPrograma),
                           SQL.Parameter("i", New Date(anoletivo, 9, 1)), SQL.Parameter("f", New Date(anoletivo + 1, 9, 1)))
            Return dt.ToTypedList(Of DALDTOs.DTOEmailEnviado)()
        End Function

        Public Shared Function DaListaAnexosEmailEnviado(idEmailEnviado As Integer) As List(Of DALDTOs.DTOAnexoEmail)
            Return SQL.Q(BdItem.Recorrente, "SELECT * FROM AnexoEmail WHERE FK_EmailEnviado = @id ORDER BY PK_AnexoEmail", SQL.Parameter("id", idEmailEnviado)).
                ToTypedList(Of DALDTOs.DTOAnexoEmail)()
        End Function

        ''' <summary>Removes the e-mail and its attachments from the log.</summary>
        Public Shared Sub ApagarEmail(idEmailEnviado As Integer, idUtilizador As Integer, tipoUtilizador As String, enderecoIP As String)
            SQL.X(BdItem.Recorrente, "DELETE FROM AnexoEmail WHERE FK_EmailEnviado = @id", SQL.Parameter("id", idEmailEnviado))
            SQL.X(BdItem.Recorrente, "DELETE FROM EmailEnviado WHERE PK_EmailEnviado = @id", SQL.Parameter("id", idEmailEnviado))
        End Sub

        ''' <summary>Writes the e-mail and its attachments to the log; gives the new e-mail id.</summary>
        Public Shared Function GravaEmailEnviado(email As DALDTOs.DTOEmailEnviado, idUtilizador As Integer, tipoUtilizador As String, enderecoIP As String, criadoPor As String) As Integer
            Using c = SQL.Open(SQL.GetConnectionString(BdItem.Recorrente)), cmd = c.CreateCommand()
                cmd.CommandText = "INSERT INTO EmailEnviado (Tipo_Programa, ID_Destinatario, FK_Professor, NIF_Professor, Data_Envio, Email_De, Email_Para, Assunto_Email, Texto_Email, Nome_Destinatario, Enviado, Erro, FK_Utilizador, EnderecoIP, CreatedBy) " &
                                  "VALUES (@tp, @d, @p, @nif, @data, @de, @para, @ass, @txt, @nome, @env, @erro, @u, @ip, @by); SELECT LAST_INSERT_ID();"
                For Each kv In {("@tp", CObj(email.Tipo_Programa)), ("@d", email.ID_Destinatario), ("@p", email.FK_Professor), ("@nif", email.NIF_Professor),
                                ("@data", email.Data_Envio), ("@de", email.Email_De), ("@para", email.Email_Para), ("@ass", email.Assunto_Email),
                                ("@txt", email.Texto_Email), ("@nome", email.Nome_Destinatario), ("@env", email.Enviado), ("@erro", email.Erro),
                                ("@u", idUtilizador), ("@ip", enderecoIP), ("@by", criadoPor)}
                    cmd.Parameters.AddWithValue(kv.Item1, If(kv.Item2, DBNull.Value))
                Next
                Dim id = CInt(cmd.ExecuteScalar())
                For Each a In email.Anexos
                    SQL.X(BdItem.Recorrente, "INSERT INTO AnexoEmail (FK_EmailEnviado, Nome_Anexo, Ficheiro_Anexo) VALUES (@e, @n, @f)",
                          SQL.Parameter("e", id), SQL.Parameter("n", a.Nome_Anexo), SQL.Parameter("f", a.Ficheiro_Anexo))
                Next
                email.PK_EmailEnviado = id
                Return id
            End Using
        End Function
    End Class

End Namespace

Namespace GalmelioServices.GLOBAL_

    ''' <summary>Shared look-ups (MISI and identification tables) and checks of identity numbers.</summary>
    Public Class UtilService

        ''' <summary>"(1,2,3)" for an IN clause; each value wrapped in delimitador. An empty list gives "(NULL)".</summary>
        Public Shared Function BuildIN(lista As IEnumerable, delimitador As String) As String
            Dim valores = If(lista, {}).Cast(Of Object).Select(Function(v) delimitador & CStr(v).Replace("'", "''") & delimitador).ToList()
            Return If(valores.Count = 0, "(NULL)", "(" & String.Join(",", valores) & ")")
        End Function

        ''' <summary>The value as T, or valorDefault when it is Nothing, null or does not convert.</summary>
        Public Function TryGetValue(Of T)(valor As Object, valorDefault As T) As T
            Return Conv.To(valor, valorDefault)
        End Function

        Private Shared Function Dicionario(item As BdItem, sqlText As String, ParamArray ps As Common.DbParameter()) As Dictionary(Of Integer, String)
            Return SQL.Q(item, sqlText, SQL.EmptyParam, ps).ToDictionary(Of Integer, String)("Id", "Descricao")
        End Function

        Public Function Get_Distritos() As Dictionary(Of Integer, String)
            Return Dicionario(BdItem.Misi, "SELECT Pk_Distritos_Misi Id, Distrito Descricao FROM Distritos_Misi ORDER BY Distrito")
        End Function

        ''' <summary>The municipalities of a district: those whose code starts with the district's code.</summary>
        Public Function Get_Concelhos(idDistrito As Integer) As Dictionary(Of Integer, String)
            Return Dicionario(BdItem.Misi, "SELECT c.Pk_ConcelhosMISI Id, c.Concelho Descricao FROM Concelhos_Misi c JOIN Distritos_Misi d ON c.CodConc LIKE CONCAT(d.CodDist, '%') " &
                              "WHERE d.Pk_Distritos_Misi = @id ORDER BY c.Concelho", SQL.Parameter("id", idDistrito))
        End Function

        ''' <summary>The parishes of a municipality: those whose code starts with the municipality's code.</summary>
        Public Function Get_Freguesias(idConcelho As Integer) As Dictionary(Of Integer, String)
            Return Dicionario(BdItem.Misi, "SELECT f.Pk_FreguesiasMISI Id, f.Freguesia Descricao FROM Freguesias_Misi f JOIN Concelhos_Misi c ON f.CodFreg LIKE CONCAT(c.CodConc, '%') " &
                              "WHERE c.Pk_ConcelhosMISI = @id ORDER BY f.Freguesia", SQL.Parameter("id", idConcelho))
        End Function

        Public Function Get_Nacionalidade() As Dictionary(Of Integer, String)
            Return Dicionario(BdItem.Misi, "SELECT Pk_Nacionalidade_Misi Id, Nacionalidade Descricao FROM Nacionalidade_Misi ORDER BY Nacionalidade")
        End Function

        Public Function Get_Profissao() As Dictionary(Of Integer, String)
            Return Dicionario(BdItem.Misi, "SELECT Pk_ProfissaoMISI Id, Profissao Descricao FROM Profissao_Misi ORDER BY Profissao")
        End Function

        ''' <summary>
        ''' The profession classes (Pk_ClasseProfissaoMISI, Classe_Profissao) in the database of the SubSonic provider;
        ''' with a text, those whose name or one of whose professions holds it.
        ''' </summary>
        Public Function DaListaClasseProfissoes(procura As String, provider As String) As DataSet
            Return ComoDataSet(SQL.Q(SubSonic.DataService.GetInstance(provider).ConnectionString,
                "SELECT c.Pk_ClasseProfissaoMISI, c.Classe_Profissao FROM ClasseProfissaoMISI c WHERE @t = '' OR c.Classe_Profissao LIKE @l " &
                "OR EXISTS (SELECT 1 FROM Profissao_Misi p WHERE p.Classe_Id = c.Pk_ClasseProfissaoMISI AND p.Profissao LIKE @l) ORDER BY c.Classe_Profissao",
                SQL.Parameter("t", If(procura, "")), SQL.Parameter("l", "%" & procura & "%")))
        End Function

        ''' <summary>The professions (Pk_ProfissaoMISI, Profissao) of a class; class 0 gives all.</summary>
        Public Function DaListaProfissoesSemProcura(idClasse As Integer) As DataSet
            Return DaListaProfissoesComProcura(idClasse, "")
        End Function

        ''' <summary>The professions of a class (0 = all) whose name, or one of whose examples, holds the text.</summary>
        Public Function DaListaProfissoesComProcura(idClasse As Integer, procura As String) As DataSet
            Return ComoDataSet(SQL.Q(BdItem.Misi, "SELECT p.Pk_ProfissaoMISI, p.Profissao FROM Profissao_Misi p WHERE (@c = 0 OR p.Classe_Id = @c) AND (p.Profissao LIKE @l " &
                "OR EXISTS (SELECT 1 FROM ProfissoesExemplosMISI e WHERE e.Fk_ProfissaoMISI = p.Pk_ProfissaoMISI AND e.Profissao LIKE @l)) ORDER BY p.Profissao",
                SQL.Parameter("c", idClasse), SQL.Parameter("l", "%" & procura & "%")))
        End Function

        ''' <summary>The example job titles (Pk_ProfissoesExemplosMISI, Profissao) of a profession.</summary>
        Public Function DaListaProfissoesExemplos(idProfissao As Integer) As DataSet
            Return ComoDataSet(SQL.Q(BdItem.Misi, "SELECT Pk_ProfissoesExemplosMISI, Profissao FROM ProfissoesExemplosMISI WHERE Fk_ProfissaoMISI = @p ORDER BY Profissao",
                                     SQL.Parameter("p", idProfissao)))
        End Function

        Private Shared Function ComoDataSet(dt As DataTable) As DataSet
            Dim ds As New DataSet()
            ds.Tables.Add(dt)
            Return ds
        End Function

        Public Function Get_FormacaoAcademica() As Dictionary(Of Integer, String)
            Return Dicionario(BdItem.Misi, "SELECT Pk_FormacaoAcademica_Misi Id, FormacaoAcademica Descricao FROM FormacaoAcademica_Misi ORDER BY Pk_FormacaoAcademica_Misi")
        End Function

        Public Function Get_SituacaoEmprego() As Dictionary(Of Integer, String)
            Return Dicionario(BdItem.Misi, "SELECT Pk_SituacaoEmprego_Misi Id, SituacaoEmprego Descricao FROM SituacaoEmprego_Misi ORDER BY Pk_SituacaoEmprego_Misi")
        End Function

        Public Function Get_SistemaSaude() As Dictionary(Of Integer, String)
            Return Dicionario(BdItem.Misi, "SELECT Pk_SistemaSaude Id, SistemaSaude Descricao FROM SistemaSaude ORDER BY SistemaSaude")
        End Function

        Public Function Get_TipoTransporte() As Dictionary(Of Integer, String)
            Return Dicionario(BdItem.Ident, "SELECT PK_TipoTransporte Id, Descricao FROM D_TipoTransporte ORDER BY Descricao")
        End Function

        Public Function Get_AbonoFamilia() As Dictionary(Of Integer, String)
            Return Dicionario(BdItem.Ident, "SELECT PK_TipoAbonoFamilia Id, Descricao FROM D_TipoAbonoFamilia ORDER BY PK_TipoAbonoFamilia")
        End Function

        ''' <summary>The months of the current school year (September to August): Mes, Ano and Nome.</summary>
        Public Function DaTabelaMesesLectivos() As DataTable
            Dim dt As New DataTable()
            dt.Columns.Add("Ano", GetType(Integer)) : dt.Columns.Add("Mes", GetType(Integer)) : dt.Columns.Add("Nome", GetType(String))
            Dim inicio As New Date(If(Today.Month >= 9, Today.Year, Today.Year - 1), 9, 1)
            Dim pt = New CultureInfo("pt-PT")
            For i = 0 To 11
                Dim d = inicio.AddMonths(i)
                dt.Rows.Add(d.Year, d.Month, pt.TextInfo.ToTitleCase(d.ToString("MMMM", pt)))
            Next
            Return dt
        End Function

        ''' <summary>The check digit of an 8-digit identity card (BI) number: weights 9 to 2, modulo 11 (10 counts as 0).</summary>
        Public Function DaDigitoBI(bi As String) As Integer
            Dim n = Trim(bi).PadLeft(8, "0"c)
            Dim soma = Enumerable.Range(0, 8).Sum(Function(i) Val(n(i)) * (9 - i))
            Dim d = (11 - soma Mod 11) Mod 11
            Return If(d = 10, 0, CInt(d))
        End Function

        ''' <summary>Checks a citizen card number (8 digits, check digit, 2 letters, check digit; spaces allowed) by its modulo-10 rule.</summary>
        Public Function VerificaCCValido(numero As String) As Boolean
            Dim s = If(numero, "").Replace(" ", "").ToUpperInvariant()
            If s.Length <> 12 OrElse Not s.All(Function(c) Char.IsDigit(c) OrElse (c >= "A"c AndAlso c <= "Z"c)) Then Return False
            Dim soma = 0, segundo = False
            For i = s.Length - 1 To 0 Step -1
                Dim v = If(Char.IsDigit(s(i)), AscW(s(i)) - 48, AscW(s(i)) - 55)
                If segundo Then v *= 2 : If v > 9 Then v -= 9
                soma += v
                segundo = Not segundo
            Next
            Return soma Mod 10 = 0
        End Function
    End Class

    ''' <summary>The users' full names (table NomesUtilizadores of the users database) and the clean-up of unused users.</summary>
    Public Class UtilizadorService

        ''' <summary>Sets the full name of the sign-in user (replacing the one kept).</summary>
        Public Sub SetNameUser(idUtilizador As Integer, nome As String, quem As String, ip As String)
            SQL.X(BdItem.Utilizadores, "DELETE FROM NomesUtilizadores WHERE FK_Utilizador = @u", SQL.Parameter("u", idUtilizador))
            SQL.X(BdItem.Utilizadores, "INSERT INTO NomesUtilizadores (FK_Utilizador, Nome, CreatedOn) VALUES (@u, @n, NOW())", SQL.Parameter("u", idUtilizador), SQL.Parameter("n", nome))
        End Sub

        ''' <summary>Deletes the users that have no profile, no name and no link to a teacher.</summary>
        Public Sub DeleteOrphanUsers(quem As String, ip As String)
            Dim ligados = SQL.Q(BdItem.Ident, "SELECT DISTINCT Fk_Utilizador FROM D_LigacaoUtilizadorProfessor WHERE Fk_Utilizador IS NOT NULL").Distinct("Fk_Utilizador")
            Dim orfaos = SQL.Q(BdItem.Utilizadores, "SELECT u.PK_Utilizador FROM Utilizador u WHERE NOT EXISTS (SELECT 1 FROM UtilizadorNoPerfil p WHERE p.FK_Utilizador = u.PK_Utilizador) " &
                               "AND NOT EXISTS (SELECT 1 FROM NomesUtilizadores n WHERE n.FK_Utilizador = u.PK_Utilizador)").Distinct("PK_Utilizador").Except(ligados).ToList()
            If orfaos.Count > 0 Then SQL.X(BdItem.Utilizadores, "DELETE FROM Utilizador WHERE PK_Utilizador IN (@ids)", SQL.Parameter("ids", orfaos))
        End Sub
    End Class

    ''' <summary>Pupil records of the identification database shared by the maker's programs.</summary>
    Public Class AlunoService

        ''' <summary>Saves the pupil's identification record (as quem, from ip) and gives it back with its key.</summary>
        Public Function GravaAlunoBasico(aluno As GalmelioDal.DALIDENT.IdentAluno, quem As String, ip As String, appKey As String, idEscola As Integer, validaDuplicados As Boolean) As GalmelioDal.DALIDENT.IdentAluno
            aluno.Save(quem)
            Return aluno
        End Function

        ''' <summary>
        ''' Regenerates the pupil's access to the portal: login is the process number, password the
        ''' identity document number (the one the student's screen stores, OutroDocIdent, else the old BI). Item1 tells
        ''' whether it was done, Item2 why not.
        ''' </summary>
        Public Function DesbloqueiaAcessoAlunoAoConsulta(idAluno As Integer, numeroProcesso As Integer, quem As String, ip As String, idUtilizador As Integer, criaSeNaoExiste As Boolean) As Tuple(Of Boolean, String)
            Dim doc = SQL.Q(BdItem.Ident, "SELECT COALESCE(NULLIF(OutroDocIdent, ''), Bi) FROM I_IdentAluno WHERE Pk_IdentAluno = @id", SQL.Parameter("id", idAluno)).FirstCell("").Trim()
            If doc = "" Then Return Tuple.Create(False, "O aluno não tem número de identificação.")
            If numeroProcesso <= 0 Then Return Tuple.Create(False, "O aluno não tem número de processo.")
            Dim login = CStr(numeroProcesso)
            Dim u = Membership.GetUser(login)
            If u Is Nothing Then
                If Not criaSeNaoExiste Then Return Tuple.Create(False, "O aluno não tem acesso ao site.")
                Membership.CreateUser(login, doc)
            Else
                u.UnlockUser()
                If Not u.ChangePassword(u.GetPassword(), doc) Then Return Tuple.Create(False, "Não foi possível alterar a password do aluno.")
            End If
            Return Tuple.Create(True, "")
        End Function
    End Class

End Namespace
