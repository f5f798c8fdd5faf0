Imports System.Data.SqlClient
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions.Data
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL

Namespace Services
Public Class ImpProfessores

    Public Function ImportDocentesAlunosParaProfissional(NIFEscola As String) As String
        Dim connectionStringFinal As String = GetServerName()
        Dim countProfessores As Integer = 0
        ' The users' database is MariaDB's Utilizadores (appSetting ConexaoUtilizadores), reached with its own credentials.
        Dim connectionStringUtilFinal As String = System.Configuration.ConfigurationManager.AppSettings("ConexaoUtilizadores")
        Dim connectionStringUtilFinal2 As String = connectionStringUtilFinal
        ' The probe query runs on the users' connection; any exception it throws is caught here,
        ' so the import still goes ahead with the same connection string.
        Try
            UtilService.ExecuteSQL(connectionStringUtilFinal, "USE master SELECT name FROM sysdatabases WHERE name = 'UtilizadoresMaisPermissoes'")
        Catch ex As Exception
            connectionStringUtilFinal = connectionStringUtilFinal2
        End Try

        Try

            ' Non-teaching staff are imported before any teacher. An exception there jumps to the
            ' outer Catch, so no teacher is processed and the result starts with "0#".
            ImportaNaoDocentes(connectionStringUtilFinal)

            ' Only teachers that are not deleted and have a non-empty NumeroContribuinte are read.
            ' The left join keeps teachers with no linked user, and their FK_Utilizador falls back
            ' to 0 below.
            Dim dtProf As DataTable = SQL.Q(SubSonicHelper.ConnString.SubsonicProviderHelpers.Ident, "SELECT D_Professor.PK_Professor, D_Professor.Nome, D_Professor.NomeReduzido, D_Professor.NumeroContribuinte, D_Professor.Email, D_Professor.Telefone, D_Professor.NumID, D_LigacaoUtilizadorProfessor.FK_Utilizador FROM D_Professor LEFT OUTER JOIN D_LigacaoUtilizadorProfessor ON D_Professor.PK_Professor = D_LigacaoUtilizadorProfessor.FK_Professor WHERE (Apagado = 0) AND (NOT NumeroContribuinte IS NULL) AND (NumeroContribuinte <> '') ORDER BY Nome", SQL.EmptyParam)
            For Each dr2 As DataRow In dtProf.Rows
                ' Apostrophes become spaces in the name (and in NomeReduzido below), while they
                ' are removed entirely from the email.
                Dim nome As String = Replace(dr2.Try("Nome", ""), "'", " ")
                Dim NumeroContribuinte As String = dr2.Try("NumeroContribuinte", "")
                ' Duplicates are checked against the Recorrente database, which is also the
                ' database the insert writes to.
                If Not VerificaDocenteJaExiste(NIFEscola, NumeroContribuinte, nome, SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente) Then
                    Dim NomR As String = Replace(dr2.Try("NomeReduzido"), "'", " ")
                    Dim Email As String = Replace(dr2.Try("Email", ""), "'", "")
                    Dim Telefone As String = dr2.Try("Telefone", "")
                    Dim BI As String = dr2.Try("NumID", "")
                    Dim FKUtilizador As Integer = dr2.Try("FK_Utilizador", 0)

                    InsereProfessor(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, connectionStringUtilFinal, SubSonicHelper.ConnString.SubsonicProviderHelpers.Ident, dr2.Try("PK_Professor", 0), nome, NomR, NumeroContribuinte, Email, Telefone, BI, FKUtilizador)
                    ' The counter grows only after InsereProfessor returns, so a teacher whose
                    ' insert throws is not counted.
                    countProfessores += 1
                End If

            Next

            ' The result is the count, a "#", and then an error message and stack trace when
            ' something fails. For example, if two teachers are inserted and the third throws, the
            ' result is "2#" followed by that message.
            Return $"{countProfessores}#"

        Catch ex As Exception
            Return $"{countProfessores}#{ex.Message & vbCrLf & ex.StackTrace.ToString}"
        End Try

    End Function

    ''' <summary>
    ''' Reads the connection string's segments separated by ";" and returns the first one holding
    ''' "Data Source=" (matched in any case). For "Data Source=SRV1;Initial Catalog=X" the result is
    ''' "SRV1", and it is "" when no segment matches.
    ''' </summary>
    Private Function GetServerName() As String
        Dim connString As String = ""
        Dim itemsSearch() As String = Split(SubSonicHelper.ConnString.SubsonicProviderHelpers.Ident, ";")
        For i As Integer = 0 To itemsSearch.Count - 1
            If InStr(UCase(itemsSearch(i)), UCase("Data Source=")) > 0 Then
                ' This Replace is case-sensitive, so a segment written "data source=SRV1" is
                ' returned whole.
                connString = Replace(itemsSearch(i), "Data Source=", "")
                Exit For
            End If
        Next
        Return connString
    End Function

    Private Function VerificaDocenteJaExiste(NIFEscola As String, NIF As String, Nome As String, connectionStringFinal As String) As Boolean
        Dim SQL1 As String = ""
        ' When the teacher shares the school's NIF, the NIF alone cannot identify the teacher, so
        ' the name must match as well.
        If NIF = NIFEscola Then
            SQL1 = "SELECT PK_professor FROM P_Professor WHERE (NumeroContribuinte = @nif) AND (Nome = @nome) GROUP BY PK_Professor"
        Else
            SQL1 = "SELECT PK_professor FROM P_Professor WHERE (NumeroContribuinte = @nif) GROUP BY PK_Professor"
        End If
        Dim dt As DataTable = SQL.Q(connectionStringFinal, SQL1, SQL.Parameter("nif", NIF), SQL.Parameter("nome", Nome))
        ' The row count becomes the Boolean: any count above zero means the teacher already
        ' exists.
        Return dt.Rows.Count
    End Function

    Private Sub InsereProfessor(connectionStringFinal As String, connectionStringUtilFinal As String, connectionStringIdentFinal As String, IDProfIdent As Integer, Nome As String, NomeR As String, NIF As String, Email As String, Telefone As String, BI As String, FKUtilizadorAlunos As Integer)
        ' New rows always get Apagado 0, FK_Escola 1 and ProfessorExterno 0. CreatedOn and
        ' ModifiedOn are both built from the current time as dd-MM-yyyy HH:mm:ss text and
        ' converted with style 105 (dd-mm-yyyy).
        Dim SQL1 As String = "INSERT INTO P_Professor ( Nome, NomeReduzido, NumeroContribuinte, Email, Apagado, FK_Escola, CreatedOn, CreatedBy, ModifiedOn, ModifiedBy, Telefone, NumBI, ProfessorExterno) "
        SQL1 += "VALUES (@nome, @nomer, @nif, @email, 0, 1, CONVERT(DATETIME,'" & Date.Now.ToString("dd-MM-yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "', 105), 'INOVAR-MIRETEC', CONVERT(DATETIME,'" & Date.Now.ToString("dd-MM-yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "', 105), 'INOVAR-MIRETEC', @telefone, @bi, 0)"
        SQL.X(connectionStringFinal, SQL1, SQL.Parameter("nome", If(Nome, "")), SQL.Parameter("nomer", If(NomeR, "")), SQL.Parameter("nif", If(NIF, "")), SQL.Parameter("email", If(Email, "")), SQL.Parameter("telefone", If(Telefone, "")), SQL.Parameter("bi", If(BI, "")))
        ' The insert gives back no key, so the new row's ID is taken as the highest PK_Professor
        ' with this NIF.
        Dim dtAluno As DataTable = SQL.Q(connectionStringFinal, "SELECT PK_professor FROM P_Professor WHERE (NumeroContribuinte = @nif) GROUP BY PK_Professor ORDER BY PK_Professor DESC", SQL.Parameter("nif", NIF))
        If dtAluno.Rows.Count Then
            If Not dtAluno.Rows(0)(0) Is DBNull.Value Then
                InsereProfessorUtilizador(connectionStringFinal, connectionStringUtilFinal, connectionStringIdentFinal, CInt(dtAluno.Rows(0)(0)), IDProfIdent, Nome, BI, NIF, Email, FKUtilizadorAlunos)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates the login for a newly inserted teacher, reusing the credentials of the user linked
    ''' in the users database when there is one.
    ''' </summary>
    Private Sub InsereProfessorUtilizador(connectionStringFinal As String, connectionStringUtilFinal As String, connectionStringIdentFinal As String, IDProfessorProf As Integer, IDProfIdent As Integer, NomeProfessor As String, BI As String, CF As String, E_Mail As String, FKUtilizadorAlunos As Integer)
        Dim SQL0 As String = ""
        Dim UtilAlunosLogin As String = ""
        Dim UtilAlunosPassword As String = ""
        Const UtilEscola As Integer = 1
        Dim AddressMail As String = "no.email@nowhere.com"

        If Trim(E_Mail) <> "" Then
            AddressMail = E_Mail
        End If

        ' When FKUtilizadorAlunos is 0 (no linked user), this returns no rows and both credentials
        ' stay empty.
        Dim dtUtilAlunos As DataTable = SQL.Q(connectionStringUtilFinal, "SELECT Login, Password, Email FROM Utilizador WHERE (PK_Utilizador = @utilizadoralunos) GROUP BY  Login, Password, Email", SQL.Parameter("utilizadoralunos", FKUtilizadorAlunos))

        If dtUtilAlunos.Rows.Count Then
            If Not dtUtilAlunos.Rows(0)(0) Is DBNull.Value Then
                UtilAlunosLogin = dtUtilAlunos.Rows(0)(0)
            End If
            If Not dtUtilAlunos.Rows(0)(1) Is DBNull.Value Then
                UtilAlunosPassword = dtUtilAlunos.Rows(0)(1)
            End If
        End If

        ' Empty credentials fall back to the identity number as login and the NIF as password. For
        ' example, a teacher with no linked user, BI "123" and NIF "999" gets login "123" and
        ' password "999".
        If Trim(UtilAlunosLogin) = "" Then UtilAlunosLogin = BI
        If Trim(UtilAlunosPassword) = "" Then UtilAlunosPassword = CF

        ' A login is created only when the teacher has none yet, so running the import again does
        ' not add a second RM_Utilizador for the same teacher.
        If DaIDUtilizadorProfissional(IDProfessorProf, connectionStringFinal) = 0 Then
            SQL0 = "INSERT INTO RM_Utilizador (FK_Professor, NomeUtilizador, Login, Password, Email, Escola) VALUES (" & IDProfessorProf & ", @nome, @login, @password, @email, " & UtilEscola & ")"
            SQL.X(connectionStringFinal, SQL0, SQL.Parameter("nome", If(NomeProfessor, "")), SQL.Parameter("login", If(UtilAlunosLogin, "")), SQL.Parameter("password", If(UtilAlunosPassword, "")), SQL.Parameter("email", If(AddressMail, "")))
            'Vai buscar o ID do utilizador criado
            Dim idUtilizadorCriado = DaIDUtilizadorProfissional(IDProfessorProf, connectionStringFinal)
            ' The new user is linked to profile 2 only if reading it back finds it.
            If idUtilizadorCriado <> 0 Then
                SQL.X(connectionStringFinal, "INSERT INTO  RM_UtilizadorEmPerfil (FK_Utilizador, FK_Perfil) VALUES (" & idUtilizadorCriado & ", 2)", SQL.EmptyParam)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Returns the first PK_Utilizador found for the teacher, or 0 when there is none. Callers
    ''' treat 0 as "no user".
    ''' </summary>
    Private Function DaIDUtilizadorProfissional(IDProfessorProf As Integer, connectionStringFinal As String) As Integer
        Dim SQLProf As String = "SELECT PK_Utilizador FROM RM_Utilizador WHERE (FK_Professor = @idprof) GROUP BY PK_Utilizador"
        Dim dt As DataTable = SQL.Q(connectionStringFinal, SQLProf, SQL.Parameter("idprof", IDProfessorProf))
        If dt.Rows.Count Then
            Return dt.Rows(0).Try("PK_Utilizador", 0)
        Else
            Return 0
        End If

    End Function

    Private Sub ImportaNaoDocentes(cnnUtilizadores As String)
        Dim dt As DataTable
        ' Selects the login, password and email of every user that holds the 'Serviços
        ' Administrativos' profile of the 'InovarAlunos' application in the users database.
        dt = SQL.Q(cnnUtilizadores, "select login, Password, Email from Utilizador join UtilizadorNoPerfil on PK_Utilizador = FK_Utilizador join PerfilDaAplicacao on FK_PerfilDaAplicacao = PK_PerfilDaAplicacao join Aplicacao on FK_Aplicacao = PK_Aplicacao where Aplicacao.Nome = 'InovarAlunos' and PerfilDaAplicacao.Nome = 'Serviços Administrativos'", SQL.EmptyParam)

        ' The local profile with the same designation is loaded once and given to every user
        ' created in the loop.
        Dim Perfil As New TelsaTraDAL.DAL.Perfil(DAL.Perfil.Columns.Designacao, "Serviços Administrativos")

        For Each dr As DataRow In dt.Rows
            Dim login As String = dr.Try("login", "")
            Dim password As String = dr.Try("Password", "")
            Dim email As String = dr.Try("Email", "")

            ' A login that already exists in rm_utilizador is skipped, whatever its password or
            ' email.
            If Not verificaSeLogInExiste(login) Then
                CriaUtilizador(login, password, email, Perfil.Pk_Perfil)
            End If
        Next


    End Sub

    Private Function verificaSeLogInExiste(login As String) As Boolean
        Dim dt As DataTable = GalmelioMais.Core.SQL.Q(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, "select * from rm_utilizador where login = @login", SQL.Parameter("login", login))
        Return dt.Rows.Count > 0
    End Function
    Private Sub CriaUtilizador(login As String, pw As String, email As String, idPerfil As Integer)
        Dim u As New DAL.Utilizador()
        u.Login = login
        u.Password = pw
        u.Email = email
        ' The user is saved first because the profile link below reads u.Pk_Utilizador from the
        ' saved record.
        u.Save()

        Dim uem As New UtilizadorEmPerfil
        uem.Fk_Perfil = idPerfil
        uem.Fk_Utilizador = u.Pk_Utilizador
        uem.Save()
    End Sub

End Class
End Namespace
