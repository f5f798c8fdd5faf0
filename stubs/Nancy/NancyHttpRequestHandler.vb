' Stands in for Nancy.Hosting.Aspnet: the ASP.NET handler (Web.config httpHandlers, path api/*) that hands requests to the
' application's Nancy bootstrapper (the first non-abstract subclass found in the loaded assemblies).
Imports System.Web
Imports Nancy.Bootstrapper

Namespace Nancy.Hosting.Aspnet
    Public Class NancyHttpRequestHandler
        Implements IHttpHandler

        Private Shared _bootstrapper As NancyBootstrapperBase
        Private Shared ReadOnly _lock As New Object

        Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
            Get
                Return True
            End Get
        End Property

        Private Shared Function GetBootstrapper() As NancyBootstrapperBase
            SyncLock _lock
                If _bootstrapper Is Nothing Then
                    Dim types = AppDomain.CurrentDomain.GetAssemblies().Where(Function(a) Not a.IsDynamic).SelectMany(Function(a)
                                                                                                                        Try
                                                                                                                            Return a.GetTypes()
                                                                                                                        Catch
                                                                                                                            Return Type.EmptyTypes
                                                                                                                        End Try
                                                                                                                    End Function)
                    Dim t = types.FirstOrDefault(Function(x) GetType(NancyBootstrapperBase).IsAssignableFrom(x) AndAlso Not x.IsAbstract AndAlso x IsNot GetType(DefaultNancyBootstrapper))
                    Dim b = CType(Activator.CreateInstance(If(t, GetType(DefaultNancyBootstrapper))), NancyBootstrapperBase)
                    b.Initialise()
                    _bootstrapper = b
                End If
                Return _bootstrapper
            End SyncLock
        End Function

        Public Sub ProcessRequest(context As HttpContext) Implements IHttpHandler.ProcessRequest
            Dim headers = context.Request.Headers.AllKeys.ToDictionary(Function(k) k, Function(k) CType(context.Request.Headers.GetValues(k), IEnumerable(Of String)))
            Dim path = context.Request.AppRelativeCurrentExecutionFilePath.TrimStart("~"c)
            ' Only the method, path and headers reach the Nancy request here. Nancy's own ASP.NET
            ' handler also passes the request body and the query string.
            Dim nc As New NancyContext With {.Request = New Request(context.Request.HttpMethod, path, headers)}
            Dim r = GetBootstrapper().Handle(nc)
            context.Response.StatusCode = CInt(r.StatusCode)
            context.Response.ContentType = r.ContentType
            For Each h In r.Headers
                context.Response.AppendHeader(h.Key, h.Value)
            Next
            r.Contents.Invoke(context.Response.OutputStream)
        End Sub
    End Class
End Namespace
