Imports GalmelioMais.Core
Imports GalmelioMais.Core.Shared
Imports GalmelioMais.Core.Web
Imports Nancy.Authentication.Stateless
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports System.Configuration
Imports System.Web.SessionState
Imports System.Web
Imports System.Web.Security
Imports TelsaTra.Vars
Imports TelsaTraDAL.SubSonicHelper.ConnString

Partial Public Class Global_asax
    Inherits System.Web.HttpApplication


    Private Sub SendAppStartInfo()

        ' If assigning the combined value throws, the catch falls back to TLS 1.2 alone; a failure
        ' there is ignored and leaves the previous setting.
        Try
            ' 12288 = Tls13
            Net.ServicePointManager.SecurityProtocol = CType(12288, Net.SecurityProtocolType) Or Net.SecurityProtocolType.Tls12
        Catch ex As Exception

            Try
                ''Trying with forced version just in case
                Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12
            Catch
            End Try


        End Try




    End Sub

    Private Sub VerificaActualizacao()
        Dim versao As New Actualizacao.ActualizacaoService

        Try
            ''versao da base de dados na web
            Dim versaoBD = versao.DaVersaoBaseDadosWeb(1)
            ''versao do programa
            If (CInt(Utils.ConstroiVersaoDoPrograma(My.Application.Info.Version.Major, My.Application.Info.Version.Minor, False)) > versaoBD) And Not ActualizacaoEmExecucao Then
                ThreadActualiza()
            End If

            Dim ver As New VersaoWeb
            Dim esc As New Escola(1)
            Dim cfg As Configuracao
            Try
                ' If the configuration record keyed by Fk_Escola 1 cannot be loaded, the same
                ' update path is taken.
                cfg = New Configuracao(Configuracao.Columns.Fk_Escola, 1)
            Catch ex As Exception
                If Not ActualizacaoEmExecucao Then
                    ThreadActualiza()
                End If
            End Try
        Catch ex As Exception

            ' Any other failure in the check, including reading the web database version, also
            ' calls ThreadActualiza unless one is already running.
            If Not ActualizacaoEmExecucao Then
                ThreadActualiza()
            End If
        End Try

    End Sub

    Private Sub AnonimizaBaseDados()

    End Sub

    Private Function VerificaLicenciamento() As Boolean
        Return True
    End Function

    Sub Application_Start(ByVal sender As Object, ByVal e As EventArgs)
        Style.Styler.EnableWith(Reflection.Assembly.GetExecutingAssembly)
        ' ServiceStack.Text (UiExtensions.DeepClone) reads back the data layer's records only when their types are allowed.
        ServiceStack.Text.JsConfig.AllowRuntimeTypeInTypesWithNamespaces.Add("TelsaTraDAL.DAL")
        ' Connection strings are set before VerificaActualizacao, which creates data-layer records
        ' and calls the update service.
        SetConnectionString()
        ''Verifica Actualização da Base de Dados

        If VerificaLicenciamento() And Not ActualizacaoEmExecucao Then
            VerificaActualizacao()
        End If

        Dim runAnonymized = ConfigurationManager.AppSettings("runAnonymized")
        ' The match ignores case but does not trim: "True" or "1" enable it, while " 1" or "yes"
        ' do not.
        If Not String.IsNullOrWhiteSpace(runAnonymized) AndAlso {"true", "1"}.Contains(runAnonymized.ToLower) Then
            AnonimizaBaseDados()
        End If
        SendAppStartInfo()

    End Sub
    Private Sub SetConnectionString()
        ''Common
        SQL.SetConnectionString(BdItem.SaseSs,
                                 SubsonicProviderHelpers.Sase)
        SQL.SetConnectionString(BdItem.IdentutiliadorSs,
                                 SubsonicProviderHelpers.Ident)

        SQL.SetConnectionString(BdItem.ImagensSs,
                                 SubsonicProviderHelpers.Imagens)
        SQL.SetConnectionString(BdItem.MisiSs,
                                 SubsonicProviderHelpers.Misi)
        ''Recorrente
        SQL.SetConnectionString(BdItem.RecorrenteSs, SubsonicProviderHelpers.Recorrente)
        SQL.SetConnectionString(BdItem.BasicoSs, SubsonicProviderHelpers.Basico)
        SQL.SetConnectionString(BdItem.UtilizadoresSs, Variaveis.UtilizadoresCnnStr)
    End Sub

    Sub Session_Start(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Sub Application_BeginRequest(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Sub Application_AuthenticateRequest(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Sub Application_Error(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Sub Session_End(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Sub Application_End(ByVal sender As Object, ByVal e As EventArgs)
        Dim runtimeType As Type = GetType(HttpRuntime)
        ' Get the  HttpRuntime instance
        Dim theRuntime As HttpRuntime = TryCast(runtimeType.InvokeMember("_theRuntime", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.[Static] Or Reflection.BindingFlags.GetField, Nothing, Nothing, Nothing), HttpRuntime)

        If theRuntime Is Nothing Then Return

        ' Get the shutDownMessage and shutDownStack field Private fields
        Dim shutDownMessage As String = TryCast(runtimeType.InvokeMember("_shutDownMessage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.GetField, Nothing, theRuntime, Nothing), String)
        ' TryCast leaves either value Nothing if the field holds no string, and String.Format then
        ' writes it as empty.
        Dim shutDownStack As String = TryCast(runtimeType.InvokeMember("_shutDownStack", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.GetField, Nothing, theRuntime, Nothing), String)

        ' EventLog create a source named ".NET Runtime"  
        Dim appDoaminFriendlyName As String = ".NET Runtime"
        ' Creating an event source needs rights to write the registry, so the first run must have
        ' them.
        If Not EventLog.SourceExists(appDoaminFriendlyName) Then
            EventLog.CreateEventSource(appDoaminFriendlyName, "Application")
        End If

        ' Create us a source   
        Dim runtimeEventLog As EventLog
        runtimeEventLog = New EventLog()
        runtimeEventLog.Source = appDoaminFriendlyName

        ' With vbCrLf as {0}, the text opens with two line breaks and has one empty line between
        ' the _shutDownMessage and _shutDownStack entries.
        Dim message As String = String.Format("{0}{0}_shutDownMessage={1}{0}{0}_shutDownStack={2}", vbCrLf, shutDownMessage, shutDownStack)

        ' write to windows event  log 

        runtimeEventLog.WriteEntry(message, EventLogEntryType.[Error])
    End Sub

    ''' <summary>
    ''' Runs before every request handler and sets the same application-wide value each time.
    ''' </summary>
    Private Sub Global_asax_PreRequestHandlerExecute(ByVal sender As Object, ByVal e As EventArgs) Handles Me.PreRequestHandlerExecute
        HttpContext.Current.Application("Telerik.Web.UI.Key") = "software Galmelio +AZ"
    End Sub
End Class
