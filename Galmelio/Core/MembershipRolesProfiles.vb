Imports GalmelioMais.Core
Imports GalmelioMais.Core.Shared
Imports GalmelioMais.Core.Extensions

Namespace MembershipRolesProfiles

    ''' <summary>Changes a user's sign-in data straight in the users database (table Utilizador).</summary>
    Public Class UserAdministration
        ''' <summary>
        ''' The connection string that both updates run on. Neither update reads ApplicationName or
        ''' IdAplicacao; the constructor only stores them.
        ''' </summary>
        Private ReadOnly _cnn As String
        Public ReadOnly Property ApplicationName As String
        Public ReadOnly Property IdAplicacao As Integer

        Public Sub New(connectionString As String, applicationName As String, idAplicacao As Integer)
            _cnn = connectionString
            Me.ApplicationName = applicationName
            Me.IdAplicacao = idAplicacao
        End Sub

        ''' <summary>
        ''' Returns True when the number SQL.X returns is above zero, so a login that matches no row
        ''' gives False. This method does not run PasswordService.ValidatePassword itself.
        ''' </summary>
        Public Function ChangePassword(login As String, novaPassword As String) As Boolean
            Return SQL.X(_cnn, "UPDATE Utilizador SET Password = @p WHERE Login = @l", SQL.Parameter("p", novaPassword), SQL.Parameter("l", login)) > 0
        End Function

        ''' <summary>
        ''' Matches on the current login and gives its result by the same rule as ChangePassword.
        ''' Every row with that login gets novoLogin.
        ''' </summary>
        Public Function ChangeLogin(login As String, novoLogin As String) As Boolean
            Return SQL.X(_cnn, "UPDATE Utilizador SET Login = @n WHERE Login = @l", SQL.Parameter("n", novoLogin), SQL.Parameter("l", login)) > 0
        End Function
    End Class

    ''' <summary>
    ''' Holds one message per broken rule. An empty ErrorList means the password passed.
    ''' </summary>
    Public Class PasswordValidationResult
        Public Property ErrorList As New List(Of String)

        ''' <summary>
        ''' Joins the messages with the platform newline. With no messages it returns an empty
        ''' string.
        ''' </summary>
        Public Function GetErrorsToString() As String
            Return String.Join(Environment.NewLine, ErrorList)
        End Function
    End Class

    ''' <summary>Checks a new password against the rules of the configured membership provider.</summary>
    Public NotInheritable Class PasswordService
        ''' <summary>An empty password passes: it means the password is left as it is.</summary>
        Public Shared Function ValidatePassword(password As String) As PasswordValidationResult
            Dim r As New PasswordValidationResult
            If String.IsNullOrEmpty(password) Then Return r
            ' The limits come from the default membership provider in the web application's
            ' configuration, so the same password can pass under one configuration and fail under
            ' another.
            Dim p = System.Web.Security.Membership.Provider
            If password.Length < p.MinRequiredPasswordLength Then r.ErrorList.Add("A password deve ter pelo menos {0} caracteres.".FormatWith(p.MinRequiredPasswordLength))
            ' Counts each character that is neither a letter nor a digit. For example, "abc!12#"
            ' has 2 such characters, so with a minimum of 3 it adds this message.
            If password.Count(Function(c) Not Char.IsLetterOrDigit(c)) < p.MinRequiredNonAlphanumericCharacters Then
                r.ErrorList.Add("A password deve ter pelo menos {0} caracteres que não sejam letras nem algarismos.".FormatWith(p.MinRequiredNonAlphanumericCharacters))
            End If
            ' An empty or missing expression skips this check, since VB compares Nothing equal to
            ' "". The three checks run independently, so one password can collect up to three
            ' messages.
            If p.PasswordStrengthRegularExpression <> "" AndAlso Not Text.RegularExpressions.Regex.IsMatch(password, p.PasswordStrengthRegularExpression) Then
                r.ErrorList.Add("A password não cumpre as regras de segurança definidas.")
            End If
            Return r
        End Function
    End Class

End Namespace

Namespace MembershipRolesProfiles.RGPD

    ''' <summary>
    ''' The values are set explicitly, and 7 to 13 are not used.
    ''' </summary>
    Public Enum RGPD_TipoEntidade
        Aluno = 1
        Pai = 2
        Mae = 3
        EncEducacao = 4
        Matricula = 5
        Docente = 6
        Utilizador = 14
    End Enum

    ''' <summary>A person in an RGPD log: the user who saw the data (author) or one whose data was seen (holder).</summary>
    Public Class RGPD_LOG_Entidade
        Public Property Nome As String
        Public Property NIF As String
        Public Property NumIdentificacao As String
        Public Property NumProcesso As String
        Public Property Email As String
        Public Property DocIdentificacao As String
        Public Property Id As Integer
        Public Property Login As String
        Public Property Descricao As String
        Public Property Tipo As RGPD_TipoEntidade

        ''' <summary>
        ''' Leaves every property at its default: Nothing strings, Id 0, and Tipo 0, which matches
        ''' no named member of RGPD_TipoEntidade.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(nome As String, nif As String, numIdentificacao As String, numProcesso As String, email As String,
                       docIdentificacao As String, id As Integer, login As String, descricao As String, tipo As RGPD_TipoEntidade)
            Me.Nome = nome : Me.NIF = nif : Me.NumIdentificacao = numIdentificacao : Me.NumProcesso = numProcesso
            Me.Email = email : Me.DocIdentificacao = docIdentificacao : Me.Id = id : Me.Login = login
            Me.Descricao = descricao : Me.Tipo = tipo
        End Sub

        ''' <summary>
        ''' Shows name, kind, login, NIF and Id on one line. Email, NumIdentificacao, NumProcesso,
        ''' DocIdentificacao and Descricao are left out.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return "{0} [{1} {2}] NIF:{3} Id:{4}".FormatWith(Nome, Tipo, Login, NIF, Id)
        End Function
    End Class

    ''' <summary>Who (Autor) saw whose personal data (Titulares), where (Modulo, Vista), from which IP, and which fields (Detalhes).</summary>
    Public Class RGPD_Log
        ''' <summary>
        ''' Defaults to the local time at construction. Clone copies it, so a clone keeps the
        ''' original log's time.
        ''' </summary>
        Public Property Data As Date = Now
        Public Property IP As String
        Public Property Modulo As String
        Public Property Vista As String
        Public Property Autor As RGPD_LOG_Entidade
        ''' <summary>
        ''' Both lists start empty, so callers can Add to them without creating them first.
        ''' </summary>
        Public Property Titulares As New List(Of RGPD_LOG_Entidade)
        Public Property Detalhes As New List(Of String)

        ''' <summary>The same log for another view; with detalhes given, those replace the details.</summary>
        Public Function Clone(vista As String, Optional detalhes As List(Of String) = Nothing) As RGPD_Log
            ' Titulares and Detalhes are copied into new lists, so adding to a clone's lists
            ' leaves this log's lists unchanged. Autor is the same object in both, so a change to
            ' its properties shows in both.
            Return New RGPD_Log With {.Data = Data, .IP = IP, .Modulo = Modulo, .Vista = vista, .Autor = Autor,
                                      .Titulares = Titulares.ToList(), .Detalhes = If(detalhes, Me.Detalhes).ToList()}
        End Function
    End Class

End Namespace
