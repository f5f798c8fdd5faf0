Imports System.Data.SqlClient
Imports RecorrenteService.DALDTOs
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioDal.DALIDENT
Imports GalmelioServices
Imports GalmelioMais.Core.Extensions.Collections
Imports RecorrenteService.Services
Imports System.Web.Security

''' <summary>
''' Links teacher records to membership users and the Pessoal Docente role. It keeps one display
''' name per user in NomesUtilizadores and writes and reads the ControloAcesso log of each user's
''' entry and exit times.
''' </summary>
Public Class UtilizadorService

    Private Const PERFIL_DOCENTE As String = "Pessoal Docente"
    ''' <summary>
    ''' Membership.GetUser is called with the integer as the provider user key. When no user
    ''' matches, nothing happens. Otherwise the role is added only when it is missing, because
    ''' Roles.AddUserToRole throws if the user is already in it.
    ''' </summary>
    Private Sub CheckUnificacaoPerfilGalmelioPessoalGalmelioAlunos(pkUtilizador As Integer)
        Dim udocente As MembershipUser = Membership.GetUser(pkUtilizador)
        If Not udocente Is Nothing Then
            'Esta dentro de um perfil "Pessoal Docente"?
            Dim rolesDocente = Roles.GetRolesForUser(udocente.UserName)
            If Not rolesDocente.Contains("Pessoal Docente") Then
                Roles.AddUserToRole(udocente.UserName, PERFIL_DOCENTE)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finds the link row for the professor and resolves its user id through InovarMembership. A
    ''' professor with no user counts as not having the role.
    ''' </summary>
    Private Function CheckProfessorJaTemPerfilDocente(pkProfessor As Integer) As Boolean
        Dim user As MembershipUser = InovarMembership.GetUser(New LigacaoUtilizadorProfessor(LigacaoUtilizadorProfessor.Columns.Fk_Professor, pkProfessor).Fk_Utilizador)
        If user Is Nothing Then Return False
        Return Roles.GetRolesForUser(user.UserName).Contains("Pessoal Docente")
    End Function

    ''' <summary>
    ''' Gives each professor without a login a new membership user in the teacher role, plus a link
    ''' row and a stored display name. The link rows are saved together after the loop, so if an
    ''' exception stops the loop, users already created stay without saved links.
    ''' </summary>
    Private Sub CriaUsers(profs As ProfessorCollection, userLog As String, ip As String)
        Dim lLigs As New LigacaoUtilizadorProfessorCollection()
        Dim service As New EnsinoBasico.DocenteService()
        Dim stringConnIdent As String = Configuration.ConfigurationManager.AppSettings.Item("ConexaoUtilizadores")
        For Each p In profs
            Dim user As System.Web.Security.MembershipUser
            Dim numID As String = p.NumID
            If numID = "0" OrElse numID = "" Then
                numID = p.NumeroContribuinte
            End If
            ' Professors whose login already exists are skipped entirely: they get no new link,
            ' role or name row.
            If Not service.VerificaSeLoginExistente(numID) Then
                ' An empty email is replaced by a placeholder address before the user is created.
                Dim email As String = If(p.Email <> "", p.Email, "no.email@nowhere.com")
                user = InovarMembership.CreateUser(numID, numID, email)
                Dim ligUP As New LigacaoUtilizadorProfessor()
                Roles.AddUserToRole(user.UserName, PERFIL_DOCENTE)
                ligUP.Fk_Professor = p.Pk_Professor
                ' The provider key is treated as an Integer user id, both here and by the name
                ' overloads below.
                ligUP.Fk_Utilizador = CInt(user.ProviderUserKey)
                lLigs.Add(ligUP)

                SetNameUser(ligUP.Fk_Utilizador, p.Nome)
            End If
        Next
        lLigs.BatchSave(userLog & "|IP:" & ip)
    End Sub

    ''' <summary>
    ''' Gets the user by login, or creates one when it is missing or its key is 0, and then stores
    ''' the name under that user's key.
    ''' </summary>
    Private Sub SetNameUser(login As String, pass As String, name As String, email As String)
        Dim user = InovarMembership.GetUser(login)
        If user Is Nothing OrElse CInt(user.ProviderUserKey) = 0 Then
            user = InovarMembership.CreateUser(login, pass, If(email <> "", email, "no.email@nowhere.com"))
        End If
        SetNameUser(CInt(user.ProviderUserKey), name)
    End Sub

    ''' <summary>
    ''' Deleting before inserting leaves exactly one NomesUtilizadores row for the user, so calling
    ''' this again replaces the name. The key is formatted as an integer, and the name passes
    ''' through EscapeToSql because it is placed inside quotes in the statement.
    ''' </summary>
    Private Sub SetNameUser(pkUser As Integer, name As String)
        Dim stringConnIdent As String = Configuration.ConfigurationManager.AppSettings.Item("ConexaoUtilizadores")
        SQL.X(stringConnIdent, "DELETE NomesUtilizadores WHERE FK_Utilizador = {0}".FormatWith(pkUser), SQL.EmptyParam)
        SQL.X(stringConnIdent, "INSERT INTO NomesUtilizadores (FK_Utilizador, Nome, CreatedOn) VALUES ({0}, '{1}', GETDATE())".FormatWith(pkUser, name.EscapeToSql()), SQL.EmptyParam)
    End Sub

    ''' <summary>
    ''' Deletes users that have no role membership, no stored name and no professor link.
    ''' </summary>
    Public Sub DeleteOrphanUsers(ByVal user As String, ByVal ip As String)
        Dim stringConnIdent As String = Configuration.ConfigurationManager.AppSettings.Item("ConexaoUtilizadores")
        ' The two left joins with IS NULL checks keep only users that have neither a role row nor
        ' a name row.
        Using dt As DataTable = SQL.Q(stringConnIdent, "select Utilizador.* from Utilizador left join UtilizadorNoPerfil on PK_Utilizador = UtilizadorNoPerfil.FK_Utilizador left join NomesUtilizadores on PK_Utilizador = NomesUtilizadores.FK_Utilizador where PK_NomeUtilizador is null and PK_UtilizadorNoPerfil is null", SQL.EmptyParam)
            Dim lIDsUsers As List(Of Integer) = DataTables.Distinct(dt, "PK_Utilizador")
            ' When there are no candidates, 0 is added so the IN filter below still has a value to
            ' compare against.
            If lIDsUsers.Count = 0 Then lIDsUsers.Add(0)
            ' Loads professor links for the candidates. Any candidate that is still linked is
            ' dropped from the table before the delete.
            Dim lLigs = New LigacaoUtilizadorProfessorCollection().Where(LigacaoUtilizadorProfessor.Columns.Fk_Utilizador, SubSonic.Comparison.In, lIDsUsers).Load()
            For Each l In lLigs
                Dim dr() = dt.Select("PK_Utilizador = " & l.Fk_Utilizador)
                For Each r In dr
                    dt.Rows.Remove(r)
                Next
                dt.AcceptChanges()
            Next
            dt.TableName = "Utilizador"
            ' The delete list comes from the table after the linked rows were removed. For
            ' example, candidates {4, 9} with 9 linked to a professor delete only user 4.
            SQL.X(stringConnIdent, "DELETE Utilizador WHERE PK_Utilizador IN " & UtilService.BuildIN(DataTables.Distinct(dt, "PK_Utilizador"), ""), SQL.EmptyParam)
        End Using


    End Sub

    ''' <summary>
    ''' Groups the access log joined to Utilizador by id and name, so each user with at least one
    ''' logged access appears once, sorted by name. The ContainsKey check keeps the first name if an
    ''' id comes back twice.
    ''' </summary>
    Public Function DaListaUtilizadoresUsaramPrograma() As Dictionary(Of Integer, String)
        Dim dicRes As New Dictionary(Of Integer, String)
        Dim dtcontroloacessogrppl As DataTable = DB.Select(New SubSonic.Aggregate(Utilizador.Pk_UtilizadorColumn, "IDUtilizador", SubSonic.AggregateFunction.GroupBy), New SubSonic.Aggregate(Utilizador.NomeUtilizadorColumn, "NomeUtilizador", SubSonic.AggregateFunction.GroupBy)).From(ControloAcesso.Schema).InnerJoin(Utilizador.Pk_UtilizadorColumn, ControloAcesso.Fk_UtilizadorColumn).OrderAsc(Utilizador.Columns.NomeUtilizador).ExecuteDataSet().Tables(0)
        For Each drcontacc As DataRow In dtcontroloacessogrppl.Rows
            If Not dicRes.ContainsKey(CInt(drcontacc.Item("IDUtilizador"))) Then
                dicRes.Add(CInt(drcontacc.Item("IDUTilizador")), CStr(drcontacc.Item("NomeUtilizador")))
            End If
        Next
        Return dicRes
    End Function

    ''' <summary>
    ''' Returns every access row, newest entry first. Names are fetched in one call for all distinct
    ''' user ids rather than once per row.
    ''' </summary>
    Public Function DaListaAcessos() As List(Of DTOControloAcesso)
        Dim lTodos As New List(Of DTOControloAcesso)
        Dim dtUtilizadoresSistema As DataTable = DB.Select.From(ControloAcesso.Schema).OrderDesc(ControloAcesso.Columns.DataEntrada).ExecuteDataSet().Tables(0)
        Dim lNomes As Dictionary(Of Integer, String) = GetListNomeUtilizador(DataTables.Distinct(dtUtilizadoresSistema, ControloAcesso.Columns.Fk_Utilizador))
        For Each drU As DataRow In dtUtilizadoresSistema.Rows
            Dim tipouser As String = ""
            Dim ipuser As String = ""
            Dim DataEntrada As String = "--"
            Dim DataSaida As String = "--"
            Dim fk_utilizador As Integer = 0
            ' Null dates become "--" and null type or IP become "". Non-null dates are turned into
            ' text with CStr.
            If drU.Item("DataEntrada") IsNot DBNull.Value Then
                DataEntrada = CStr(drU.Item("DataEntrada"))
            End If
            If drU.Item("DataSaida") IsNot DBNull.Value Then
                DataSaida = CStr(drU.Item("DataSaida"))
            End If
            If drU.Item("TipoUtilizador") IsNot DBNull.Value Then
                tipouser = CStr(drU.Item("TipoUtilizador"))
            End If
            If drU.Item("EnderecoIP") IsNot DBNull.Value Then
                ipuser = CStr(drU.Item("EnderecoIP"))
            End If
            ' A null user id stays 0. Its name lookup through Try then gives Nothing, because the
            ' name dictionary only holds ids that were found.
            If drU.Item(ControloAcesso.Columns.Fk_Utilizador) IsNot DBNull.Value Then
                fk_utilizador = CInt(drU.Item(ControloAcesso.Columns.Fk_Utilizador))
            End If
            lTodos.Add(New DTOControloAcesso(CInt(drU.Item("PK_ControloAcesso")), fk_utilizador, tipouser, lNomes.Try(fk_utilizador, Nothing), ipuser, DataEntrada, DataSaida))
        Next

        Return lTodos
    End Function
    ''' <summary>
    ''' Same mapping as DaListaAcessos, limited to one user. The id passed in is used for every row
    ''' instead of being read from the row.
    ''' </summary>
    Public Function DaListaAcessosUtilizador(IDUtilizador As Integer) As List(Of DTOControloAcesso)
        Dim lUtilizadores As New List(Of DTOControloAcesso)
        Dim dtutilizadores As DataTable = DB.Select.From(ControloAcesso.Schema).Where(ControloAcesso.Columns.Fk_Utilizador).IsEqualTo(IDUtilizador).OrderDesc(ControloAcesso.Columns.DataEntrada).ExecuteDataSet().Tables(0)
        Dim lNomes As Dictionary(Of Integer, String) = GetListNomeUtilizador(New List(Of Integer) From {IDUtilizador})
        For Each dr As DataRow In dtutilizadores.Rows
            Dim tipouser As String
            tipouser = ""
            Dim ipuser As String = ""
            Dim DataEntrada As String = "--"
            Dim DataSaida As String = "--"

            If dr.Item("DataEntrada") IsNot DBNull.Value Then
                DataEntrada = CStr(dr.Item("DataEntrada"))
            End If
            If dr.Item("DataSaida") IsNot DBNull.Value Then
                DataSaida = CStr(dr.Item("DataSaida"))
            End If
            If dr.Item("TipoUtilizador") IsNot DBNull.Value Then
                tipouser = CStr(dr.Item("TipoUtilizador"))
            End If
            If dr.Item("EnderecoIP") IsNot DBNull.Value Then
                ipuser = CStr(dr.Item("EnderecoIP"))
            End If


            lUtilizadores.Add(New DTOControloAcesso(CInt(dr.Item("PK_ControloAcesso")), IDUtilizador, tipouser, lNomes.Try(IDUtilizador, Nothing), ipuser, DataEntrada, DataSaida))
        Next

        Return lUtilizadores
    End Function

    Public Function GetNomeUtilizador(idUtilizador As Integer) As String
        Dim stringConnIdent As String = Configuration.ConfigurationManager.AppSettings.Item("ConexaoUtilizadores")

        ' A professor link takes priority. Only users with no link are looked up in
        ' NomesUtilizadores, which uses the ConexaoUtilizadores connection rather than the Ident
        ' provider.
        Dim dt As DataTable = SQL.Q(SubSonicHelper.ConnString.SubsonicProviderHelpers.Ident, "SELECT FK_Professor FROM D_LigacaoUtilizadorProfessor WHERE FK_Utilizador = @iduser",
                                SQL.Parameter("iduser", idUtilizador))

        If dt.Rows.Count = 0 Then
            dt = SQL.Q(stringConnIdent, "SELECT FK_Utilizador, Nome FROM NomesUtilizadores WHERE FK_Utilizador = @iduser", SQL.Parameter("iduser", idUtilizador))
            If dt.Rows.Count > 0 Then Return dt.Rows(0).Try("Nome", "")
        End If

        ' With a link present, the name comes from the Professor loaded by the first FK_Professor
        ' found.
        Dim pk As Integer = dt.FirstCell(Of Integer)(0)
        Dim p As New Professor(pk)
        Return p.Nome
    End Function

    ''' <summary>
    ''' An empty input returns an empty dictionary without querying. Ids for which no name is found
    ''' are left out, so callers read the result with Try.
    ''' </summary>
    Public Function GetListNomeUtilizador(lIDUtilizador As List(Of Integer)) As Dictionary(Of Integer, String)
        Dim stringConnIdent As String = Configuration.ConfigurationManager.AppSettings.Item("ConexaoUtilizadores")

        Dim dic As New Dictionary(Of Integer, String)
        If lIDUtilizador.Count = 0 Then Return dic
        Dim dt As DataTable = SQL.Q(SubSonicHelper.ConnString.SubsonicProviderHelpers.Ident, "SELECT FK_Utilizador, FK_Professor FROM D_LigacaoUtilizadorProfessor WHERE FK_Utilizador IN " & UtilService.BuildIN(lIDUtilizador, ""), SQL.EmptyParam)

        ' The branch depends on the whole list: NomesUtilizadores is read only when none of the
        ' ids has a professor link. For example, ids {5, 7} with only 5 linked send 5 to the
        ' professor branch, and 7 is resolved later through InovarMembership.GetUserName, not
        ' through this query.
        If dt.Rows.Count = 0 Then
            dt = SQL.Q(stringConnIdent, "SELECT FK_Utilizador, Nome FROM NomesUtilizadores WHERE FK_Utilizador IN " & UtilService.BuildIN(lIDUtilizador, ""), SQL.EmptyParam)
            For Each dr As DataRow In dt.Rows
                Dim idUtilizador As Integer = dr.Try("FK_Utilizador", 0)
                Dim nome As String = dr.Try("Nome", "")
                dic(idUtilizador) = nome
            Next
            Return dic

        Else
            Dim lPK_Profs As List(Of Integer) = DataTables.Distinct(dt, "FK_Professor")
            ' All linked professors are loaded in one query. Each row then finds its professor in
            ' memory, and a row whose professor is not loaded adds no entry.
            Dim lProfs As List(Of Professor) = New ProfessorCollection().Where(Professor.Columns.Pk_Professor, SubSonic.Comparison.In, lPK_Profs).Load().GetList()
            For Each dr As DataRow In dt.Rows
                Dim idUtilizador As Integer = dr.Try("FK_Utilizador", 0)
                Dim pk_prof As Integer = dr.Try("FK_Professor", 0)
                Dim prof As Professor = lProfs.Find(Function(x) x.Pk_Professor = pk_prof)
                If Not prof Is Nothing Then
                    dic(idUtilizador) = prof.Nome
                End If
            Next
            ' Users without a teacher's name take the one in the names table, when they have one.
            For Each idSemNome As Integer In lIDUtilizador.FindAll(Function(x) Not dic.ContainsKey(x))
                Dim nome As String = InovarMembership.GetUserName(idSemNome)
                If nome <> "" Then dic(idSemNome) = nome
            Next
            Return dic

        End If
    End Function

    ''' <summary>
    ''' Distinct professor ids that have at least one user link.
    ''' </summary>
    Public Function GetListIDProfsComUtilizador() As List(Of Integer)
        Return DataTables.Distinct(SQL.Q(SubSonicHelper.ConnString.SubsonicProviderHelpers.Ident, "SELECT FK_Professor FROM D_LigacaoUtilizadorProfessor", SQL.EmptyParam), "FK_Professor")
    End Function

    ''' <summary>
    ''' ControloAcesso(0) starts a new record. After Save, the generated key is returned, and the
    ''' caller must keep it to pass to GravaRegistoSaidaUtilizador when the user leaves.
    ''' </summary>
    Public Function GravaRegistoEntradaUtilizador(IDUtilizador As Integer, TipoUtilizador As String, EnderecoIP As String) As Integer
        Dim ca As New ControloAcesso(0)
        ca.Fk_Utilizador = IDUtilizador
        ca.TipoUtilizador = TipoUtilizador
        ca.EnderecoIP = EnderecoIP
        ca.DataEntrada = Date.Now()
        ca.Save()
        Return ca.Pk_ControloAcesso
    End Function
    ''' <summary>
    ''' Loads the record by the key returned at entry and stamps the exit time.
    ''' </summary>
    Public Sub GravaRegistoSaidaUtilizador(IDControloAcesso As Integer)
        Dim ca As New ControloAcesso(IDControloAcesso)
        ca.DataSaida = Date.Now()
        ca.Save()
    End Sub
    Public Function checkUtilizadorGalmelio(Login As String, Passw As String) As Boolean
        ' The login check ignores case through UCase, and the password is hashed and compared with
        ' a fixed hash string. Because And does not short-circuit, the hash is computed even when
        ' the login does not match.
        If UCase(Login) = "GALMELIO" And ToMD5(Passw) = "PASSWORD_HASH_PLACEHOLDER" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Hashes the UTF-8 bytes with MD5 and writes each byte as two lowercase hex digits, giving 32
    ''' characters. For example, the byte 10 becomes "0a".
    ''' </summary>
    Private Function ToMD5(txt As String) As String
        Dim reseult As String = String.Empty
        Using MyMD5 As Security.Cryptography.MD5 = Security.Cryptography.MD5.Create()

            Dim forHashMD5() As Byte = Text.Encoding.UTF8.GetBytes(txt)
            Dim hashMD5() As Byte = MyMD5.ComputeHash(forHashMD5)
            Dim sb As New System.Text.StringBuilder
            For i As Integer = 0 To hashMD5.Length - 1
                sb.Append(hashMD5(i).ToString("x2"))
            Next
            reseult = sb.ToString
        End Using
        Return reseult
    End Function
End Class
