' Stands in for the Visual WebGui web host: the ASP.NET application domain over the TelsaTra program's folder (its
' Web.config, bin/, Cache, Membership), one request and session for the desktop user, Global.asax's Application_Start,
' then the logon form until the session is logged on, then the main form (both named in Web.config's WebGUI section).
Imports System.IO
Imports System.Net
Imports System.Web
Imports System.Web.Hosting
Imports System.Web.SessionState
Imports System.Xml.Linq

Namespace DesktopHost
    Public Class WebHost
        Inherits MarshalByRefObject

        ''' <summary>Creates the application domain over siteDir (bin/ must hold DesktopHost.exe and the program).</summary>
        Public Shared Function Create(siteDir As String) As WebHost
            Return CType(ApplicationHost.CreateApplicationHost(GetType(WebHost), "/", Path.GetFullPath(siteDir)), WebHost)
        End Function

        Public Overrides Function InitializeLifetimeService() As Object
            Return Nothing
        End Function

        ''' <summary>A type named in Web.config's WebGUI section (Authentication, or the first Application).</summary>
        Private Shared Function WebGuiType(element As String) As Type
            Dim cfg = XDocument.Load(Path.Combine(HttpRuntime.AppDomainAppPath, "Web.config"))
            Return Type.GetType(cfg.Root.Element("WebGUI").Descendants(element).First().@Type, True)
        End Function

        Public Shared ReadOnly Property LogonFormType As Type
            Get
                Return WebGuiType("Authentication")
            End Get
        End Property

        Public Shared ReadOnly Property MainFormType As Type
            Get
                Return WebGuiType("Application")
            End Get
        End Property

        ''' <summary>HttpContext.Current becomes a request for the main form's page with a new session.</summary>
        Public Shared Sub NewSession()
            Dim output As New StringWriter
            HttpContext.Current = New HttpContext(New SimpleWorkerRequest("Inicial.wgx", "", output))
            Dim id = New SessionIDManager().CreateSessionID(HttpContext.Current)
            Dim session As New HttpSessionStateContainer(id, New SessionStateItemCollection, New HttpStaticObjectsCollection, 20, True,
                                                         HttpCookieMode.UseCookies, SessionStateMode.InProc, False)
            SessionStateUtility.AddHttpSessionStateToContext(HttpContext.Current, session)
            ApplyCulture()
        End Sub

        ''' <summary>Web.config's globalization culture on the session's thread, as ASP.NET sets it for each request.</summary>
        Public Shared Sub ApplyCulture()
            Dim g = CType(Configuration.WebConfigurationManager.GetSection("system.web/globalization"), Configuration.GlobalizationSection)
            If Not String.IsNullOrEmpty(g.Culture) Then Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(g.Culture)
            If Not String.IsNullOrEmpty(g.UICulture) Then Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo(g.UICulture)
        End Sub

        ''' <summary>Raised for each exception a screen's event throws, before it is shown.</summary>
        Public Shared Event Failed As Threading.ThreadExceptionEventHandler

        ''' <summary>As the web host does, an exception in a screen's event is shown to the user as an error message and the
        ''' program goes on.</summary>
        Public Shared Sub ShowError(sender As Object, e As Threading.ThreadExceptionEventArgs)
            ' The application domain is being unloaded (the abort, also wrapped in another exception): a box would hold the thread and so the unload (the process never ends).
            If TypeOf e.Exception.GetBaseException() Is Threading.ThreadAbortException Then Return
            RaiseEvent Failed(sender, e)
            Windows.Forms.MessageBox.Show(e.Exception.Message, "Erro", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Sub

        ''' <summary>The request and session, then Global.asax's Application_Start (its Inherits class). As in a web request, the
        ''' session's thread gets no Windows Forms synchronization context: Mono's HTTP client (the SIGE3 SOAP calls) goes on
        ''' with awaited work on the caller's context, which a UI thread waiting in that very call never runs (the call then
        ''' timed out after its minute).</summary>
        Public Sub Start()
            Windows.Forms.WindowsFormsSynchronizationContext.AutoInstall = False
            If TypeOf Threading.SynchronizationContext.Current Is Windows.Forms.WindowsFormsSynchronizationContext Then
                Threading.SynchronizationContext.SetSynchronizationContext(New Threading.SynchronizationContext())
            End If
            Windows.Forms.Application.SetUnhandledExceptionMode(Windows.Forms.UnhandledExceptionMode.CatchException)
            AddHandler Windows.Forms.Application.ThreadException, AddressOf ShowError
            NewSession()
            Dim asax = File.ReadAllText(Path.Combine(HttpRuntime.AppDomainAppPath, "Global.asax"))
            Dim typeName = Text.RegularExpressions.Regex.Match(asax, "Inherits=""([^""]+)""").Groups(1).Value
            Dim app = AppDomain.CurrentDomain.GetAssemblies().Select(Function(a) a.GetType(typeName)).FirstOrDefault(Function(t) t IsNot Nothing)
            If app Is Nothing Then app = MainFormType.Assembly.GetType(typeName, True)
            Dim instance = Activator.CreateInstance(app)
            app.GetMethod("Application_Start").Invoke(instance, {instance, EventArgs.Empty})
        End Sub

        Public Shared ReadOnly Property IsLoggedOn As Boolean
            Get
                Return Gizmox.WebGUI.Forms.VWGContext.Current.Session.IsLoggedOn
            End Get
        End Property

        ''' <summary>Shows form until it is closed or done() holds.</summary>
        Public Shared Sub ShowUntil(form As Windows.Forms.Form, done As Func(Of Boolean))
            Using t As New Windows.Forms.Timer With {.Interval = 200}
                AddHandler t.Tick, Sub() If done() Then form.Close()
                t.Start()
                Windows.Forms.Application.Run(form)
            End Using
        End Sub

        ''' <summary>Logon form until logged on, then the main form until it is closed, redirected to (shown again) or
        ''' logged out of (then a new session and the logon form again).</summary>
        Public Sub RunForms()
            Dim redirected As Boolean
            AddHandler Gizmox.WebGUI.Forms.VWGContext.Redirected, Sub(s, e) redirected = True
            Do
                If Not IsLoggedOn Then ShowUntil(CType(Activator.CreateInstance(LogonFormType), Windows.Forms.Form), Function() IsLoggedOn)
                If Not IsLoggedOn Then Exit Do
                redirected = False
                ShowUntil(CType(Activator.CreateInstance(MainFormType), Windows.Forms.Form), Function() redirected OrElse Not IsLoggedOn)
                If redirected Then Continue Do
                If IsLoggedOn Then Exit Do
                NewSession()
            Loop
        End Sub

        ''' <summary>Serves HTTP requests on prefix (http://127.0.0.1:port/) through the ASP.NET runtime (Web.config's handlers: /api/* is Nancy).</summary>
        Public Sub Serve(prefix As String)
            Dim listener As New HttpListener
            listener.Prefixes.Add(prefix)
            listener.Start()
            Console.WriteLine("Serving " & HttpRuntime.AppDomainAppPath & " on " & prefix)
            Do
                Dim ctx = listener.GetContext()
                Threading.ThreadPool.QueueUserWorkItem(Sub() HttpRuntime.ProcessRequest(New ApiWorkerRequest(ctx, New StringWriter)))
            Loop
        End Sub
    End Class

    Public Module Program
        ''' <summary>DesktopHost.exe: the web program on the desktop. DesktopHost.exe --serve http://127.0.0.1:8090/: its HTTP endpoints.</summary>
        Public Sub Main(args As String())
            Dim site = Path.GetDirectoryName(Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location))
            Dim host = WebHost.Create(site)
            If args.Length = 2 AndAlso args(0) = "--serve" Then
                host.Serve(args(1))
            Else
                host.Start()
                host.RunForms()
            End If
        End Sub
    End Module
End Namespace
