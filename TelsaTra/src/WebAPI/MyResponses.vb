' Builds Nancy responses whose bodies are written later: each factory sets a status and a content
' type and assigns a Contents delegate that Nancy calls with the output stream. Text replies are
' UTF-8 plain text. ReturnError sends the exception's own status for InovarMaisApiException and
' 400 for any other exception. Image writes the given bytes unchanged.
Imports System.IO
Imports System.Linq.Expressions
Imports GalmelioDestaques
Imports Nancy
Imports Nancy.Responses.Negotiation
Imports System.Text
Imports ServiceStack.Text

Namespace WebAPI
Public Class MyResponses

    ''' <summary>
    ''' Envia uma mensagem de sucesso
    ''' </summary>
    ''' <param name="msg">Mensagem a devolver</param>
    ''' <param name="status">Estado</param>
    ''' <returns>Retorna a mensagem</returns>
    Public Shared Function EnviarMensagemSucesso(msg As String, Optional status As HttpStatusCode = HttpStatusCode.OK) As Nancy.Response
        ' Msg is captured by the lambda and written only when Nancy runs Contents; disposing the
        ' writer also closes the stream Nancy passed in.
        Return New Nancy.Response With {.StatusCode = status, .ContentType = "text/plain", .Contents = Sub(s)
                                                                                                          Using writer As New StreamWriter(s, Encoding.UTF8)
                                                                                                              writer.AutoFlush = True
                                                                                                              writer.Write(msg)
                                                                                                          End Using
                                                                                                      End Sub}
    End Function

    Public Shared Function ReturnError(ex As Exception) As Nancy.Response
        Dim messageStatus As HttpStatusCode = HttpStatusCode.BadRequest

        ' For example, InovarMaisApiException(NotFound, "x") gives 404 with body "x", while an
        ' ArgumentException keeps the 400 default.
        If TypeOf ex Is InovarMaisApiException Then
            messageStatus = DirectCast(ex, InovarMaisApiException).HttpStatus
        End If


        Return New Nancy.Response With {.StatusCode = messageStatus, .ContentType = "text/plain", .Contents = Sub(s)
                                                                                                                 Using writer As New StreamWriter(s, Encoding.UTF8)
                                                                                                                     writer.AutoFlush = True
                                                                                                                     ' Only the message is sent; the exception type,
                                                                                                                     ' inner exception and stack trace are not written to
                                                                                                                     ' the body.
                                                                                                                     writer.Write(ex.Message)
                                                                                                                 End Using
                                                                                                             End Sub}
    End Function


    ''' <summary>
    ''' The content type defaults to image/jpeg whatever the bytes are, so callers sending other
    ''' formats must pass their type.
    ''' </summary>
    Public Shared Function Image(content As Byte(), Optional contentType As String = "image/jpeg") As Nancy.Response
        Return New Nancy.Response With {.StatusCode = HttpStatusCode.OK, .ContentType = contentType, .Contents = Sub(stream)
                                                                                                                     Using writer As New BinaryWriter(stream)
                                                                                                                         ' Write with a byte array outputs the raw bytes with
                                                                                                                         ' no length prefix, so the body equals the content
                                                                                                                         ' array.
                                                                                                                         writer.Write(content)
                                                                                                                     End Using
                                                                                                                 End Sub}

    End Function


End Class
End Namespace
