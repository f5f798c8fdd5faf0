' Stands in for the maker's membership provider (GalmelioMiretecMembershipProvider / InovarMiretecMembershipProvider):
' users and clear passwords in table Utilizador (PK_Utilizador, Login, Password, Email) of the Utilizadores database.
Imports System.Web.Security

Namespace MembershipStandIn
    Public Class UtilizadoresMembershipProvider
        Inherits MembershipProvider

        Private Const COLS As String = "SELECT PK_Utilizador, Login, Email FROM Utilizador "

        Public Overrides Property ApplicationName As String = "TelsaTra"
        Public Overrides ReadOnly Property MinRequiredPasswordLength As Integer
        Public Overrides ReadOnly Property MinRequiredNonAlphanumericCharacters As Integer
        Public Overrides ReadOnly Property PasswordStrengthRegularExpression As String

        Public Overrides Sub Initialize(name As String, config As Specialized.NameValueCollection)
            If Not String.IsNullOrEmpty(config("applicationName")) Then ApplicationName = config("applicationName")
            config.Remove("applicationName")
            ' The password rules are the provider's attributes, with ASP.NET's defaults.
            _MinRequiredPasswordLength = CInt(If(config("minRequiredPasswordLength"), "7"))
            _MinRequiredNonAlphanumericCharacters = CInt(If(config("minRequiredNonalphanumericCharacters"), "1"))
            _PasswordStrengthRegularExpression = If(config("passwordStrengthRegularExpression"), "")
            MyBase.Initialize(name, config)
        End Sub

        Private Function ToUser(rows As DataTable) As MembershipUser
            Return If(rows.Rows.Count = 0, Nothing, ToUser(rows.Rows(0)))
        End Function

        Private Function ToUser(r As DataRow) As MembershipUser
            Return New MembershipUser(Name, CStr(r("Login")), CInt(r("PK_Utilizador")), If(TypeOf r("Email") Is DBNull, "", CStr(r("Email"))),
                                      "", "", True, False, Date.MinValue, Date.Now, Date.Now, Date.MinValue, Date.MinValue)
        End Function

        Public Overrides Function ValidateUser(username As String, password As String) As Boolean
            ' Failed attempts are not counted, so the MaxInvalidPasswordAttempts and
            ' PasswordAttemptWindow values below never lock a user out.
            Return UtilizadoresDb.Rows("SELECT PK_Utilizador FROM Utilizador WHERE Login = @l AND Password = @p", "@l", username, "@p", If(password, "")).Rows.Count > 0
        End Function

        Public Overloads Overrides Function GetUser(username As String, userIsOnline As Boolean) As MembershipUser
            ' userIsOnline is ignored and no activity date is stored; the user built by ToUser
            ' always carries the current time as its last login and last activity dates.
            Return ToUser(UtilizadoresDb.Rows(COLS & "WHERE Login = @l", "@l", username))
        End Function

        Public Overloads Overrides Function GetUser(providerUserKey As Object, userIsOnline As Boolean) As MembershipUser
            Return ToUser(UtilizadoresDb.Rows(COLS & "WHERE PK_Utilizador = @id", "@id", CInt(providerUserKey)))
        End Function

        Public Overrides Function CreateUser(username As String, password As String, email As String, passwordQuestion As String, passwordAnswer As String, isApproved As Boolean, providerUserKey As Object, ByRef status As MembershipCreateStatus) As MembershipUser
            If GetUser(username, False) IsNot Nothing Then
                status = MembershipCreateStatus.DuplicateUserName
                Return Nothing
            End If
            ' The password rules read in Initialize are not checked here, and isApproved,
            ' providerUserKey and the question and answer are not used, so DuplicateUserName is
            ' the only failure status this returns.
            UtilizadoresDb.Execute("INSERT INTO Utilizador (Login, Password, Email) VALUES (@l, @p, @e)", "@l", username, "@p", If(password, ""), "@e", email)
            status = MembershipCreateStatus.Success
            Return GetUser(username, False)
        End Function

        Public Overrides Sub UpdateUser(user As MembershipUser)
            ' Only Email is saved; Comment, IsApproved and the user's other settable fields are
            ' dropped.
            UtilizadoresDb.Execute("UPDATE Utilizador SET Email = @e WHERE PK_Utilizador = @id", "@e", user.Email, "@id", CInt(user.ProviderUserKey))
        End Sub

        Public Overrides Function DeleteUser(username As String, deleteAllRelatedData As Boolean) As Boolean
            If deleteAllRelatedData Then
                UtilizadoresDb.Execute("DELETE FROM UtilizadorNoPerfil WHERE FK_Utilizador IN (SELECT PK_Utilizador FROM Utilizador WHERE Login = @l)", "@l", username)
            End If
            Return UtilizadoresDb.Execute("DELETE FROM Utilizador WHERE Login = @l", "@l", username) > 0
        End Function

        Public Overrides Function GetAllUsers(pageIndex As Integer, pageSize As Integer, ByRef totalRecords As Integer) As MembershipUserCollection
            Dim all = UtilizadoresDb.Rows(COLS & "ORDER BY Login")
            totalRecords = all.Rows.Count
            Dim users As New MembershipUserCollection
            For Each r In all.Rows.Cast(Of DataRow).Skip(pageIndex * pageSize).Take(pageSize)
                users.Add(ToUser(r))
            Next
            Return users
        End Function

        Public Overrides Function GetPassword(username As String, answer As String) As String
            Return UtilizadoresDb.Column("SELECT Password FROM Utilizador WHERE Login = @l", "@l", username).FirstOrDefault()
        End Function

        Public Overrides Function ChangePassword(username As String, oldPassword As String, newPassword As String) As Boolean
            Return UtilizadoresDb.Execute("UPDATE Utilizador SET Password = @n WHERE Login = @l AND Password = @o", "@n", newPassword, "@l", username, "@o", oldPassword) > 0
        End Function

