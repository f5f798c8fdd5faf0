Imports Gizmox.WebGUI.Forms

' Stands in for the maker's reCAPTCHA module (GalmelioMais.Recaptcha): no outside service. After repeated failed
' logons of a session, a logon first asks a small question whose typed answer is checked here.
Namespace GalmelioMais.Recaptcha.Validation

    Public Class RecaptchaResponse
        Public ReadOnly Property SessionId As String
        Public ReadOnly Property Response As String
        Public ReadOnly Property IP As String
        Public Sub New(sessionId As String, response As String, ip As String)
            Me.SessionId = sessionId : Me.Response = response : Me.IP = ip
        End Sub
    End Class

    ''' <summary>Counts failed logons per session; from MaxFalhas on, a logon needs the check.</summary>
    Public NotInheritable Class LogInManager
        Public Const MaxFalhas As Integer = 3
        Private Shared ReadOnly _falhas As New Dictionary(Of String, Integer)

        Public Shared Sub RegisterLoginFailure(sessionId As String)
            SyncLock _falhas
                _falhas(sessionId) = Falhas(sessionId) + 1
            End SyncLock
        End Sub

        Public Shared Sub RegisterLoginSuccess(sessionId As String)
            SyncLock _falhas
                _falhas.Remove(sessionId)
            End SyncLock
        End Sub

        Public Shared Function Falhas(sessionId As String) As Integer
            Dim n As Integer
            SyncLock _falhas
                _falhas.TryGetValue(sessionId, n)
            End SyncLock
            Return n
        End Function

        Public Shared Function PrecisaValidacao(sessionId As String) As Boolean
            Return Falhas(sessionId) >= MaxFalhas
        End Function
    End Class

    Public NotInheritable Class SimpleValidationManager
        Public NotInheritable Class C
            Public Shared ReadOnly Property SiteKey As String
                Get
                    Return If(Configuration.ConfigurationManager.AppSettings("RecaptchaSiteKey"), "")
                End Get
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Logon by a token of the maker's central sign-in. That service is not here, so no token is valid and the
    ''' program goes on to the user name and password.
    ''' </summary>
    Public NotInheritable Class InovarLoginManager
        Public Class ValidationStatus
            Public Property Valid As Boolean
            Public Property UserName As String
        End Class

        Public Shared Function GetTokenFromQueryArgs(arg As String) As String
            Return If(arg, "").Trim()
        End Function

        Public Shared Function Validate(token As String, app As Object, baseUrl As String, escola As String) As ValidationStatus
            Return New ValidationStatus With {.Valid = False, .UserName = ""}
        End Function
    End Class
End Namespace

Namespace GalmelioMais.Recaptcha.WebGui
    ''' <summary>Runs a logon attempt at once, or after the session answers the check when it failed too often.</summary>
    Public Class LogInManager
        Public Sub New(sessionId As String, tentativa As Action)
            If Not Validation.LogInManager.PrecisaValidacao(sessionId) OrElse Verifica(sessionId) Then tentativa()
        End Sub

        Private Shared Function Verifica(sessionId As String) As Boolean
            Dim rnd As New Random()
            Dim a = rnd.Next(1, 10), b = rnd.Next(1, 10)
            Dim resposta = Microsoft.VisualBasic.InputBox($"Verificação: quanto é {a} + {b}?", "Validação")
            Dim ok = resposta.Trim() = (a + b).ToString()
            If ok Then
                Core.Bus.WeakReferenceBus.Instance().Publish(Of Validation.RecaptchaResponse)(New Validation.RecaptchaResponse(sessionId, resposta, Core.Web.Extensions.UI.General.GetCallerIP(Nothing)))
            Else
                MessageBox.Show("Resposta errada.", "Validação")
            End If
            Return ok
        End Function
    End Class
End Namespace
