Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Recaptcha

Namespace Recaptcha
Public Class AspxPage
    Inherits System.Web.UI.Page
    'This field holds the site key of the validation manager
    Protected SiteKey As String = GalmelioMais.Recaptcha.Validation.SimpleValidationManager.C.SiteKey

    Protected Sub btnGo_Click(sender As Object, e As EventArgs)
        'The selectors used, allow to fetch the response from the form send.
        Dim responsereCaptcha As String = Request.Form("g-Recaptcha-Response")

        ' A missing or empty response registers no script and publishes nothing, so listeners
        ' never hear of it.
        If Not String.IsNullOrEmpty(responsereCaptcha) Then

            'This will insert a javascript registration to trigger a simple Javascript function RaiseEvents
            ClientScript.RegisterStartupScript(Me.[GetType](), "Load", "RaiseEvents();", True)

            'Instantiate the parameter class
            Dim reponse As GalmelioMais.Recaptcha.Validation.RecaptchaResponse = _
                New GalmelioMais.Recaptcha.Validation.RecaptchaResponse(Session.SessionID, responsereCaptcha, GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Request))
            'Publish the parameter class
            GalmelioMais.Core.Bus.WeakReferenceBus.Instance().Publish(Of GalmelioMais.Recaptcha.Validation.RecaptchaResponse)(reponse)
        End If
    End Sub

End Class
End Namespace