#Region "Not used by the program"
        Public Overrides ReadOnly Property EnablePasswordRetrieval As Boolean = True
        Public Overrides ReadOnly Property EnablePasswordReset As Boolean = False
        Public Overrides ReadOnly Property RequiresQuestionAndAnswer As Boolean = False
        Public Overrides ReadOnly Property MaxInvalidPasswordAttempts As Integer = 5
        Public Overrides ReadOnly Property PasswordAttemptWindow As Integer = 10
        Public Overrides ReadOnly Property RequiresUniqueEmail As Boolean = False
        Public Overrides ReadOnly Property PasswordFormat As MembershipPasswordFormat = MembershipPasswordFormat.Clear
        Public Overrides Function ChangePasswordQuestionAndAnswer(username As String, password As String, newPasswordQuestion As String, newPasswordAnswer As String) As Boolean
            Throw New NotSupportedException()
        End Function
        Public Overrides Function ResetPassword(username As String, answer As String) As String
            Throw New NotSupportedException()
        End Function
        Public Overrides Function UnlockUser(userName As String) As Boolean
            Throw New NotSupportedException()
        End Function
        Public Overrides Function GetUserNameByEmail(email As String) As String
            Throw New NotSupportedException()
        End Function
        Public Overrides Function GetNumberOfUsersOnline() As Integer
            Throw New NotSupportedException()
        End Function
        Public Overrides Function FindUsersByName(usernameToMatch As String, pageIndex As Integer, pageSize As Integer, ByRef totalRecords As Integer) As MembershipUserCollection
            Throw New NotSupportedException()
        End Function
        Public Overrides Function FindUsersByEmail(emailToMatch As String, pageIndex As Integer, pageSize As Integer, ByRef totalRecords As Integer) As MembershipUserCollection
            Throw New NotSupportedException()
        End Function
#End Region
    End Class
End Namespace
