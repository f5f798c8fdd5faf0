' Stands in for Nancy's bootstrapper, request pipelines, TinyIoC container and stateless authentication.
Namespace Nancy.TinyIoc
    ''' <summary>The application container; the WebAPI registers nothing in it.</summary>
    Public Class TinyIoCContainer
    End Class
End Namespace

Namespace Nancy.Bootstrapper

    Public Class BeforePipeline
        Friend ReadOnly Items As New List(Of Func(Of NancyContext, Response))
        Public Shared Operator +(pipeline As BeforePipeline, hook As Func(Of NancyContext, Response)) As BeforePipeline
            pipeline.Items.Add(hook)
            Return pipeline
        End Operator
        Public Sub AddItemToEndOfPipeline(hook As Func(Of NancyContext, Response))
            Items.Add(hook)
        End Sub
    End Class

    Public Class AfterPipeline
        Friend ReadOnly Items As New List(Of Action(Of NancyContext))
        Public Shared Operator +(pipeline As AfterPipeline, hook As Action(Of NancyContext)) As AfterPipeline
            pipeline.Items.Add(hook)
            Return pipeline
        End Operator
    End Class

    Public Class ErrorPipeline
        Friend ReadOnly Items As New List(Of Func(Of NancyContext, Exception, Object))
        Public Shared Operator +(pipeline As ErrorPipeline, hook As Func(Of NancyContext, Exception, Object)) As ErrorPipeline
            pipeline.Items.Add(hook)
            Return pipeline
        End Operator
    End Class

    Public Interface IPipelines
        Property BeforeRequest As BeforePipeline
        Property AfterRequest As AfterPipeline
        Property OnError As ErrorPipeline
    End Interface

    Public Class Pipelines
        Implements IPipelines
        Public Property BeforeRequest As New BeforePipeline Implements IPipelines.BeforeRequest
        Public Property AfterRequest As New AfterPipeline Implements IPipelines.AfterRequest
        Public Property OnError As New ErrorPipeline Implements IPipelines.OnError
    End Class

    Public MustInherit Class NancyBootstrapperBase
        Public ReadOnly Property ApplicationPipelines As New Pipelines
        Private ReadOnly _modules As New List(Of NancyModule)

        ''' <summary>Runs the application start-up and creates every module found in the loaded assemblies.</summary>
        Public Sub Initialise()
            ' The container handed to the start-up methods holds nothing and resolves nothing,
            ' unlike Nancy's TinyIoC.
            Dim container As New TinyIoc.TinyIoCContainer
            ConfigureApplicationContainer(container)
            ApplicationStartup(container, ApplicationPipelines)
            For Each t In AppDomain.CurrentDomain.GetAssemblies().SelectMany(AddressOf SafeTypes)
                If GetType(NancyModule).IsAssignableFrom(t) AndAlso Not t.IsAbstract AndAlso t.GetConstructor(Type.EmptyTypes) IsNot Nothing Then
                    ' Each module is created once here and then serves every request, whereas
                    ' Nancy resolves a new module for each request; only types with a
                    ' parameterless constructor are taken, where Nancy would inject constructor
                    ' arguments.
                    _modules.Add(CType(Activator.CreateInstance(t), NancyModule))
                End If
            Next
        End Sub

        Protected Overridable Sub ApplicationStartup(container As TinyIoc.TinyIoCContainer, pipelines As IPipelines)
        End Sub

        Protected Overridable Sub ConfigureApplicationContainer(container As TinyIoc.TinyIoCContainer)
        End Sub

        ''' <summary>Before hooks, the route (404 when none), error hooks on an exception, then after hooks.</summary>
        Public Function Handle(context As NancyContext) As Response
            Dim p = ApplicationPipelines
            Try
                For Each hook In p.BeforeRequest.Items
                    context.Response = hook(context)
                    If context.Response IsNot Nothing Then Exit For
                Next
                If context.Response Is Nothing Then
                    Dim route As Func(Of Object, Object) = Nothing
                    Dim owner As NancyModule = Nothing
                    ' The first module with a matching route wins, whereas Nancy scores the routes
                    ' of all modules and picks the best match.
                    For Each m In _modules
                        route = m.FindRoute(context.Request.Method, context.Request.Path)
                        If route IsNot Nothing Then owner = m : Exit For
                    Next
                    If route Is Nothing Then
                        context.Response = HttpStatusCode.NotFound
                    Else
                        owner.Context = context
                        ' The route always receives an empty dictionary here, while Nancy passes
                        ' the parameters captured from the path.
                        context.Response = Response.From(route(New Dictionary(Of String, Object)), context)
                    End If
                End If
            Catch ex As Exception
                Dim inner = If(TypeOf ex Is Reflection.TargetInvocationException AndAlso ex.InnerException IsNot Nothing, ex.InnerException, ex)
                context.Response = Nothing
                For Each hook In p.OnError.Items
                    context.Response = Response.From(hook(context, inner), context)
                    If context.Response IsNot Nothing Then Exit For
                Next
                If context.Response Is Nothing Then context.Response = HttpStatusCode.InternalServerError
            End Try
            For Each hook In p.AfterRequest.Items
                hook(context)
            Next
            Return context.Response
        End Function

        Private Shared Function SafeTypes(a As Reflection.Assembly) As IEnumerable(Of Type)
            Try
                Return a.GetTypes()
            Catch ex As Reflection.ReflectionTypeLoadException
                Return ex.Types.Where(Function(t) t IsNot Nothing)
            Catch
                Return Type.EmptyTypes
            End Try
        End Function
    End Class

End Namespace

Namespace Nancy
    Public Class DefaultNancyBootstrapper
        Inherits Bootstrapper.NancyBootstrapperBase
    End Class
End Namespace

Namespace Nancy.Authentication.Stateless
    Public Class StatelessAuthenticationConfiguration
        Public Sub New(getUserIdentity As Func(Of NancyContext, Security.IUserIdentity))
            Me.GetUserIdentity = getUserIdentity
        End Sub
        Public ReadOnly Property GetUserIdentity As Func(Of NancyContext, Security.IUserIdentity)
    End Class

    Public NotInheritable Class StatelessAuthentication
        ''' <summary>Adds a before-request hook that sets CurrentUser from the configuration's resolver.</summary>
        Public Shared Sub Enable(pipelines As Bootstrapper.IPipelines, configuration As StatelessAuthenticationConfiguration)
            ' Nancy rejects a null pipelines or configuration argument at once; here a null
            ' configuration only fails when a request runs this hook, which then goes to the error
            ' hooks.
            pipelines.BeforeRequest.AddItemToEndOfPipeline(Function(ctx)
                                                               ctx.CurrentUser = configuration.GetUserIdentity(ctx)
                                                               Return Nothing
                                                           End Function)
        End Sub
    End Class
End Namespace
