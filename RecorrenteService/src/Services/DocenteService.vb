Imports System.Web.Security

Namespace Services
    Public Class DocenteService
        ''' <summary>
        ''' True when the membership provider returns a user for this login.
        ''' </summary>
        Public Function VerificaSeLoginExistente(login As String) As Boolean
            Return Membership.GetUser(login) IsNot Nothing
        End Function
    End Class

End Namespace
