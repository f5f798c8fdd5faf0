' Wraps the membership and role providers registered under fixed names, and adds display names
' taken from UtilizadorService. The membership provider is fetched once in the constructor and
' reused by every user lookup, creation, update, deletion and password check, while role calls
' fetch the role provider by name each time. DaListaUtilizadores joins the two sources into
' DTOUtilizadores records: either every user with one batched name lookup and the first role, or
' one user by id with a single name lookup and no role.
Imports System
Imports System.Collections.Generic
Imports System.Web
Imports System.Web.Security
Imports RecorrenteService
Imports RecorrenteService.DALDTOs
Imports System.Linq

Public Class GalmelioMembership

#Region "Membership"

    Private galmelioMP As String = "GalmelioMiretecMembershipProvider"
    Private galmelioRP As String = "GalmelioMiretecRolesProvider"

    Private I9Provider As MembershipProvider

    Public Sub New()

        ' The provider must be registered in configuration under this name; it is looked up once
        ' per instance.
        I9Provider = Membership.Providers(galmelioMP)
    End Sub
    Public Function GetUser(ByVal login As String) As MembershipUser
        Return I9Provider.GetUser(login, False)
    End Function
    Public Function GetUser(ByVal userId As Integer) As MembershipUser
        ' The integer id is passed as the provider user key, so it only finds users whose
        ' ProviderUserKey is that integer.
        Return I9Provider.GetUser(userId, False)
    End Function
    Public Function CreateUser(ByVal login As String, ByVal password As String, ByVal email As String) As MembershipUser
        ' A null email is stored as an empty string, question and answer are empty, the account is
        ' created approved, the provider chooses the key, and the creation status output is
        ' discarded.
        Return I9Provider.CreateUser(login, password, If(email, ""), "", "", True, Nothing, Nothing)
    End Function

    ''' <summary>
    ''' The email is always overwritten, even with an empty value, and the user must exist because
    ''' GetUser's result is used without a check.
    ''' </summary>
    Public Sub UpdateUser(ByVal id As Integer, ByVal pw As String, ByVal email As String)
        Dim utilizador = GetUser(id)
        utilizador.Email = email
        I9Provider.UpdateUser(utilizador)
        ' As on the user screen, an empty password leaves the stored one unchanged. The provider
        ' changes it from the stored password, which it allows to be read back.
        If Not String.IsNullOrEmpty(pw) Then I9Provider.ChangePassword(utilizador.UserName, I9Provider.GetPassword(utilizador.UserName, ""), pw)

    End Sub
    Public Function GetAllUsers() As MembershipUserCollection
        ' Only the first page of up to 10000 users is returned, and the total count output is
        ' discarded.
        Return I9Provider.GetAllUsers(0, 10000, Nothing)
    End Function
    Public Sub DeleteUser(pkUtilizador As Integer)
        Dim utilizador = GetUser(pkUtilizador)
        ' An unknown id is ignored; True also asks the provider to delete the user's related data.
        If utilizador IsNot Nothing Then
            I9Provider.DeleteUser(utilizador.UserName, True)
        End If

    End Sub

    Public Function GetUserName(idUser As Integer) As String

        ' A new service is created on every call; for many ids GetUserNameForN makes one batched
        ' lookup instead.
        Dim usr = New UtilizadorService()
        Return usr.GetNomeUtilizador(idUser)

    End Function

    Public Function GetUserNameForN(lIDsUser As List(Of Integer)) As Dictionary(Of Integer, String)
        Dim usr = New UtilizadorService()
        Return usr.GetListNomeUtilizador(lIDsUser)
    End Function



#End Region

#Region "Manutenção Roles e utilizadores"

    Public Function DaListaUtilizadores(ByVal IDEscola As Integer, ByVal IDUtilizador As Integer) As List(Of DTOUtilizadores)
        Dim dtos As New List(Of DTOUtilizadores)
        ' 0 selects every user.
        If IDUtilizador = 0 Then 'Todos os utilizadores
            Dim lUtilizadores = GetAllUsers()

            Dim ids As New List(Of Integer)
            For Each utilizador As MembershipUser In lUtilizadores
                ' ProviderUserKey is an Object converted to Integer here, so every user key must
                ' be an integer.
                ids.Add(utilizador.ProviderUserKey)
            Next


            Dim lNomesDic = GetUserNameForN(ids)
            For Each utilizador As MembershipUser In lUtilizadores

                'DIC <int osUser, string NomeUser>
                Dim strRoles = GetRoles(utilizador.UserName)
                Dim strNome As String = ""
                ' Users missing from the name dictionary get an empty name instead of an
                ' exception.
                If lNomesDic.ContainsKey(utilizador.ProviderUserKey) Then
                    strNome = lNomesDic(utilizador.ProviderUserKey)
                End If


                dtos.Add(New DTOUtilizadores(CInt(utilizador.ProviderUserKey), 0, strNome, utilizador.UserName, utilizador.Email, strRoles))
            Next
        Else
            ' The returned user is used without a null check, so the id must exist.
            Dim utlizador = GetUser(IDUtilizador)

            Dim strNome As String = GetUserName(IDUtilizador)
            ' The single-user case leaves roles empty, unlike the all-users case.
            Dim strRoles = ""
            dtos.Add(New DTOUtilizadores(IDUtilizador, 0, strNome, utlizador.UserName, utlizador.Email, strRoles))
            'Apanha apenas 1 User

        End If


        Return dtos
    End Function

    Private Function GetRoles(userName As String) As String

        ' Only the first role is kept: a user with roles A and B gets A, and a user with none gets
        ' an empty string.
        Dim userRoles = Roles.Providers(galmelioRP).GetRolesForUser(userName)

        If userRoles.Count <= 0 Then
            Return ""

        Else
            Return userRoles(0)
        End If


    End Function

    Public Function GetRoles() As List(Of String)
        Return Roles.Providers(galmelioRP).GetAllRoles().ToList()
    End Function

    Public Function GetRoleFromUser(userName As String) As List(Of String)
        Return Roles.Providers(galmelioRP).GetRolesForUser(userName).ToList()
    End Function

    Public Function VerificaOldPwIsGood(Login As String, oldPW As String) As Boolean
        Dim user = GetUser(Login)
        ' The stored password is read back and compared with the given one; the login must exist,
        ' since user is not checked.
        Return I9Provider.GetPassword(user.UserName, "") = oldPW

    End Function

#End Region

End Class
