' Provides teacher operations over two stores: teacher records in GalmelioDal.DALIDENT, and
' agenda, enrolment and teaching-assignment data in TelsaTraDAL.DAL. It reaches them through
' SubSonic query builders, active-record loads and raw SQL strings run by SQL.Q on the Recorrente
' connection. The agenda methods save entries, test whether an entry would clash, and list the
' days that have entries. The verification methods read an enrolment line to decide completion,
' allowed situation or situation 7. The teacher methods list, soft-delete and save teachers,
' creating membership users in the "Pessoal Docente" role and linking them to the teacher record.
Imports GalmelioDal.DALIDENT
Imports TelsaTraDAL.DAL
Imports GalmelioServices
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core.Extensions.Collections
Imports System.Data.SqlClient
Imports System.Web.Security

Namespace Services

Partial Public Class ProfessorService

    ''' <summary>
    ''' Loads the ProfessorAgenda row by the DTO's key, overwrites every field from the DTO and
    ''' saves. It does no clash check itself, so a caller that wants one must run
    ''' VerificaPodeGravarAgendaProfessor first.
    ''' </summary>
    Public Sub GravaMarcacaoAgendaProfessor(ByVal agenda As RecorrenteService.DALDTOs.DTOAgendaProfessor)
        Dim r As New TelsaTraDAL.DAL.ProfessorAgenda(agenda.Pk_ProfessorAgenda)
        r.Fk_Turma = agenda.IDTurma
        r.Fk_Professor = agenda.IDProfessor
        r.Fk_Disciplina = agenda.IDDisciplina
        r.Data = agenda.Dia
        r.HoraInicio = agenda.HoraInicio
        r.HoraTermo = agenda.HoraTermo
        r.Descricao = agenda.Descricao
        r.Save()
    End Sub

    Public Function VerificaPodeGravarAgendaProfessor(pkProfAgenda As Integer, pkTurma As Integer, dia As Date, horaInicio As String, todoDia As Boolean) As Boolean

        ' The own key is excluded so that re-saving an entry does not clash with itself; it is
        ' appended as number text, while turma, date and start time go in as parameters.
        Dim sqlVerifica As String = GalmelioDal.DALIDENT.DB.Select(TelsaTraDAL.DAL.ProfessorAgenda.Columns.Pk_ProfessorAgenda).From(TelsaTraDAL.DAL.ProfessorAgenda.Schema).BuildSqlStatement() & " WHERE " & TelsaTraDAL.DAL.ProfessorAgenda.Columns.Fk_Turma & " = @turma AND " & TelsaTraDAL.DAL.ProfessorAgenda.Columns.Data & " = @data  AND " & TelsaTraDAL.DAL.ProfessorAgenda.Columns.Pk_ProfessorAgenda & " <> " & pkProfAgenda
        If todoDia = False Then
            sqlVerifica += " AND " & TelsaTraDAL.DAL.ProfessorAgenda.Columns.HoraInicio & " = @horainicio"
        End If

        ' @horainicio is always supplied even when the clause is absent, with Nothing turned into
        ' "". dia.Date drops any time part before comparing.
        Using dt As DataTable = SQL.Q(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, sqlVerifica, SQL.Parameter(Of Integer)("turma", pkTurma), SQL.Parameter(Of Date)("data", dia.Date), SQL.Parameter(Of String)("horainicio", If(horaInicio, "")))
            Return dt.Rows.Count = 0
        End Using

    End Function

    Public Function VerificaProfTemDisciplina(ByVal IDProfessor As Integer, ByVal IDTurma As Integer, ByVal IDDisciplina As Integer) As Boolean

        ' Takes the distinct IDDisciplina values from the first table that
        ' DaListaDisciplinasProfessor returns for this teacher and turma.
        Dim disciplinas As List(Of Integer) = DaListaDisciplinasProfessor(IDProfessor, IDTurma).Tables(0).Distinct("IDDisciplina")
        Return disciplinas.Contains(IDDisciplina)

    End Function

    ''' <summary>
    ''' Builds a two-column string table with one row per distinct date that has agenda entries for
    ''' the turma in the given month and year, in ascending order. ID and Dia hold the same
    ''' To_ddmmyyyy_ZeroPadded text. Example: two entries on the 3rd and one on the 10th give two
    ''' rows.
    ''' </summary>
    Public Function DalistaDiasMesAgendaProfessor(ByVal Ano As Integer, ByVal Mes As Integer, ByVal IDTurma As Integer) As DataTable

        Dim rt As New DataTable()
        rt.Columns.Add("ID", GetType(String))
        rt.Columns.Add("Dia", GetType(String))
        Dim consulta As String = GalmelioDal.DALIDENT.DB.Select(TelsaTraDAL.DAL.ProfessorAgenda.Columns.Data).From(TelsaTraDAL.DAL.ProfessorAgenda.Schema).BuildSqlStatement()
        ' Month and year are matched with MONTH() and YEAR() on the stored date, and GROUP BY
        ' collapses repeated date values into one row.
        consulta += "WHERE (" & TelsaTraDAL.DAL.ProfessorAgenda.Columns.Fk_Turma & " = @idturma) AND (MONTH(" & TelsaTraDAL.DAL.ProfessorAgenda.Columns.Data & ") = @mes) AND (YEAR(" & TelsaTraDAL.DAL.ProfessorAgenda.Columns.Data & ") = @ano) "
        consulta += "GROUP BY " & TelsaTraDAL.DAL.ProfessorAgenda.Columns.Data & " "
        consulta += "ORDER BY " & TelsaTraDAL.DAL.ProfessorAgenda.Columns.Data & " "

        Dim tt As DataTable = SQL.Q(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, consulta, SQL.Parameter(Of Integer)("idturma", IDTurma), SQL.Parameter(Of Integer)("mes", Mes), SQL.Parameter(Of Integer)("ano", Ano))
        For Each r As DataRow In tt.Rows
            Dim dia As Date = CType(r("Data"), Date)
            rt.Rows.Add(dia.To_ddmmyyyy_ZeroPadded, dia.To_ddmmyyyy_ZeroPadded)
        Next

        ' Marks the rows as unchanged, so the table is returned with no pending row state.
        rt.AcceptChanges()
        Return rt

    End Function

    ''' <summary>
    ''' Follows the enrolment line through OfertaTurno, OfertaCurricular and MatrizCurricular to the
    ''' student, subject, option group and training component. It then finds the student's matching
    ''' HabilitacoesRecorrenteDisciplina row and its modules. It returns True only when every module
    ''' has a non-zero Nota.
    ''' </summary>
    Public Function VerificaSeAlunoConcluiuDisciplina(ByVal idLinhaMatricula As Integer) As Boolean

        Dim q As SubSonic.SqlQuery = TelsaTraDAL.DAL.DB.Select(Matricula.Columns.Fk_Aluno, MatrizCurricular.Columns.Fk_Disciplina, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, MatrizCurricular.Columns.Fk_ComponenteFormacao)
        q = q.From(MatrizCurricular.Schema)
        q = q.InnerJoin(OfertaCurricular.Fk_MatrizCurricularColumn, MatrizCurricular.Pk_MatrizCurricularColumn)
        q = q.InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn)
        q = q.InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn)
        q = q.InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn)
        q = q.Where(LinhaMatricula.Columns.Pk_LinhaMatricula).IsEqualTo(idLinhaMatricula)
        Dim table As DataTable = q.ExecuteDataSet.Tables(0)
        ' An enrolment line with no matching row counts as not completed.
        If table.Rows.Count = 0 Then Return False

        ' Each id is read with Try, using 0 as the fallback value, so later filters compare
        ' against 0 when a column yields nothing.
        Dim IDAluno As Integer = table.Rows(0).[Try](Matricula.Columns.Fk_Aluno, 0)
        Dim IDDisciplina As Integer = table.Rows(0).[Try](MatrizCurricular.Columns.Fk_Disciplina, 0)
        Dim IDGrupoOpcao As Integer = table.Rows(0).[Try](MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, 0)
        Dim IDCF As Integer = table.Rows(0).[Try](MatrizCurricular.Columns.Fk_ComponenteFormacao, 0)

        ' The student's HabilitacoesRecorrente record is loaded by its Fk_Aluno column; its key
        ' scopes the subject lookup that follows.
        Dim h As New HabilitacoesRecorrente(HabilitacoesRecorrente.Columns.Fk_Aluno, IDAluno)
        Dim table2 As DataTable = TelsaTraDAL.DAL.DB.Select().From(HabilitacoesRecorrenteDisciplina.Schema).Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente).IsEqualTo(h.Pk_HabilitacoesRecorrente).And(HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina).IsEqualTo(IDDisciplina).And(HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina).IsEqualTo(IDGrupoOpcao).And(HabilitacoesRecorrenteDisciplina.Columns.Fk_Componente).IsEqualTo(IDCF).ExecuteDataSet.Tables(0)
        ' No qualification row for this subject, group and component means not completed.
        If table2.Rows.Count = 0 Then Return False

        Dim Fk_HR As Integer
        Fk_HR = table2.Rows(0).[Try](HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas, 0)

        Dim listaModulos As List(Of HabilitacoesRecorrenteDisciplinasModulo) = New HabilitacoesRecorrenteDisciplinasModuloCollection() _
            .Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas, Fk_HR) _
            .Load.GetList

        ' Counts the modules with a non-zero grade. Example: grades 12, 0 and 14 give 2, which
        ' differs from 3 modules, so the result is False.
        Dim nota As Integer = 0
        For Each ml In listaModulos
            If ml.Nota() <> 0 Then nota += 1
        Next

        ' An empty module list gives 0 = 0, so it returns True.
        Return nota = listaModulos.Count
    End Function
    ''' <summary>
    ''' Returns True only when the enrolment line's Fk_SituacaoMatricula is 2, 3 or 4. Example: 3
    ''' gives True and 7 gives False.
    ''' </summary>
    Public Function VerificaEFAMTRMT(ByVal idLM As Integer) As Boolean
        Dim linha As New LinhaMatricula(idLM)

        Dim IDSituacaoLinhaMatricula As Integer = linha.Fk_SituacaoMatricula
        Dim SituacoesPermitir As Integer() = {2, 3, 4}
        Return IDSituacaoLinhaMatricula.IsIn(SituacoesPermitir)
    End Function
    ''' <summary>
    ''' Resolves the student, subject, option group and Turma year for the enrolment line, then asks
    ''' SituacaoModuloService for the situation in the given period. It returns True when that
    ''' situation, or the fallback described below, equals 7.
    ''' </summary>
    Public Function VerificaAlunoNP(idLM As Integer, periodo As Integer) As Boolean
        Dim q As SubSonic.SqlQuery = TelsaTraDAL.DAL.DB.Select(Matricula.Columns.Fk_Aluno, MatrizCurricular.Columns.Fk_Disciplina, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, Turma.Columns.Fk_Ano)
        q = q.From(Matricula.Schema)
        q = q.InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn)
        q = q.InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn)
        q = q.InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn)
        q = q.InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn)
        q = q.InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn)
        q = q.Where(LinhaMatricula.Columns.Pk_LinhaMatricula).IsEqualTo(idLM)
        Dim table As DataTable = q.ExecuteDataSet.Tables(0)
        ' idLM must resolve to a row, because Rows(0) is read here without a count check.
        Dim IDAluno As Integer = table.Rows(0).[Try](Matricula.Columns.Fk_Aluno, 0)
        Dim IDDisciplina As Integer = table.Rows(0).[Try](MatrizCurricular.Columns.Fk_Disciplina, 0)
        Dim IDGrupoOpcao As Integer = table.Rows(0).[Try](MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, 0)
        Dim IDAno As Integer = table.Rows(0).[Try](Turma.Columns.Fk_Ano, 0)

        Dim IdSituacao As Integer = SituacaoModuloService.GetSitacao(IDAluno, IDDisciplina, IDGrupoOpcao, IDAno, periodo)

        ' A result of 0 from GetSitacao falls back to the enrolment line's own situation. Example:
        ' GetSitacao returning 0 on a line whose situation is 7 gives True, and GetSitacao
        ' returning 5 gives False.
        If IdSituacao = 0 Then
            Return New LinhaMatricula(idLM).Fk_SituacaoMatricula = 7
        Else
            Return IdSituacao = 7
        End If

    End Function
    ''' <summary>
    ''' Loads every teacher not flagged Apagado and maps each to a DTO. Null Nome, NomeReduzido and
    ''' Email become "", and the constructor's ninth and tenth arguments are always "".
    ''' </summary>
    Public Function DaListaProfessores(ByVal IDEscola As Integer) As List(Of RecorrenteService.DALDTOs.DTOProfessores)
        Dim rt As New List(Of RecorrenteService.DALDTOs.DTOProfessores)

        Dim l As List(Of GalmelioDal.DALIDENT.Professor) = _
            New ProfessorCollection() _
                .Where(Professor.Columns.Apagado, False) _
                .Load() _
                .GetList()

        For Each f As GalmelioDal.DALIDENT.Professor In l
            rt.Add(New RecorrenteService.DALDTOs.DTOProfessores(If(f.Nome Is Nothing, "", f.Nome),
                                                                If(f.NomeReduzido Is Nothing, "", f.NomeReduzido),
                                                                f.NumeroContribuinte,
                                                                If(f.Email Is Nothing, "", f.Email),
                                                                f.Fk_Escola,
                                                                f.Pk_Professor,
                                                                f.Telefone,
                                                                f.NumID,
                                                                "",
                                                                "", f.ProfessorExternoEscola))

        Next

        Return rt
    End Function

    ''' <summary>
    ''' Soft delete: the row stays but is flagged Apagado, which hides it from DaListaProfessores.
    ''' Either GravaProfessor overload sets the flag back to False on save. Always returns True.
    ''' </summary>
    Public Function ApagaProfessor(ByVal IDProfessor As Integer) As Boolean
        Dim prof As New GalmelioDal.DALIDENT.Professor(IDProfessor)
        prof.Apagado = True
        prof.Save()
        Return True
    End Function

    ''' <summary>
    ''' Creates or updates each teacher. A PK_Professor of 0 means a new record, and only new
    ''' records get a login, a role and a user link. Returns False when a new teacher's login is
    ''' already taken; that teacher is saved without a user.
    ''' </summary>
    Public Function GravaProfessor(ByVal Lista As List(Of RecorrenteService.DALDTOs.DTOProfessores)) As Boolean
        ' Starts True and turns False as soon as any new teacher's CreateUser returns Nothing.
        Dim todosComUtilizador As Boolean = True
        For Each f As RecorrenteService.DALDTOs.DTOProfessores In Lista
            Dim novoProf As Boolean = False
            If f.PK_Professor = 0 Then
                novoProf = True
            Else
                novoProf = False
            End If

            ' Apagado is forced to False, so saving a soft-deleted teacher reactivates it.
            Dim g As New GalmelioDal.DALIDENT.Professor(f.PK_Professor)
            g.Nome = f.Nome
            g.NomeReduzido = f.NomeReduzido
            g.NumeroContribuinte = f.NumeroContribuinte
            g.Email = f.Email
            g.Apagado = False
            g.Fk_Escola = f.FK_Escola
            g.Telefone = f.Telefone
            g.NumID = f.NumBI
            g.ProfessorExternoEscola = f.Professor_Externo
            g.Save()

            If novoProf Then
                Dim lgn As String = ""
                Dim pwd As String = ""

                ' With an empty Login, NumBI becomes both the login and the password. Example:
                ' NumBI "123" with Login "" creates user "123" with password "123".
                If f.Login = "" Then
                    lgn = f.NumBI
                    pwd = f.NumBI
                Else
                    lgn = f.Login
                    pwd = f.Passw
                End If

                ' The user must exist before it can be put in the role. GetUser is then called to
                ' obtain its ProviderUserKey, which is cast to Integer for the link row. A login
                ' that already belongs to a user creates none, and that user is left as it is.
                If InovarMembership.CreateUser(lgn, pwd, f.Email) Is Nothing Then
                    todosComUtilizador = False
                    ' The teacher row is already saved at this point; only the role and the link
                    ' row are skipped.
                    Continue For
                End If
                Roles.AddUserToRole(lgn, "Pessoal Docente")

                Dim c As New LigacaoUtilizadorProfessor
                c.Fk_Professor = g.Pk_Professor
                ' The link stores the membership user's ProviderUserKey cast to Integer, which
                ' requires the provider's key to be numeric.
                c.Fk_Utilizador = CInt(InovarMembership.GetUser(lgn).ProviderUserKey)
                c.Save()
            End If
        Next

        Return todosComUtilizador
    End Function
    ''' <summary>
    ''' Saves one teacher and returns "" on success, or a Portuguese message when a new login is
    ''' already taken. A positive idUtilizador links that existing user. Otherwise a user is created
    ''' only when the teacher has none. A teacher who already has a user is only saved.
    ''' </summary>
    Public Function GravaProfessor(r As RecorrenteService.DALDTOs.DTOProfessores, idUtilizador As Integer, loginUtilizador As String) As String

        Dim g As New GalmelioDal.DALIDENT.Professor(r.PK_Professor)
        g.Nome = r.Nome
        g.NomeReduzido = r.NomeReduzido
        g.NumeroContribuinte = r.NumeroContribuinte
        g.Email = r.Email
        g.Apagado = False
        g.Fk_Escola = r.FK_Escola
        g.Telefone = r.Telefone
        g.NumID = r.NumBI
        g.ProfessorExternoEscola = r.Professor_Externo
        g.Save()

        Dim svc As New GalmelioServices.EnsinoBasico.DocenteService

        'Se o professor já tiver utilizador, cria apenas a ligação
        If idUtilizador > 0 Then
            ' The role is granted using the login the caller passes, which must belong to
            ' idUtilizador for the role and the link to refer to the same user.
            Roles.AddUserToRole(loginUtilizador, "Pessoal Docente")
            svc.CriaLigacaoEntreUtilizadorEProfessor(idUtilizador, g.Pk_Professor, "", "")
            Return ""
        End If

        'Se o professor não tiver utilizador, cria o utilizador e a ligação
        If Not svc.VerificaSeDocenteTemUtilizador(g.Pk_Professor) Then
            Dim lgn As String = ""
            Dim pwd As String = ""

            If r.Login = "" Then
                lgn = r.NumBI
                pwd = r.NumBI
            Else
                lgn = r.Login
                pwd = r.Passw
            End If

            ' Existence is checked before creating, so a taken login returns the message. The
            ' teacher record has already been saved by then.
            Dim u As MembershipUser = InovarMembership.GetUser(lgn)

            If u IsNot Nothing Then
                Return "Já existe um utilizador com o login indicado '" & lgn & "'."
            Else
                InovarMembership.CreateUser(lgn, pwd, r.Email)
                ' The user is read again after creation to obtain the ProviderUserKey used for the
                ' link.
                u = InovarMembership.GetUser(lgn)
                Roles.AddUserToRole(lgn, "Pessoal Docente")
                svc.CriaLigacaoEntreUtilizadorEProfessor(CInt(u.ProviderUserKey), g.Pk_Professor, "", "")
            End If
        End If

        Return ""
    End Function

    ''' <summary>
    ''' Returns one DTO per ProfessorTurno row of the curricular offer's turnos, so a teacher
    ''' assigned to two turnos appears twice. Names come from a single IN query on the distinct
    ''' teacher ids and are matched per row with Find.
    ''' </summary>
    Public Function DaListaProfessoresTurmaDisciplina(ByVal IDOfertaCurricular As Integer) As List(Of RecorrenteService.DALDTOs.DTOProfessoresDaDisciplina)
        Dim rt As New List(Of RecorrenteService.DALDTOs.DTOProfessoresDaDisciplina)

        Dim q = TelsaTraDAL.DAL.DB.Select(ProfessorTurno.Columns.Pk_ProfessorTurno, ProfessorTurno.Columns.Fk_OfertaTurno, ProfessorTurno.Columns.Fk_Professor, ProfessorTurno.Columns.Inicio, ProfessorTurno.Columns.Fim, ProfessorTurno.Columns.Activo, ProfessorTurno.Columns.Fk_ProfessorSubstitui, OfertaTurno.Columns.Numero)
        ' The results of From, InnerJoin and Where are discarded, so this relies on those calls
        ' changing q itself.
        q.From(ProfessorTurno.Schema)
        q.InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, ProfessorTurno.Fk_OfertaTurnoColumn)
        q.Where(OfertaTurno.Columns.Fk_OfertaCurricular).IsEqualTo(IDOfertaCurricular)
        Dim ds As DataSet = q.ExecuteDataSet

        Dim IDsProfessores As List(Of Integer) = ds.Tables(0).Distinct(ProfessorTurno.Columns.Fk_Professor)
        Dim ProfessoresDaDisciplina As List(Of GalmelioDal.DALIDENT.Professor) = New ProfessorCollection() _
            .Where(Professor.Columns.Pk_Professor, SubSonic.Comparison.In, IDsProfessores) _
            .Load.GetList()

        For Each r As DataRow In ds.Tables(0).Rows
            Dim IDProfessor As Integer = r.[Try](ProfessorTurno.Columns.Fk_Professor, 0)
            Dim DadosProfessor As GalmelioDal.DALIDENT.Professor = ProfessoresDaDisciplina.Find(Function(x) x.Pk_Professor = IDProfessor)
            ' A teacher id with no Professor record is shown as "Professor desconhecido" instead
            ' of failing.
            Dim NomeProfessor As String = If(DadosProfessor Is Nothing, "Professor desconhecido", DadosProfessor.Nome)

            Dim IDProfessorSubstituido As Integer? = Nothing
            ' A null substitute column leaves IDProfessorSubstituido as Nothing; any other value
            ' is converted with CInt.
            If r("Fk_ProfessorSubstitui") IsNot DBNull.Value Then IDProfessorSubstituido = CInt(r("Fk_ProfessorSubstitui"))

            ' Inicio and Fim go through CStr and then UtilService.CDateMinha. "FK_Professor" still
            ' resolves, because DataRow name lookup ignores case when there is no exact match.
            rt.Add(New RecorrenteService.DALDTOs.DTOProfessoresDaDisciplina(CInt(r("Pk_ProfessorTurno")), CInt(r("Fk_OfertaTurno")), CInt(r("Numero")), CInt(r("FK_Professor")), NomeProfessor, UtilService.CDateMinha(CStr(r("Inicio"))), UtilService.CDateMinha(CStr(r("Fim"))), CBool(r("Activo")), IDProfessorSubstituido))
        Next

        Return rt

    End Function

    ''' <summary>
    ''' Raw SQL returns one row per teacher teaching any turno of the turma, with columns aliased
    ''' IDProfessor, Professor and ProfessorReduzido plus Fk_Turma. DISTINCT collapses teachers who
    ''' teach several turnos. The Professor table is named through the Ident database and dbo, so
    ''' the query reaches across databases.
    ''' </summary>
    Public Function DaListaProfessoresTurma(ByVal IDTurma As Integer) As DataTable
        Dim s As String = "SELECT DISTINCT " & Professor.Columns.Pk_Professor & " IDProfessor, " & Professor.Columns.Nome & " Professor, " & Professor.Columns.NomeReduzido & " ProfessorReduzido, " & OfertaCurricular.Columns.Fk_Turma & " " _
        & "FROM " & TelsaTraDAL.DAL.Tables.ProfessorTurno & " " _
        & "INNER JOIN " & TelsaTraDAL.DAL.Tables.OfertaTurno & " ON " & ProfessorTurno.Columns.Fk_OfertaTurno & " = " & OfertaTurno.Columns.Pk_OfertaTurno & " " _
        & "INNER JOIN " & TelsaTraDAL.DAL.Tables.OfertaCurricular & " ON " & OfertaTurno.Columns.Fk_OfertaCurricular & " = " & OfertaCurricular.Columns.Pk_OfertaCurricular & " " _
        & "INNER JOIN " & TelsaTraDAL.SubSonicHelper.DataBaseName.SubsonicProviderHelpers.Ident & ".dbo." & GalmelioDal.DALIDENT.Tables.Professor & " ON " & ProfessorTurno.Columns.Fk_Professor & " = " & Professor.Columns.Pk_Professor & " " _
        & "Where " & OfertaCurricular.Columns.Fk_Turma & " = @idturma"

        Return SQL.Q(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, s, SQL.Parameter(Of Integer)("idturma", IDTurma))
    End Function
    ''' <summary>
    ''' Same join as DaListaProfessoresTurma, extended to Turma to filter by AnoLectivo, and ordered
    ''' by name. The school filter uses the Ident-qualified Fk_Escola column with IDEscola appended
    ''' as number text. Because AnoLectivo is constant within the result, DISTINCT still gives one
    ''' row per teacher.
    ''' </summary>
    Public Function DaListaProfessoresAnoLectivo(ByVal AnoLectivo As Integer, ByVal IDEscola As Integer) As DataTable

        Dim s As String = "SELECT DISTINCT " & Professor.Columns.Pk_Professor & " IDProfessor, " & Professor.Columns.Nome & " Professor, " & Professor.Columns.NomeReduzido & " ProfessorReduzido, " & Turma.Columns.AnoLectivo & " FROM " & TelsaTraDAL.DAL.Tables.ProfessorTurno & " " _
                & "INNER JOIN " & TelsaTraDAL.DAL.Tables.OfertaTurno & " ON " & ProfessorTurno.Columns.Fk_OfertaTurno & " = " & OfertaTurno.Columns.Pk_OfertaTurno & " " _
                & "INNER JOIN " & TelsaTraDAL.DAL.Tables.OfertaCurricular & " ON " & OfertaTurno.Columns.Fk_OfertaCurricular & " = " & OfertaCurricular.Columns.Pk_OfertaCurricular & " " _
                & "INNER JOIN " & TelsaTraDAL.DAL.Tables.Turma & " ON " & OfertaCurricular.Columns.Fk_Turma & " = " & Turma.Columns.Pk_Turma & " " _
                & "INNER JOIN " & TelsaTraDAL.SubSonicHelper.DataBaseName.SubsonicProviderHelpers.Ident & ".dbo." & GalmelioDal.DALIDENT.Tables.Professor & " ON " & ProfessorTurno.Columns.Fk_Professor & " = " & Professor.Columns.Pk_Professor & " " _
                & "Where " & Turma.Columns.AnoLectivo & " = @anoletivo AND " & TelsaTraDAL.SubSonicHelper.DataBaseName.SubsonicProviderHelpers.Ident & "." & Professor.Fk_EscolaColumn.QualifiedName & " = " & IDEscola & " ORDER BY " & Professor.Columns.Nome & " ASC"

        Return SQL.Q(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, s, SQL.Parameter(Of Integer)("anoletivo", AnoLectivo))

    End Function

End Class

End Namespace
