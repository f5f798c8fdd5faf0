Namespace SIGE3WebServiceConn
''' <summary>
''' The "token" HTTP header sent with every SIGE3 call: base64 of "user|ticks|signature", where the
''' signature is the HMAC-SHA256 (keyed by the password) of "user|ticks".
''' </summary>
Public Class SigeAutentication
    Public Shared Function GenerateToken(ByVal User As String, ByVal Password As String) As String
        Dim dados As String = User & "|" & Date.UtcNow.Ticks
        Using h As New System.Security.Cryptography.HMACSHA256(Text.Encoding.UTF8.GetBytes(Password))
            Dim assinatura = Convert.ToBase64String(h.ComputeHash(Text.Encoding.UTF8.GetBytes(dados)))
            Return Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(dados & "|" & assinatura))
        End Using
    End Function
End Class
End Namespace
