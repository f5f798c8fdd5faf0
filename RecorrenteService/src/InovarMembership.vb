' Wraps the membership provider registered under PROVIDER_NAME in shared helpers that look up,
' create, update, list and delete users. All of them share the provider instance resolved when the
' class is first used. The display name comes from a separate SQL query.
Imports System.Web.Configuration
Imports System.Web.Security
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions.Data

Public Class InovarMembership

    Public Const PROVIDER_NAME As String = "InovarMiretecMembershipProvider"

    Private Shared I9Provider As MembershipProvider = System.Web.Security.Membership.Providers(PROVIDER_NAME)

    Public Shared Function GetUser(login As String) As MembershipUser
        ' Passing False does not mark the user as online or update their last-activity time.
        Return I9Provider.GetUser(login, False)
    End Function

    Public Shared Function GetUser(userId As Integer) As MembershipUser
        ' The integer is passed as the provider user key, so the provider must accept integer
        ' keys.
        Return I9Provider.GetUser(userId, False)
    End Function

    Public Shared Function CreateUser(ByVal login As String, ByVal password As String, ByVal email As String) As MembershipUser
        Dim status As MembershipCreateStatus
        ' The create status is discarded and the user is created already approved, with no
        ' password question or answer; a Nothing email becomes "".
        Return I9Provider.CreateUser(login, password, If(email Is Nothing, "", email), "", "", True, Nothing, status)
    End Function

    Public Shared Sub UpdateUser(user As MembershipUser)
        I9Provider.UpdateUser(user)
    End Sub

    Public Shared Function GetAllUsers() As MembershipUserCollection
        Dim total As Integer
        ' Only the first page of up to 10000 users is returned, and the total is not exposed.
        Return I9Provider.GetAllUsers(0, 10000, total)
    End Function

    Public Shared Function GetAllUsersInRole(role As String) As IEnumerable(Of MembershipUser)
        Dim usernames As String() = Roles.GetUsersInRole(role)
        ' The Select is lazy, so each enumeration queries the provider again.
        Return usernames.Select(Function(x) I9Provider.GetUser(x, False))
    End Function

    Public Shared Sub DeleteUser(ByVal pkUtilizador As Integer)
        Dim u As MembershipUser = GetUser(pkUtilizador)
        If u IsNot Nothing Then
            ' Passing False leaves data related to the user in place.
            I9Provider.DeleteUser(u.UserName, False)
        End If
    End Sub

    Public Shared Function GetUserName(ByVal pkUtilizador As Integer) As String
        Return SQL.Q(System.Configuration.ConfigurationManager.AppSettings("ConexaoUtilizadores"), "select Nome from NomesUtilizadores where fk_utilizador = @utilizador", _
            SQL.Parameter("utilizador", pkUtilizador)) _
            .FirstCell("")
    End Function

End Class
