Imports System.IO
Imports System.Net
Imports System.Web.Script.Serialization
Imports DesktopHost
Imports Xunit

''' <summary>The web program's folder (Web.config, Global.asax) over this test's output bin/, in one application domain.</summary>
Public Class ProgramaFixture
    Implements IDisposable

    Public ReadOnly Driver As Driver

    Public Sub New()
        Dim bin = AppDomain.CurrentDomain.BaseDirectory
        ' ASP.NET loads assemblies from the application root's bin/, so the site root is the
        ' parent of the test output folder.
        Dim site = Path.GetFullPath(Path.Combine(bin, ".."))
        ' Fixed relative climb from the test output to the web project's source, where the real
        ' Web.config and Global.asax live.
        Dim src = Path.GetFullPath(Path.Combine(bin, "../../../../../TelsaTra/src"))
        For Each f In {"Web.config", "Global.asax"}
            ' Overwrite is on, so each run replaces the copies left by an earlier run.
            File.Copy(Path.Combine(src, f), Path.Combine(site, f), True)
        Next
        ' The program's downloads go to this copy's own folder.
        Dim cfg = Path.Combine(site, "Web.config")
        ' Plain text replacement: if that path is absent from Web.config, the file is written back
        ' unchanged.
        File.WriteAllText(cfg, File.ReadAllText(cfg).Replace("/tmp/TelsaTra/Downloads", Path.Combine(site, "Downloads")))
        ' CreateApplicationHost builds a new application domain rooted at site and returns a proxy
        ' to a Driver created inside it; calls on the proxy run in the web program's domain.
        Driver = CType(System.Web.Hosting.ApplicationHost.CreateApplicationHost(GetType(Driver), "/", site), Driver)
        ' Runs once before the first test of the collection; Dispose stops it after the last.
        Driver.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Driver.Stop()
    End Sub
End Class

<CollectionDefinition("Programa")>
Public Class ProgramaCollection
    Implements ICollectionFixture(Of ProgramaFixture)
End Class

''' <summary>
''' xUnit does not run tests of one collection in parallel, so these tests never use the shared
''' Driver at the same time.
''' </summary>
<Collection("Programa")>
Public Class WebTests
    ' The seed of TelsaTraDAL/db: its administrator and school 1.
    Private Const ADMIN As String = "admin"
    Private Const SENHA As String = "admin"
    Private Const NIF As String = "500000000"
    Private Const ESCOLA As String = "Escola Secundária de Exemplo"

    ''' <summary>
    ''' Filled from the collection fixture, so every test in this class drives the same hosted
    ''' program.
    ''' </summary>
    Private ReadOnly d As Driver

    Public Sub New(f As ProgramaFixture)
        d = f.Driver
    End Sub

    <Fact>
    Public Sub ApplicationStartLigaAsBasesDeDadosSemeadas()
        Assert.Contains("Database=Recorrente", d.Connection(GalmelioMais.Core.Shared.BdItem.RecorrenteSs))
        Assert.Contains("Database=Utilizadores", d.Connection(GalmelioMais.Core.Shared.BdItem.UtilizadoresSs))
        Assert.False(String.IsNullOrEmpty(d.DbVersionText()))
    End Sub

    <Fact>
    Public Sub AdministradorEntraNoInicialComOMenu()
        Dim e = d.LogOn(ADMIN, SENHA)
        Assert.True(e.LoggedOn, String.Join(" | ", e.Messages))
        Assert.Contains("Inicial", e.Forms)
        Assert.Contains("lbSair", e.MenuVisible)
        Assert.Contains("LblAreaAdministrativa", e.MenuVisible)
        Assert.Equal(ADMIN, e.Session("MyUserName"))

        Dim s = d.Sair()
        Assert.False(s.LoggedOn)
        Assert.Equal("True", s.Session("MyUserLoggedOff"))
        Assert.DoesNotContain("MyUserName", s.Session.Keys)
    End Sub

    <Fact>
    Public Sub AdministradorAbreOsEcrasDaAreaAdministrativa()
        d.LogOn(ADMIN, SENHA)
        d.Click("LblAreaAdministrativa")
        For Each menu In {"lblAlunos", "LblCursos", "LblTurmas", "lblExameRecup", "lblDiversos"}
            Dim e = d.Click(menu)
            ' A fresh install has no exam season yet: E. Recuperação says so and opens.
            If e.Messages.Contains("Não criou uma época para este ano.") Then e = d.Answer("OK")
            ' The failure text names the menu and joins its dialog, messages and errors, so a
            ' failing screen is identified directly.
            Assert.True(e.Errors.Count = 0 AndAlso e.Dialog Is Nothing, menu & ": " & e.Dialog & " " & String.Join(" | ", e.Messages.Concat(e.Errors)))
        Next
        Assert.Contains("Ano Lectivo", d.Value("TabDiversos").Items)
    End Sub

    <Fact>
    Public Sub SenhaErradaFicaNoLoginComAMensagem()
        Dim e = d.LogOn(ADMIN, "errada")
        Assert.False(e.LoggedOn)
        Assert.DoesNotContain("Inicial", e.Forms)
        Assert.Contains("Login/Senha inválidos.", e.Messages)
        ' After a rejected login the password box must come back empty.
        Assert.Equal("", d.Value("txtSenha").Text)
    End Sub

    <Fact>
    Public Sub ApiVersaoRespondeComAEscolaEAsVersoes()
        ' Port 0 lets the system pick a free port; the port is read and the listener released so
        ' Serve can bind it.
        Dim l As New Sockets.TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        d.Serve("http://127.0.0.1:" & port & "/")
        Dim json As String = Nothing
        ' Up to 20 attempts 500 ms apart, about 9.5 s in all, give the server time to start
        ' listening.
        For i = 1 To 20
            Try
                json = New WebClient() With {.Encoding = Text.Encoding.UTF8}.DownloadString("http://127.0.0.1:" & port & "/api/versao")
                Exit For
            Catch ex As WebException When i < 20
                Threading.Thread.Sleep(500)
            End Try
        Next
        Dim r = New JavaScriptSerializer().Deserialize(Of Dictionary(Of String, Object))(json)
        Dim v = GetType(TelsaTra.Inicial).Assembly.GetName().Version
        Assert.Equal(NIF, CStr(r("NIF")))
        Assert.Equal(ESCOLA, CStr(r("NomeEscola")))
        Assert.Equal(v.Major & "." & v.Minor, CStr(r("Version")))
        Assert.Equal(d.DbVersionText(), CStr(r("DBVersion")))
    End Sub
End Class
