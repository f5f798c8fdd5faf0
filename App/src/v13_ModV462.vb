' Upgrades a web.config file to version 13 of the update sequence, moving framework references to
' 4.6.5701.0 and the compilation target from 4.0 to 4.6.2. Run checks the stored version and the
' configSections guard, then edits the loaded XDocument in order: rewrites matching attribute
' values in place, replaces the whole system.webServer and runtime sections with freshly built
' ones, swaps the theme, and bumps PrivateVersion. Only after saving the XML does it record
' version 13 through VersionHelper.
Imports System.IO
Imports System.Xml.Linq

Public Class v13_ModV462
    Implements IUpdate
    ''' <summary>
    ''' Finds the first attribute, on any element in infotag, whose value equals valorAntigo
    ''' exactly, and replaces only that one value. Values differing in spacing or version are left
    ''' alone, and a null or empty sequence does nothing.
    ''' </summary>
    Private Sub AlteraElemento(ByVal webconfig As XDocument, ByVal infotag As IEnumerable(Of XElement), ByVal valorAntigo As String, ByVal valorNovo As String)
        If (Not (infotag Is Nothing)) AndAlso infotag.Any Then
            Dim atributos = infotag.Attributes
            If (Not (atributos Is Nothing)) AndAlso infotag.Attributes.Any Then
                Dim atributo = atributos.FirstOrDefault(Function(x) x.Value = valorAntigo)
                If atributo IsNot Nothing Then
                    atributo.Value = valorNovo
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Leaves a single Theme entry under the first Themes element, and points any Themes attribute
    ''' whose value is WgxTheme at the new theme name.
    ''' </summary>
    Private Sub AlteraTema(webconfig As XDocument)
        Dim theme = New XElement("Theme")
        theme.Add(New XAttribute("Name", "Recorrente"))
        theme.Add(New XAttribute("Type", "TelsaTra.Recorrente, TelsaTra"))
        Dim temas = webconfig.Descendants("Themes")
        If temas.Any Then
            ' Removes every child of every Themes element before the new Theme is added, so
            ' earlier theme entries do not survive.
            temas.Descendants.Remove()
            temas.First.Add(theme)
            Dim temaSelecionado = temas.Attributes.FirstOrDefault(Function(x) x.Value = "WgxTheme")
            If (temaSelecionado IsNot Nothing) Then
                temaSelecionado.Value = "Recorrente"
            End If
        End If
    End Sub
    Public Sub Run(path As String) Implements IUpdate.Run
        ' Migrations run only when the file's stored version is below 13.
        If VersionHelper.GetVersion(path) < Version() Then
            Try
                Dim file = New FileInfo(path)
                ' Clears attributes such as read-only so Save can write the file; any failure here
                ' is ignored and left for Save to report.
                file.Attributes = FileAttributes.Normal
            Catch
            End Try
            Dim webconfig = XDocument.Load(path)
            Dim configSections = webconfig.Descendants("configSections").Descendants
            ' Acts as the guard against running twice: if any configSections descendant already
            ' mentions 4.6.5701.0, no change is made and the stored version is not updated.
            If Not configSections.Any(Function(x) x.ToString.Contains("Version=4.6.5701.0")) Then

                ' The old string must match exactly, down to spaces and public key token, or the
                ' attribute stays at 4.0.5701.0.
                AlteraElemento(webconfig, webconfig.Descendants("configSections").Descendants, "Gizmox.WebGUI.Common.Configuration.ConfigHandler, Gizmox.WebGUI.Common, Version=4.0.5701.0, Culture=neutral, PublicKeyToken=263fa4ef694acff6", "Gizmox.WebGUI.Common.Configuration.ConfigHandler, Gizmox.WebGUI.Common, Version=4.6.5701.0, Culture=neutral, PublicKeyToken=263fa4ef694acff6")
                AlteraElemento(webconfig, webconfig.Descendants("system.web").Elements("httpHandlers").Descendants, "Gizmox.WebGUI.Server.Router,Gizmox.WebGUI.Server,Version=4.0.5701.0,Culture=neutral,PublicKeyToken=3de6eb684226c24d", "Gizmox.WebGUI.Server.Router,Gizmox.WebGUI.Server,Version=4.6.5701.0,Culture=neutral,PublicKeyToken=3de6eb684226c24d")
                ' Takes the first compilation element found under any system.web section.
                Dim compilation = webconfig.Descendants("system.web").Descendants.FirstOrDefault(Function(x) x.Name = "compilation")

                'atualiza targeto para aceitar novo framework
                If compilation IsNot Nothing Then

                    ' Only an exact 4.0 target is raised, so a file already aiming at another
                    ' framework keeps its value.
                    Dim targetframework = compilation.Attributes.FirstOrDefault(Function(x) x.Name = "targetFramework" AndAlso x.Value = "4.0")
                    If targetframework IsNot Nothing Then
                        targetframework.Value = "4.6.2"
                    End If
                End If

                'parte do security
                Dim system_webserver = New XElement("system.webServer")
                system_webserver.Add(New XElement("validation", New XAttribute("validateIntegratedModeConfiguration", "false")))
                Dim handlers = New XElement("handlers")
                handlers.Add(New XElement("add", New XAttribute("name", "wgx"), New XAttribute("verb", "*"), New XAttribute("preCondition", "integratedMode"), _
            New XAttribute("path", "*.wgx"), New XAttribute("type", _
            "Gizmox.WebGUI.Server.Router,Gizmox.WebGUI.Server,Version=4.6.5701.0,Culture=neutral,PublicKeyToken=3de6eb684226c24d")))
                handlers.Add(New XElement("add", New XAttribute("name", "Telerik_Web_UI_WebResource_axd"), _
            New XAttribute("verb", "*"), New XAttribute("preCondition", "integratedMode"), _
            New XAttribute("path", "Telerik.Web.UI.WebResource.axd"), New XAttribute("type", "Telerik.Web.UI.WebResource")))
                system_webserver.Add(handlers)
                system_webserver.Add(New XElement("httpErrors", New XAttribute("existingResponse", "PassThrough")))
                ' The request size limit is in bytes, about 100 MB.
                system_webserver.Add(New XElement("security", New XElement("requestFiltering", New XElement("requestLimits", New XAttribute("maxAllowedContentLength", "100000000")))))
                ' Built as a copy, so the document owns a separate element from the template
                ' above.
                Dim systemwebserverNodeNew = New XElement(system_webserver)
                Dim systemwebserverNodeOld = webconfig.Descendants("system.webServer")
                If (Not (systemwebserverNodeOld Is Nothing)) AndAlso systemwebserverNodeOld.Any Then
                    ' Deletes every system.webServer element in the document, so any handlers or
                    ' settings not rebuilt above are lost.
                    systemwebserverNodeOld.Remove()
                End If
                ' The new section goes in as the last child of the root.
                webconfig.Root.Add(systemwebserverNodeNew)

                'parte do runtime
                Dim asmv1 As XNamespace = "urn:schemas-microsoft-com:asm.v1"
                Dim runtime = New XElement("runtime")
                ' The explicit xmlns attribute matches the element's namespace, so the section is
                ' written with a default namespace and no prefix, as the runtime reader expects.
                Dim assemblyBinding = New XElement(asmv1 + "assemblyBinding", New XAttribute("xmlns", "urn:schemas-microsoft-com:asm.v1"))

                Dim dependentAssembly1 = New XElement(asmv1 + "dependentAssembly", New XElement(asmv1 + "assemblyIdentity", New XAttribute("name", "Gizmox.WebGUI.Forms.Office"), New XAttribute("publicKeyToken", "d50c2c7452ba77d9"), New XAttribute("culture", "neutral")))
                dependentAssembly1.Add((New XElement(asmv1 + "bindingRedirect", New XAttribute("oldVersion", "0.0.0.0-4.6.5701.0"), New XAttribute("newVersion", "4.6.5701.0"))))
                assemblyBinding.Add(dependentAssembly1)

                Dim dependentAssembly2 = New XElement(asmv1 + "dependentAssembly", New XElement(asmv1 + "assemblyIdentity", New XAttribute("name", "Gizmox.WebGUI.Forms"), New XAttribute("publicKeyToken", "c508b41386c60f1d"), New XAttribute("culture", "neutral")))
                dependentAssembly2.Add((New XElement(asmv1 + "bindingRedirect", New XAttribute("oldVersion", "0.0.0.0-4.6.5701.0"), New XAttribute("newVersion", "4.6.5701.0"))))
                assemblyBinding.Add(dependentAssembly2)

                Dim dependentAssembly3 = New XElement(asmv1 + "dependentAssembly", New XElement(asmv1 + "assemblyIdentity", New XAttribute("name", "Gizmox.WebGUI.Common"), New XAttribute("publicKeyToken", "263fa4ef694acff6"), New XAttribute("culture", "neutral")))
                dependentAssembly3.Add((New XElement(asmv1 + "bindingRedirect", New XAttribute("oldVersion", "0.0.0.0-4.6.5701.0"), New XAttribute("newVersion", "4.6.5701.0"))))
                assemblyBinding.Add(dependentAssembly3)

                Dim dependentAssembly4 = New XElement(asmv1 + "dependentAssembly", New XElement(asmv1 + "assemblyIdentity", New XAttribute("name", "Gizmox.WebGUI.Server"), New XAttribute("publicKeyToken", "3de6eb684226c24d"), New XAttribute("culture", "neutral")))
                dependentAssembly4.Add((New XElement(asmv1 + "bindingRedirect", New XAttribute("oldVersion", "0.0.0.0-4.6.5701.0"), New XAttribute("newVersion", "4.6.5701.0"))))
                assemblyBinding.Add(dependentAssembly4)

                Dim dependentAssembly5 = New XElement(asmv1 + "dependentAssembly", New XElement(asmv1 + "assemblyIdentity", New XAttribute("name", "ICSharpCode.SharpZipLib"), New XAttribute("publicKeyToken", "1b03e6acf1164f73"), New XAttribute("culture", "neutral"))) 'duplicado
                dependentAssembly5.Add(New XElement(asmv1 + "bindingRedirect", New XAttribute("oldVersion", "0.0.0.0-0.86.0.518"), New XAttribute("newVersion", "0.86.0.518")))
                assemblyBinding.Add(dependentAssembly5)

                Dim dependentAssembly6 = New XElement(asmv1 + "dependentAssembly", New XElement(asmv1 + "assemblyIdentity", New XAttribute("name", "Newtonsoft.Json"), New XAttribute("publicKeyToken", "30ad4fe6b2a6aeed"), New XAttribute("culture", "neutral"))) 'duplicado
                dependentAssembly6.Add(New XElement(asmv1 + "bindingRedirect", New XAttribute("oldVersion", "0.0.0.0-13.0.0.0"), New XAttribute("newVersion", "13.0.0.0")))
                assemblyBinding.Add(dependentAssembly6)

                Dim dependentAssembly7 = New XElement(asmv1 + "dependentAssembly", New XElement(asmv1 + "assemblyIdentity", New XAttribute("name", "Telerik.Reporting"), New XAttribute("publicKeyToken", "a9d7983dfcc261be"), New XAttribute("culture", "neutral")))
                dependentAssembly7.Add(New XElement(asmv1 + "bindingRedirect", New XAttribute("oldVersion", "0.0.0.0-8.2.14.1027"), New XAttribute("newVersion", "8.2.14.1027")))
                assemblyBinding.Add(dependentAssembly7)

                Dim dependentAssembly8 = New XElement(asmv1 + "dependentAssembly", New XElement(asmv1 + "assemblyIdentity", New XAttribute("name", "ICSharpCode.SharpZipLib"), New XAttribute("publicKeyToken", "1b03e6acf1164f73"), New XAttribute("culture", "neutral"))) 'duplicado
                dependentAssembly8.Add(New XElement(asmv1 + "bindingRedirect", New XAttribute("oldVersion", "0.0.0.0-0.86.0.518"), New XAttribute("newVersion", "0.86.0.518")))
                assemblyBinding.Add(dependentAssembly8)

                Dim dependentAssembly9 = New XElement(asmv1 + "dependentAssembly", New XElement(asmv1 + "assemblyIdentity", New XAttribute("name", "Newtonsoft.Json"), New XAttribute("publicKeyToken", "30ad4fe6b2a6aeed"), New XAttribute("culture", "neutral"))) 'duplicado
                dependentAssembly9.Add(New XElement(asmv1 + "bindingRedirect", New XAttribute("oldVersion", "0.0.0.0-13.0.0.0"), New XAttribute("newVersion", "13.0.0.0")))
                assemblyBinding.Add(dependentAssembly9)

                runtime.Add(assemblyBinding)

                Dim runtimeNode = New XElement(runtime)
                Dim runtimeNodeOld = webconfig.Descendants("runtime")
                ' Like system.webServer, every existing runtime section is dropped, and with it
                ' any binding redirects not listed here.
                If (Not (runtimeNodeOld Is Nothing)) AndAlso runtimeNodeOld.Any Then
                    runtimeNodeOld.Remove()
                End If
                webconfig.Root.Add(runtimeNode)


                AlteraTema(webconfig)
                ' Only the first PrivateVersion element is used.
                Dim PVersion = webconfig.Descendants("PrivateVersion").FirstOrDefault
                If (PVersion IsNot Nothing) Then
                    ' The first attribute must parse as an integer, for example 7 becomes 8; a
                    ' missing attribute or text that is not a number throws before anything is
                    ' saved.
                    PVersion.FirstAttribute.Value = CStr(CInt(PVersion.FirstAttribute.Value) + 1)
                End If
                ' The version is recorded only after the XML is written, so a failed save leaves
                ' the stored version below 13.
                webconfig.Save(path)
                VersionHelper.SaveVersion(path, Me.Version)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Position of this step in the update sequence, compared with VersionHelper's stored value in
    ''' Run.
    ''' </summary>
    Public Function Version() As Integer Implements IUpdate.Version
        Return 13
    End Function
End Class
