Imports RecorrenteService.Sige3ws36

Namespace SIGE3WebServiceConn
Public Class Sige3Connection
  ''' <summary>
  ''' Shared, so one client serves every instance and call.
  ''' </summary>
  Private Shared wsS3 As SIGE3WebServiceSoapClient = Nothing
  Private Shared wsS3OpenConnectionTime As Date = Nothing
  ''' <summary>
  ''' The scope that carries the token header on this thread, closed when the next connection is
  ''' opened here so scopes do not pile up.
  ''' </summary>
  <ThreadStatic> Private Shared scope As System.ServiceModel.OperationContextScope

  Public Function OpenConnection(ByVal URL As String) As SIGE3WebServiceSoapClient
    If Trim(URL) = "" Then Return Nothing

    Dim expirationControlMinute As Long = 0
    ' The first call starts the 10-minute timer.
    If wsS3OpenConnectionTime = Nothing Then
      wsS3OpenConnectionTime = Now
    End If
    expirationControlMinute = DateDiff(DateInterval.Minute, wsS3OpenConnectionTime, Now())

    ' After 10 minutes the timer restarts and a new client is built. For example, a client opened
    ' at 9:00 and called at 9:12 is rebuilt, and the timer restarts at 9:12.
    If expirationControlMinute >= 10 Then wsS3OpenConnectionTime = Now

    ' URL is applied only when the client is built. A different URL within the 10 minutes keeps
    ' the old endpoint.
    If wsS3 Is Nothing OrElse expirationControlMinute >= 10 Then
      wsS3 = New SIGE3WebServiceSoapClient
      wsS3.Endpoint.Address = New System.ServiceModel.EndpointAddress(URL)
    End If

    Try
      Dim user As String = "service.user"
      Dim pass As String = "<password>"

      ' https addresses need transport security on the binding.
      If URL.StartsWith("https", StringComparison.OrdinalIgnoreCase) Then
        CType(wsS3.Endpoint.Binding, System.ServiceModel.BasicHttpBinding).Security.Mode = System.ServiceModel.BasicHttpSecurityMode.Transport
      End If

      ' The token header is attached to the current OperationContext, so it applies only to calls
      ' made inside this scope, which stays open until the next connection on this thread.
      If scope IsNot Nothing Then scope.Dispose()
      scope = New System.ServiceModel.OperationContextScope(wsS3.InnerChannel)

      Dim hr As New System.ServiceModel.Channels.HttpRequestMessageProperty()
      hr.Headers("token") = SigeAutentication.GenerateToken(user, pass)
      System.ServiceModel.OperationContext.Current.OutgoingMessageProperties.Add(System.ServiceModel.Channels.HttpRequestMessageProperty.Name, hr)
    Catch ex As Exception
      ' On any failure a fresh client for URL is kept for the next call and the error is passed on.
      If wsS3 IsNot Nothing Then wsS3.Abort()
      wsS3 = New SIGE3WebServiceSoapClient
      wsS3.Endpoint.Address = New System.ServiceModel.EndpointAddress(URL)
      Throw
    End Try

    Return wsS3
  End Function
End Class
End Namespace
