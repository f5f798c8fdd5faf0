' Stands in for the maker's role provider (InovarMiretecRolesProvider / GalmelioMiretecRolesProvider): a user's roles
' are the profiles (PerfilDaAplicacao) of the configured application (Aplicacao) linked to the user in UtilizadorNoPerfil.
Imports System.Web.Security

Namespace MembershipStandIn
    Public Class UtilizadoresRoleProvider
        Inherits RoleProvider

        Private Const PERFIS As String = "FROM PerfilDaAplicacao INNER JOIN Aplicacao ON PerfilDaAplicacao.FK_Aplicacao = Aplicacao.PK_Aplicacao WHERE Aplicacao.Nome = @app "
        Private Const DO_UTILIZADOR As String = "SELECT PerfilDaAplicacao.Nome FROM Utilizador INNER JOIN UtilizadorNoPerfil ON UtilizadorNoPerfil.FK_Utilizador = Utilizador.PK_Utilizador " &
            "INNER JOIN PerfilDaAplicacao ON UtilizadorNoPerfil.FK_PerfilDaAplicacao = PerfilDaAplicacao.PK_PerfilDaAplicacao " &
            "INNER JOIN Aplicacao ON PerfilDaAplicacao.FK_Aplicacao = Aplicacao.PK_Aplicacao WHERE Aplicacao.Nome = @app "

        Public Overrides Property ApplicationName As String = "TelsaTra"

        Public Overrides Sub Initialize(name As String, config As Specialized.NameValueCollection)
            If Not String.IsNullOrEmpty(config("applicationName")) Then ApplicationName = config("applicationName")
            config.Remove("applicationName")
            MyBase.Initialize(name, config)
        End Sub

        Public Overrides Function GetRolesForUser(username As String) As String()
            Return UtilizadoresDb.Column(DO_UTILIZADOR & "AND Utilizador.Login = @l ORDER BY PerfilDaAplicacao.Nome", "@app", ApplicationName, "@l", username)
        End Function

        Public Overrides Function IsUserInRole(username As String, roleName As String) As Boolean
            Return GetRolesForUser(username).Contains(roleName, StringComparer.OrdinalIgnoreCase)
        End Function

        Public Overrides Function GetAllRoles() As String()
            Return UtilizadoresDb.Column("SELECT PerfilDaAplicacao.Nome " & PERFIS & "ORDER BY PerfilDaAplicacao.Nome", "@app", ApplicationName)
        End Function

        Public Overrides Function RoleExists(roleName As String) As Boolean
            Return GetAllRoles().Contains(roleName, StringComparer.OrdinalIgnoreCase)
        End Function

        Public Overrides Function GetUsersInRole(roleName As String) As String()
            Return UtilizadoresDb.Column(DO_UTILIZADOR.Replace("SELECT PerfilDaAplicacao.Nome", "SELECT Utilizador.Login") & "AND PerfilDaAplicacao.Nome = @r ORDER BY Utilizador.Login", "@app", ApplicationName, "@r", roleName)
        End Function

        Public Overrides Sub AddUsersToRoles(usernames As String(), roleNames As String())
            For Each u In usernames
                For Each r In roleNames
                    If IsUserInRole(u, r) Then Continue For
                    ' A pair already linked is skipped, and an unknown user or role makes the
                    ' INSERT select no row, so neither case raises an error.
                    UtilizadoresDb.Execute("INSERT INTO UtilizadorNoPerfil (FK_Utilizador, FK_PerfilDaAplicacao) SELECT Utilizador.PK_Utilizador, p.PK_PerfilDaAplicacao FROM Utilizador, (SELECT PerfilDaAplicacao.PK_PerfilDaAplicacao " & PERFIS & "AND PerfilDaAplicacao.Nome = @r) p WHERE Utilizador.Login = @l",
                                           "@app", ApplicationName, "@r", r, "@l", u)
                Next
            Next
        End Sub

        Public Overrides Sub RemoveUsersFromRoles(usernames As String(), roleNames As String())
            For Each u In usernames
                For Each r In roleNames
                    ' Removing a link that does not exist deletes nothing and raises no error.
                    UtilizadoresDb.Execute("DELETE FROM UtilizadorNoPerfil WHERE FK_Utilizador IN (SELECT PK_Utilizador FROM Utilizador WHERE Login = @l) AND FK_PerfilDaAplicacao IN (SELECT PerfilDaAplicacao.PK_PerfilDaAplicacao " & PERFIS & "AND PerfilDaAplicacao.Nome = @r)",
                                           "@l", u, "@app", ApplicationName, "@r", r)
                Next
            Next
        End Sub

#Region "Not used by the program"
        Public Overrides Sub CreateRole(roleName As String)
            Throw New NotSupportedException()
        End Sub
        Public Overrides Function DeleteRole(roleName As String, throwOnPopulatedRole As Boolean) As Boolean
            Throw New NotSupportedException()
        End Function
        Public Overrides Function FindUsersInRole(roleName As String, usernameToMatch As String) As String()
            Throw New NotSupportedException()
        End Function
#End Region
    End Class
End Namespace
