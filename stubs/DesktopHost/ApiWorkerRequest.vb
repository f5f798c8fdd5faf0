' Stands in for xsp4's request handling (Debian's xsp4 4.2 cannot start under Mono 6.8): one HTTP
' request taken by HttpListener and run through the ASP.NET runtime of the web program's application domain.
Imports System.IO
Imports System.Net
Imports System.Web
Imports System.Web.Hosting

Namespace DesktopHost
    Friend Class ApiWorkerRequest
        Inherits SimpleWorkerRequest

        Private ReadOnly _ctx As HttpListenerContext
        Private ReadOnly _body As New MemoryStream

        Public Sub New(ctx As HttpListenerContext, output As TextWriter)
            MyBase.New(ctx.Request.Url.AbsolutePath.TrimStart("/"c), ctx.Request.Url.Query.TrimStart("?"c), output)
            _ctx = ctx
        End Sub

        Public Overrides Function GetUriPath() As String
            Return _ctx.Request.Url.AbsolutePath
        End Function
        Public Overrides Function GetFilePath() As String
            Return GetUriPath()
        End Function
        Public Overrides Function GetPathInfo() As String
            Return ""
        End Function
        Public Overrides Function GetFilePathTranslated() As String
            Return Path.Combine(HttpRuntime.AppDomainAppPath, GetUriPath().TrimStart("/"c))
        End Function
        Public Overrides Function GetHttpVerbName() As String
            Return _ctx.Request.HttpMethod
        End Function
        Public Overrides Function GetLocalPort() As Integer
            Return _ctx.Request.LocalEndPoint.Port
        End Function
        Public Overrides Function GetServerName() As String
            Return _ctx.Request.Url.Host
        End Function
        Public Overrides Function GetRemoteAddress() As String
            Return _ctx.Request.RemoteEndPoint.Address.ToString()
        End Function
        Public Overrides Function GetKnownRequestHeader(index As Integer) As String
            Return _ctx.Request.Headers(GetKnownRequestHeaderName(index))
        End Function
        Public Overrides Function GetUnknownRequestHeader(name As String) As String
            Return _ctx.Request.Headers(name)
        End Function
        Public Overrides Sub SendStatus(statusCode As Integer, statusDescription As String)
            ' The status description is ignored; only the code reaches the listener's response.
            _ctx.Response.StatusCode = statusCode
        End Sub
        Public Overrides Sub SendKnownResponseHeader(index As Integer, value As String)
            SendUnknownResponseHeader(GetKnownResponseHeaderName(index), value)
        End Sub
        Public Overrides Sub SendUnknownResponseHeader(name As String, value As String)
            ' These two are left to the listener: EndOfRequest sets the length from the buffered
            ' body.
            If name = "Content-Length" OrElse name = "Transfer-Encoding" Then Return
            _ctx.Response.Headers(name) = value
        End Sub
        Public Overrides Sub SendResponseFromMemory(data() As Byte, length As Integer)
            ' The body is buffered, not written to the output writer; it reaches the client only
            ' in EndOfRequest.
            _body.Write(data, 0, length)
        End Sub
        Public Overrides Sub EndOfRequest()
            _ctx.Response.ContentLength64 = _body.Length
            _body.WriteTo(_ctx.Response.OutputStream)
            _ctx.Response.Close()
        End Sub
    End Class
End Namespace
