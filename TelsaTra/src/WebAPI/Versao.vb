Imports System.Web
Imports Nancy
Imports Nancy.Security

Imports TelsaTraDAL
Imports GalmelioMais.Core.Shared
Imports TelsaTraDAL.Actualizacao

Namespace WebAPI
Public Class Versao
    Inherits NancyModule

    Sub New()
        MyBase.Get("api/versao") = Function(r) GetVersao()
    End Sub

    Private Function GetVersao() As Responses.Negotiation.Negotiator

        Dim e As New DAL.Escola(1)

        'Ex: http://127.0.0.1:8000/api/versao
        Dim path = HttpContext.Current.Request.Url.OriginalString.ToLower

        Dim url = path
        If path.Contains("route") Then
            url = Split(path, "route")(0)

        ElseIf path.Contains("inicial.wgx") Then
            url = Split(path, "inicial.wgx")(0)

        ElseIf path.Contains("api") Then
            url = Split(path, "api")(0)

        End If


        Dim Major As Integer = My.Application.Info.Version.Major
        Dim Minor As Integer = My.Application.Info.Version.Minor

        Dim strVersao As String = Major & "." & Minor

        Dim o = New ActualizacaoService


        ' The database version arrives already as text and is passed through unchanged.
        Dim strVersaoBaseDad = o.DaVersaoBaseDadosWebTexto(1)


        '' Nome da Escola, versao da app, versao da base de dados (web)
        Dim result As New With {.NIF = e.Nif, .NomeEscola = e.NomeImpressao, .App = AppItem.Recorrente, .Version = strVersao, .DBVersion = strVersaoBaseDad, .URL = url}

        ' The content type is forced to JSON whatever the client's Accept header says.
        Return Negotiate.WithStatusCode(HttpStatusCode.OK).WithContentType("application/json").WithModel(result)

    End Function
End Class
End Namespace
