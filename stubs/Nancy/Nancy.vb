' Stands in for Nancy (core): status codes, request/response, context, modules with their routes and content negotiation.
Imports System.IO
Imports System.Web.Script.Serialization

Namespace Nancy

    ''' <summary>
    ''' Nancy's own HttpStatusCode has a member for every standard status code, while this stub has
    ''' only these ten, so a cast of any other number, such as 302, yields an enum value without a
    ''' name.
    ''' </summary>
    Public Enum HttpStatusCode
        [Continue] = 100
        OK = 200
        Created = 201
        NoContent = 204
        BadRequest = 400
        Unauthorized = 401
        Forbidden = 403
        NotFound = 404
        MethodNotAllowed = 405
        InternalServerError = 500
    End Enum

    Public Class RequestHeaders
        Private ReadOnly _values As IDictionary(Of String, IEnumerable(Of String))
        Public Sub New(values As IDictionary(Of String, IEnumerable(Of String)))
            _values = New Dictionary(Of String, IEnumerable(Of String))(values, StringComparer.OrdinalIgnoreCase)
        End Sub
        Default Public ReadOnly Property Item(name As String) As IEnumerable(Of String)
            Get
                Dim v As IEnumerable(Of String) = Nothing
                Return If(_values.TryGetValue(name, v), v, Enumerable.Empty(Of String)())
            End Get
        End Property
        ''' <summary>Accept-Encoding values, split at commas.</summary>
        Public ReadOnly Property AcceptEncoding As IEnumerable(Of String)
            Get
                Return Item("Accept-Encoding").SelectMany(Function(v) v.Split(","c)).Select(Function(v) v.Trim()).Where(Function(v) v <> "").ToList()
            End Get
        End Property
    End Class

    Public Class Request
        Public Sub New(method As String, path As String, headers As IDictionary(Of String, IEnumerable(Of String)))
            Me.Method = method
            Me.Path = path
            Me.Headers = New RequestHeaders(headers)
        End Sub
        Public ReadOnly Property Method As String
        Public ReadOnly Property Path As String
        Public ReadOnly Property Headers As RequestHeaders
    End Class

    Public Class Response
        Public Property StatusCode As HttpStatusCode = HttpStatusCode.OK
        Public Property ContentType As String = "text/html"
        Public Property Headers As IDictionary(Of String, String) = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Public Property Contents As Action(Of Stream) = Sub(s)
                                                        End Sub

        Public Shared Widening Operator CType(status As HttpStatusCode) As Response
            Return New Response With {.StatusCode = status}
        End Operator

        Public Shared Widening Operator CType(text As String) As Response
            Return New Response With {.Contents = Sub(s)
                                                      Dim b = System.Text.Encoding.UTF8.GetBytes(text)
                                                      s.Write(b, 0, b.Length)
                                                  End Sub}
        End Operator

        ''' <summary>Turns what a route or hook returned into a response.</summary>
        Friend Shared Function From(result As Object, context As NancyContext) As Response
            If result Is Nothing Then Return Nothing
            If TypeOf result Is Response Then Return DirectCast(result, Response)
            If TypeOf result Is Responses.Negotiation.Negotiator Then Return DirectCast(result, Responses.Negotiation.Negotiator).ToResponse()
            If TypeOf result Is HttpStatusCode Then Return CType(DirectCast(result, HttpStatusCode), Response)
            If TypeOf result Is Integer Then Return CType(CType(result, HttpStatusCode), Response)
            Return CType(result.ToString(), Response)
        End Function
    End Class

    Public Class NancyContext
        Public Property Request As Request
        Public Property Response As Response
        Public Property CurrentUser As Security.IUserIdentity
        Public ReadOnly Property Items As New Dictionary(Of String, Object)
    End Class

    ''' <summary>Routes of one HTTP method: Get("path") = Function(parameters) ….</summary>
    Public Class RouteBuilder
        Friend ReadOnly Routes As New Dictionary(Of String, Func(Of Object, Object))(StringComparer.OrdinalIgnoreCase)
        Default Public WriteOnly Property Item(path As String) As Func(Of Object, Object)
            Set(value As Func(Of Object, Object))
                ' Routes are matched here only by the whole normalised path, ignoring case. Nancy
                ' also matches segments such as "/items/{id}" and passes their captured values to
                ' the route as parameters, but this stub has no such segments.
                Routes(Normalise(path)) = value
            End Set
        End Property
        Friend Shared Function Normalise(path As String) As String
            Return "/" & If(path, "").Trim("/"c)
        End Function
    End Class

    Public MustInherit Class NancyModule
        Public ReadOnly Property [Get] As New RouteBuilder
        Public ReadOnly Property Post As New RouteBuilder
        Public Property Context As NancyContext
        Public ReadOnly Property Request As Request
            Get
                Return Context?.Request
            End Get
        End Property
        Public ReadOnly Property Negotiate As Responses.Negotiation.Negotiator
            Get
                Return New Responses.Negotiation.Negotiator(Context)
            End Get
        End Property
        Friend Function FindRoute(method As String, path As String) As Func(Of Object, Object)
            ' Every method other than POST looks among the Get routes here, so a PUT or DELETE
            ' finds a GET route. Nancy keeps separate builders for Put, Delete and the other
            ' methods.
            Dim builder = If(String.Equals(method, "POST", StringComparison.OrdinalIgnoreCase), Post, [Get])
            Dim route As Func(Of Object, Object) = Nothing
            builder.Routes.TryGetValue(RouteBuilder.Normalise(path), route)
            Return route
        End Function
    End Class

End Namespace

Namespace Nancy.Responses.Negotiation
    Public Class Negotiator
        Private ReadOnly _context As NancyContext
        Private _status As HttpStatusCode = HttpStatusCode.OK
        Private _contentType As String = "application/json"
        Private _model As Object
        Public Sub New(context As NancyContext)
            _context = context
        End Sub
        Public Function WithStatusCode(status As HttpStatusCode) As Negotiator
            _status = status
            Return Me
        End Function
        Public Function WithContentType(contentType As String) As Negotiator
            _contentType = contentType
            Return Me
        End Function
        Public Function WithModel(model As Object) As Negotiator
            _model = model
            Return Me
        End Function
        ''' <summary>The model is written as JSON (Nancy's serializer, limited by JsonSettings.MaxJsonLength).</summary>
        Friend Function ToResponse() As Response
            ' The request's Accept header is never consulted: the model is always serialized as
            ' JSON with the chosen content type. Nancy instead picks a response processor, such as
            ' JSON, XML or a view, by what the client accepts.
            Dim body = New JavaScriptSerializer With {.MaxJsonLength = Json.JsonSettings.MaxJsonLength}.Serialize(_model)
            Return New Response With {.StatusCode = _status, .ContentType = _contentType, .Contents = Sub(s)
                                                                                                          Dim b = System.Text.Encoding.UTF8.GetBytes(body)
                                                                                                          s.Write(b, 0, b.Length)
                                                                                                      End Sub}
        End Function
    End Class
End Namespace

Namespace Nancy.Json
    Public NotInheritable Class JsonSettings
        Public Shared Property MaxJsonLength As Integer = 102400
    End Class
End Namespace

Namespace Nancy.Security
    Public Interface IUserIdentity
        ReadOnly Property UserName As String
        ReadOnly Property Claims As IEnumerable(Of String)
    End Interface
End Namespace
