Imports System.IO
Imports Xunit

Public Class UpdaterTests
    ''' <summary>
    ''' Each test works on its own copy in the temp folder, made from data/old.Web.config unless
    ''' texto gives the whole content.
    ''' </summary>
    Private Shared Function CopiaConfig(Optional texto As String = Nothing) As String
        Dim caminho = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".Web.config")
        File.WriteAllText(caminho, If(texto, File.ReadAllText(Path.Combine(AppContext.BaseDirectory, "data", "old.Web.config"))))
        Return caminho
    End Function

    Private Shared Function Versao(x As XDocument) As String
        ' The steps record the last one applied under this appSettings key; Single fails if the
        ' key is missing or duplicated.
        Return x...<appSettings>.<add>.Single(Function(a) a.@key = "AfterUpdateVersion").@value
    End Function

    <Fact>
    Public Sub OUpdaterAplicaTodosOsPassosAUmWebConfigAntigo()
        Dim caminho = CopiaConfig()
        ' The updater is run as its own process on the copied file, and every step is expected to
        ' apply, leaving the version at 16; the trailing numbers mark which step each check
        ' covers.
        Dim p = Process.Start(New ProcessStartInfo("mono", $"""{Path.Combine(AppContext.BaseDirectory, "App.exe")}"" ""{caminho}""") With {.UseShellExecute = False})
        p.WaitForExit()
        Assert.Equal(0, p.ExitCode)

        Dim x = XDocument.Load(caminho)
        Assert.Equal("16", Versao(x))
        Assert.Equal("600", x...<httpRuntime>.Single().@executionTimeout)                                  ' 1
        Dim binding = x...<basicHttpBinding>.<binding>.Single(Function(b) b.@name = "SIGE3WebServiceSoap")   ' 2
        Assert.Equal("999999999", binding.<readerQuotas>.Single().@maxNameTableCharCount)                  ' 10
        Assert.Equal("Sige3ws36.SIGE3WebServiceSoap", x...<client>.<endpoint>.Single().@contract)           ' 3
        ' The duplicated password fragment is expected to be gone from the first connection
        ' string.
        Assert.DoesNotContain("segredo; user ID=sa; PASSWORD", x...<connectionStrings>.<add>.First().@connectionString) ' 5
        Assert.Contains(x...<httpHandlers>.<add>, Function(h) h.@path = "Telerik.Web.UI.WebResource.axd")  ' 8
        Assert.Contains(x...<SubSonicService>.<providers>.<add>, Function(a) a.@connectionStringName = "GalmelioMISICnnStr") ' 12
        ' 9, 11 and 13: runtime redirects, WgxTheme renamed Recorrente, 4.6.5701 and the new framework.
        Assert.Contains("newVersion=""13.0.0.0""", x.ToString())
        Assert.Equal("TelsaTra.Recorrente, TelsaTra", x...<Themes>.<Theme>.Single().@Type)
        Assert.Contains("Version=4.6.5701.0", x...<configSections>.Single().ToString())
        Assert.Equal("4.6.2", x...<compilation>.Single().@targetFramework)
        Assert.Equal("10", x...<PrivateVersion>.Single().@Value)                                           ' 13, 14 and 16
    End Sub

    <Fact>
    Public Sub UmPassoJaRegistadoNaoAlteraNada()
        Dim caminho = CopiaConfig()
        ' With the version already at 12, the two steps run below are expected to find themselves
        ' done and leave the file byte for byte as it was.
        VersionHelperGrava(caminho, 12)
        Dim antes = File.ReadAllText(caminho)
        Call New AddCnnStrMiretecMISI().Run(caminho)
        Call New AddHttpRunTime().Run(caminho)
        Assert.Equal(antes, File.ReadAllText(caminho))
    End Sub

    Private Shared Sub VersionHelperGrava(caminho As String, versao As Integer)
        Dim x = XDocument.Load(caminho)
        ' The key is appended at the end of appSettings.
        x...<appSettings>.Single().Add(<add key="AfterUpdateVersion" value=<%= versao %>/>)
        x.Save(caminho)
    End Sub

    <Fact>
    Public Sub SemChaveDeVersaoOPassoCorreEAPrimeiraGravacaoAcrescentaAChaveNoFimDeAppSettings()
        Dim caminho = CopiaConfig()
        ' With no version key the step runs, sets PrivateVersion to 8 and records 14 as the last
        ' appSettings entry.
        Call New v14_AlteraPrivateVersion().Run(caminho)
        Dim x = XDocument.Load(caminho)
        Assert.Equal("8", x...<PrivateVersion>.Single().@Value)
        Dim ultima = x...<appSettings>.<add>.Last()
        Assert.Equal("AfterUpdateVersion", ultima.@key)
        Assert.Equal("14", ultima.@value)

        ' With no appSettings entry to append after, the key goes into the empty appSettings.
        Dim vazio = CopiaConfig("<configuration><appSettings /><WebGUI><PrivateVersion Value=""1"" /></WebGUI></configuration>")
        ' A minimal config whose appSettings is empty; the step must still record its version
        ' there.
        Call New v16_AlteraPrivateVersion().Run(vazio)
        Assert.Equal("16", Versao(XDocument.Load(vazio)))
    End Sub

    <Fact>
    Public Sub PassosNumWebConfigSemOQueProcuramCorremERegistamAVersao()
        ' v10 on a config without the SIGE3 binding: nothing to raise, the step is still recorded.
        Dim semBinding = CopiaConfig()
        Call New v10_IncriseMaxNameTableCharCount().Run(semBinding)
        ' The step found nothing to raise, but 10 is still recorded.
        Assert.Equal("10", Versao(XDocument.Load(semBinding)))

        ' v09 on a config whose redirects are already in the asm.v1 namespace: they stay in it.
        Dim comRuntime = CopiaConfig("<configuration><appSettings /><runtime><assemblyBinding xmlns=""urn:schemas-microsoft-com:asm.v1""><dependentAssembly>" &
            "<assemblyIdentity name=""Newtonsoft.Json"" /><bindingRedirect oldVersion=""0.0.0.0-6.0.0.0"" newVersion=""6.0.0.0"" /></dependentAssembly></assemblyBinding></runtime></configuration>")
        Call New v09_versaoNewtonJSON().Run(comRuntime)
        Dim asm As XNamespace = "urn:schemas-microsoft-com:asm.v1"
        Assert.Equal("7.0.0.0", XDocument.Load(comRuntime).Descendants(asm + "bindingRedirect").Single().@newVersion)
    End Sub

    <Fact>
    Public Sub CorrigeCnnsRefazSoAsLigacoesComPasswordRepetida()
        Dim caminho = CopiaConfig()
        ' Only the strings that repeat their password are rebuilt, as server and database followed
        ' by password and user; the second connection string is expected unchanged.
        Call New CorrigeCnns().Run(caminho)
        Dim x = XDocument.Load(caminho)
        Dim cnns = x...<connectionStrings>.<add>.ToList()
        Assert.Equal("Data Source=SERVIDOR; Database=Recorrente;  PASSWORD = segredo;  user ID=sa;", cnns(0).@connectionString)
        Assert.Equal("Data Source=SERVIDOR; Database=Ident; user ID=sa; PASSWORD = segredo", cnns(1).@connectionString)
        Assert.Equal("Data Source=SERVIDOR; Database=Utilizadores;  PASSWORD = segredo;  user ID=sa;",
                     x...<appSettings>.<add>.First(Function(a) a.@key = "ConexaoUtilizadores").@value)
    End Sub
End Class
