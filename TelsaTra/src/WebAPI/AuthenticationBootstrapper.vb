Imports GalmelioMais.Core.Auth
Imports GalmelioMais.Core.Extensions.StringExt
Imports GalmelioMais.Core.Utils
Imports Nancy
Imports Nancy.Authentication.Stateless
Imports Nancy.Bootstrapper
Imports Nancy.Json
Imports Nancy.TinyIoc

Imports System.IO
Imports System.IO.Compression
Imports System.Text
Imports System.Collections.Generic
Imports System.Linq

Namespace WebAPI
Public Class AuthenticationBootstrapper
    Inherits DefaultNancyBootstrapper

    ''' <summary>
    ''' ResponseIsCompatibleMimeType compares against these strings exactly and case-sensitively, so
    ''' "application/json;charset=utf-8" without the space does not match.
    ''' </summary>
    Private Shared ReadOnly ValidMimes As New List(Of String) From {
            "application/json",
            "application/json; charset=utf-8"
    }

    Protected Overrides Sub ApplicationStartup(container As TinyIoCContainer, pipelines As IPipelines)

        ' Every unhandled exception in a route is answered with 403 Forbidden, whatever its type.
        ' Routes that catch and call ReturnError keep their own status.
        pipelines.OnError += Function(a, b) HttpStatusCode.Forbidden

        ' The resolver ignores the context and always returns Nothing, so this hook never sets
        ' CurrentUser.
        StatelessAuthentication.Enable(
                    pipelines,
                    New StatelessAuthenticationConfiguration(
                        Function(ctx) Nothing
                    )
                )

        ' Raises Nancy's JSON serializer limit to the largest Integer, so large payloads are not
        ' rejected for size.
        JsonSettings.MaxJsonLength = Integer.MaxValue

        pipelines.AfterRequest += New System.Action(Of NancyContext)(AddressOf CheckForCompression)

    End Sub

    ''' <summary>
    ''' Not calling the base skips DefaultNancyBootstrapper's automatic type registration. Anything
    ''' the modules need must be registered here.
    ''' </summary>
    Protected Overrides Sub ConfigureApplicationContainer(container As TinyIoCContainer)

    End Sub


    ''' <summary>
    ''' Verifies if the request contains gzip encoding and is a request for a valid Mime type.
    ''' Sets the response contents to compressed in that case
    ''' </summary>
    ''' <param name="context">Context of the current request</param>
    Private Shared Sub CheckForCompression(context As NancyContext)

        ' All four conditions must hold. Only 200 replies with a listed JSON type and a client
        ' accepting gzip are compressed.
        If RequestIsGzipCompatible(context.Request) AndAlso context.Response.StatusCode = HttpStatusCode.OK AndAlso
           ResponseIsCompatibleMimeType(context.Response) AndAlso Not ContentLengthIsTooSmall(context.Response) Then
            CompressResponse(context.Response)
        End If
    End Sub

    ''' <summary>
    ''' Compress the response using gzip by changing the response content stream
    ''' </summary>
    ''' <param name="response">Response object of the request</param>
    Private Shared Sub CompressResponse(response As Response)
        ' The header is set at once, but the body is compressed only when Nancy invokes the new
        ' Contents delegate.
        response.Headers("Content-Encoding") = "gzip"
        response.Headers.Remove("Content-Length")

        ' The current delegate is kept before replacing it, so the new one wraps the original
        ' instead of calling itself.
        Dim originalContents = response.Contents


        response.Contents = Sub(responseStream)
                                ' Disposing GZipStream writes the gzip trailer and closes the
                                ' response stream.
                                Using compressedStream = New GZipStream(responseStream, CompressionMode.Compress)
                                    originalContents(compressedStream)
                                End Using
                            End Sub
    End Sub

    ''' <summary>
    ''' Is the content length even big enough to compress?
    ''' </summary>
    ''' <param name="response">Response object of the request</param>
    ''' <returns>True if content is smaller than 4kb, false otherwise</returns>
    Private Shared Function ContentLengthIsTooSmall(response As Response) As Boolean
        ' With no Content-Length header the response counts as large enough. Example: 4095 is too
        ' small, 4096 is compressed. A non-numeric value makes Long.Parse throw.
        Dim contentLength As String = ""

        If response.Headers.TryGetValue("Content-Length", contentLength) AndAlso Long.Parse(contentLength) < 4096 Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Shared Function ResponseIsCompatibleMimeType(response As Response) As Boolean
        Return ValidMimes.Any(Function(x) x = response.ContentType)
    End Function

    Private Shared Function RequestIsGzipCompatible(request As Request) As Boolean
        ' This is a substring match, so any Accept-Encoding value containing "gzip" counts,
        ' whatever its q weight.
        Return request.Headers.AcceptEncoding.Any(Function(x) x.Contains("gzip"))
    End Function

End Class
End Namespace
