''' <summary>
''' Upgrades a web.config file to the 4.6.5701.0 build of the Gizmox WebGUI assemblies and to target
''' framework 4.6.2, and is gated by the integer version that VersionHelper keeps for the file. Run
''' checks the stored version against Version(), then edits the XDocument in place. It rewrites two
''' exact type strings through AlteraElemento and bumps targetFramework. It replaces every
''' system.webServer and runtime section with freshly built ones and resets the theme list through
''' AlteraTema. It increments PrivateVersion, saves, and records the new version. All edits happen
''' in memory, so nothing reaches disk unless every step before Save succeeds.
''' </summary>
Public Class v15_ModV462
    Implements IUpdate

    ''' <summary>
    ''' Upgrades the file at path only once per version. When the configSections guard below finds
    ''' 4.6.5701.0 already present, the whole body is skipped, including SaveVersion, so the stored
    ''' version stays below 15 and the check is repeated on every later call.
    ''' </summary>
    Public Sub Run(path As String) Implements IUpdate.Run
        Dim VersaoAtual As Integer = VersionHelper.GetVersion(path)
        ' Only a stored version strictly below 15 triggers the upgrade. A file already at 15 or
        ' higher is left untouched.
        If VersaoAtual < Version() Then
            Try
                ' Clears attributes such as ReadOnly so that the later Save can overwrite the
                ' file. Any exception here is swallowed and processing continues.
                Dim fl As New IO.FileInfo(path)
                fl.Attributes = IO.FileAttributes.Normal
            Catch

            End Try
            Dim webconfig As XDocument = XDocument.Load(path)
            ' ToString serializes each descendant together with its children, so a match anywhere
            ' inside configSections counts. For example, a section whose type attribute already
            ' names Version=4.6.5701.0 makes the method skip every change below.
            If Not webconfig.Descendants(XName.Get("configSections")).Descendants.Any(Function(x) x.ToString().Contains("Version=4.6.5701.0")) Then
                ' The old value must match character for character, including spaces after commas.
                ' A declaration that differs in spacing or token is left at its old version.
                AlteraElemento(webconfig, webconfig.Descendants(XName.Get("configSections")).Descendants, "Gizmox.WebGUI.Common.Configuration.ConfigHandler, Gizmox.WebGUI.Common, Version=4.0.5701.0, Culture=neutral, PublicKeyToken=263fa4ef694acff6", "Gizmox.WebGUI.Common.Configuration.ConfigHandler, Gizmox.WebGUI.Common, Version=4.6.5701.0, Culture=neutral, PublicKeyToken=263fa4ef694acff6")
                ' Unlike the previous call, these strings have no spaces after the commas,
                ' matching how the httpHandlers entry is written. Only httpHandlers directly under
                ' system.web are searched.
                AlteraElemento(webconfig, webconfig.Descendants(XName.Get("system.web")).Elements(XName.Get("httpHandlers")).Descendants, "Gizmox.WebGUI.Server.Router,Gizmox.WebGUI.Server,Version=4.0.5701.0,Culture=neutral,PublicKeyToken=3de6eb684226c24d", "Gizmox.WebGUI.Server.Router,Gizmox.WebGUI.Server,Version=4.6.5701.0,Culture=neutral,PublicKeyToken=3de6eb684226c24d")
                ' Takes the first element named compilation anywhere under system.web. The name
                ' has no namespace, so a namespaced compilation element would not match.
                Dim compilation As XElement = webconfig.Descendants(XName.Get("system.web")).Descendants.FirstOrDefault(Function(x) x.Name = "compilation")
                If compilation IsNot Nothing Then
                    ' Only the exact value "4.0" is replaced. A file already at "4.5" or any other
                    ' value keeps its targetFramework.
                    Dim attr As XAttribute = compilation.Attributes().FirstOrDefault(Function(x) x.Name = "targetFramework" AndAlso x.Value = "4.0")
                    If attr IsNot Nothing Then
                        attr.Value = "4.6.2"
                    End If
                End If
                ' Builds the complete system.webServer section from scratch. Whatever the old
                ' section held, such as extra handlers or modules, is not carried over.
                Dim system_webServer As New XElement(XName.Get("system.webServer"))
                system_webServer.Add(
                        New XElement(XName.Get("validation"),
                        New XAttribute(XName.Get("validateIntegratedModeConfiguration"), "false")
                    )
                )
                system_webServer.Add(
                        New XElement(XName.Get("handlers"),
                            New XElement(XName.Get("add"),
                                New XAttribute(XName.Get("name"), "wgx"),
                                New XAttribute(XName.Get("verb"), "*"),
                                New XAttribute(XName.Get("preCondition"), "integratedMode"),
                                New XAttribute(XName.Get("path"), "*.wgx"),
                                New XAttribute(XName.Get("type"), "Gizmox.WebGUI.Server.Router,Gizmox.WebGUI.Server,Version=4.6.5701.0,Culture=neutral,PublicKeyToken=3de6eb684226c24d")
                            ),
                            New XElement(XName.Get("add"),
                                New XAttribute(XName.Get("name"), "Telerik_Web_UI_WebResource_axd"),
                                New XAttribute(XName.Get("verb"), "*"),
                                New XAttribute(XName.Get("preCondition"), "integratedMode"),
                                New XAttribute(XName.Get("path"), "Telerik.Web.UI.WebResource.axd"),
                                New XAttribute(XName.Get("type"), "Telerik.Web.UI.WebResource")
                            )
                        )
                    )
                system_webServer.Add(
                        New XElement(XName.Get("httpErrors"),
                        New XAttribute(XName.Get("existingResponse"), "PassThrough")
                    )
                )
                system_webServer.Add(
                        New XElement(XName.Get("security"),
                            New XElement(XName.Get("requestFiltering"),
                                New XElement(XName.Get("requestLimits"),
                                    New XAttribute(XName.Get("maxAllowedContentLength"), "100000000")
                                )
                            )
                        )
                    )
                ' The XElement copy constructor deep-clones the built tree, and the clone is what
                ' gets attached to the document.
                Dim novoElemento As New XElement(system_webServer)
                ' Descendants finds system.webServer at any depth, not only under the root, so
                ' nested copies are removed too.
                Dim existentes As IEnumerable(Of XElement) = webconfig.Descendants(XName.Get("system.webServer"))
                If existentes IsNot Nothing AndAlso existentes.Any Then
                    ' Removal must happen before the new element is added. The query is lazy, so
                    ' adding first would let Remove() also delete the newly appended section.
                    existentes.Remove()
                End If
                ' The new section is appended as the last child of the root, whatever position the
                ' removed one held.
                webconfig.Root.Add(novoElemento)
                Dim system_runtime As New XElement(XName.Get("runtime"),
                    New XElement(XName.Get("assemblyBinding", "urn:schemas-microsoft-com:asm.v1"),
                                New XAttribute(XName.Get("xmlns"), "urn:schemas-microsoft-com:asm.v1"),
                        New XElement(XName.Get("dependentAssembly", "urn:schemas-microsoft-com:asm.v1"),
                                    New XElement(XName.Get("assemblyIdentity", "urn:schemas-microsoft-com:asm.v1"),
                                            New XAttribute(XName.Get("name"), "Gizmox.WebGUI.Forms.Office"),
                                            New XAttribute(XName.Get("publicKeyToken"), "d50c2c7452ba77d9"),
                                            New XAttribute(XName.Get("culture"), "neutral")
                                    ),
                                    New XElement(XName.Get("bindingRedirect", "urn:schemas-microsoft-com:asm.v1"),
                                            New XAttribute(XName.Get("oldVersion"), "0.0.0.0-4.6.5701.0"),
                                            New XAttribute(XName.Get("newVersion"), "4.6.5701.0")
                                    )
                        ),
                        New XElement(XName.Get("dependentAssembly", "urn:schemas-microsoft-com:asm.v1"),
                                    New XElement(XName.Get("assemblyIdentity", "urn:schemas-microsoft-com:asm.v1"),
                                            New XAttribute(XName.Get("name"), "Gizmox.WebGUI.Forms"),
                                            New XAttribute(XName.Get("publicKeyToken"), "c508b41386c60f1d"),
                                            New XAttribute(XName.Get("culture"), "neutral")
                                    ),
                                    New XElement(XName.Get("bindingRedirect", "urn:schemas-microsoft-com:asm.v1"),
                                            New XAttribute(XName.Get("oldVersion"), "0.0.0.0-4.6.5701.0"),
                                            New XAttribute(XName.Get("newVersion"), "4.6.5701.0")
                                    )
                        ),
                        New XElement(XName.Get("dependentAssembly", "urn:schemas-microsoft-com:asm.v1"),
                                    New XElement(XName.Get("assemblyIdentity", "urn:schemas-microsoft-com:asm.v1"),
                                            New XAttribute(XName.Get("name"), "Gizmox.WebGUI.Common"),
                                            New XAttribute(XName.Get("publicKeyToken"), "263fa4ef694acff6"),
                                            New XAttribute(XName.Get("culture"), "neutral")
                                    ),
                                    New XElement(XName.Get("bindingRedirect", "urn:schemas-microsoft-com:asm.v1"),
                                            New XAttribute(XName.Get("oldVersion"), "0.0.0.0-4.6.5701.0"),
                                            New XAttribute(XName.Get("newVersion"), "4.6.5701.0")
                                    )
                        ),
                        New XElement(XName.Get("dependentAssembly", "urn:schemas-microsoft-com:asm.v1"),
                                    New XElement(XName.Get("assemblyIdentity", "urn:schemas-microsoft-com:asm.v1"),
                                            New XAttribute(XName.Get("name"), "Gizmox.WebGUI.Server"),
                                            New XAttribute(XName.Get("publicKeyToken"), "3de6eb684226c24d"),
                                            New XAttribute(XName.Get("culture"), "neutral")
                                    ),
                                    New XElement(XName.Get("bindingRedirect", "urn:schemas-microsoft-com:asm.v1"),
                                            New XAttribute(XName.Get("oldVersion"), "0.0.0.0-4.6.5701.0"),
                                            New XAttribute(XName.Get("newVersion"), "4.6.5701.0")
                                    )
                        ),
                        New XElement(XName.Get("dependentAssembly", "urn:schemas-microsoft-com:asm.v1"),
                                    New XElement(XName.Get("assemblyIdentity", "urn:schemas-microsoft-com:asm.v1"),
                                            New XAttribute(XName.Get("name"), "ICSharpCode.SharpZipLib"),
                                            New XAttribute(XName.Get("publicKeyToken"), "1b03e6acf1164f73"),
                                            New XAttribute(XName.Get("culture"), "neutral")
                                    ),
                                    New XElement(XName.Get("bindingRedirect", "urn:schemas-microsoft-com:asm.v1"),
                                            New XAttribute(XName.Get("oldVersion"), "0.0.0.0-0.86.0.518"),
                                            New XAttribute(XName.Get("newVersion"), "0.86.0.518")
                                    )
                        ),
                        New XElement(XName.Get("dependentAssembly", "urn:schemas-microsoft-com:asm.v1"),
                                    New XElement(XName.Get("assemblyIdentity", "urn:schemas-microsoft-com:asm.v1"),
                                            New XAttribute(XName.Get("name"), "Newtonsoft.Json"),
                                            New XAttribute(XName.Get("publicKeyToken"), "30ad4fe6b2a6aeed"),
                                            New XAttribute(XName.Get("culture"), "neutral")
                                    ),
                                    New XElement(XName.Get("bindingRedirect", "urn:schemas-microsoft-com:asm.v1"),
                                            New XAttribute(XName.Get("oldVersion"), "0.0.0.0-13.0.0.0"),
                                            New XAttribute(XName.Get("newVersion"), "13.0.0.0")
                                    )
                        ),
                        New XElement(XName.Get("dependentAssembly", "urn:schemas-microsoft-com:asm.v1"),
                                    New XElement(XName.Get("assemblyIdentity", "urn:schemas-microsoft-com:asm.v1"),
                                            New XAttribute(XName.Get("name"), "Telerik.Reporting"),
                                            New XAttribute(XName.Get("publicKeyToken"), "a9d7983dfcc261be"),
                                            New XAttribute(XName.Get("culture"), "neutral")
                                    ),
                                    New XElement(XName.Get("bindingRedirect", "urn:schemas-microsoft-com:asm.v1"),
                                            New XAttribute(XName.Get("oldVersion"), "0.0.0.0-8.2.14.1027"),
                                            New XAttribute(XName.Get("newVersion"), "8.2.14.1027")
                                    )
                        ),
                        New XElement(XName.Get("dependentAssembly", "urn:schemas-microsoft-com:asm.v1"),
                                    New XElement(XName.Get("assemblyIdentity", "urn:schemas-microsoft-com:asm.v1"),
                                            New XAttribute(XName.Get("name"), "ICSharpCode.SharpZipLib"),
                                            New XAttribute(XName.Get("publicKeyToken"), "1b03e6acf1164f73"),
                                            New XAttribute(XName.Get("culture"), "neutral")
                                    ),
                                    New XElement(XName.Get("bindingRedirect", "urn:schemas-microsoft-com:asm.v1"),
                                            New XAttribute(XName.Get("oldVersion"), "0.0.0.0-0.86.0.518"),
                                            New XAttribute(XName.Get("newVersion"), "0.86.0.518")
                                    )
                        ),
                        New XElement(XName.Get("dependentAssembly", "urn:schemas-microsoft-com:asm.v1"),
                                    New XElement(XName.Get("assemblyIdentity", "urn:schemas-microsoft-com:asm.v1"),
                                            New XAttribute(XName.Get("name"), "Newtonsoft.Json"),
                                            New XAttribute(XName.Get("publicKeyToken"), "30ad4fe6b2a6aeed"),
                                            New XAttribute(XName.Get("culture"), "neutral")
                                    ),
                                    New XElement(XName.Get("bindingRedirect", "urn:schemas-microsoft-com:asm.v1"),
                                            New XAttribute(XName.Get("oldVersion"), "0.0.0.0-13.0.0.0"),
                                            New XAttribute(XName.Get("newVersion"), "13.0.0.0")
                                    )
                        )
                    )
                )
                ' Uses the same copy, remove and append order as for system.webServer. Any
                ' bindings or other settings in the existing runtime sections are discarded, not
                ' merged.
                novoElemento = New XElement(system_runtime)
                existentes = webconfig.Descendants(XName.Get("runtime"))
                If existentes IsNot Nothing AndAlso existentes.Any Then
                    existentes.Remove()
                End If
                webconfig.Root.Add(novoElemento)
                ' The theme reset runs on the in-memory document before saving, so it is written
                ' out together with the other edits.
                AlteraTema(webconfig)
                ' The first attribute of the first PrivateVersion element is read as an integer
                ' and increased by one, so "7" becomes "8". The element must carry at least one
                ' attribute. A non-numeric value makes CInt throw before Save, and the file stays
                ' unchanged on disk.
                Dim secao As XElement = webconfig.Descendants(XName.Get("PrivateVersion")).FirstOrDefault()
                If secao IsNot Nothing Then
                    secao.FirstAttribute.Value = CStr(CInt(secao.FirstAttribute.Value) + 1)
                End If
                ' Writes the whole edited document back over the original path. Formatting and
                ' attribute order come from LINQ to XML, not from the source file.
                webconfig.Save(path)
                ' Records Version() for this path only after a successful save, so a failure
                ' anywhere above leaves the stored version unchanged.
                VersionHelper.SaveVersion(path, Version())
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces the value of the first attribute, across all elements in infotag, whose value
    ''' equals valorAntigo exactly. Later matches and partial matches are left alone. An empty
    ''' sequence or no match does nothing. webconfig is not read here; every change goes through the
    ''' attributes of the elements passed in, which belong to that document.
    ''' </summary>
    Private Sub AlteraElemento(webconfig As XDocument, infotag As IEnumerable(Of XElement), valorAntigo As String, valorNovo As String)
        If infotag IsNot Nothing AndAlso infotag.Any Then
            ' The Attributes extension flattens the attributes of every element in the sequence,
            ' in document order, into one list.
            Dim attributes As IEnumerable(Of XAttribute) = infotag.Attributes
            If attributes IsNot Nothing AndAlso infotag.Attributes.Any Then
                ' FirstOrDefault stops at the first match, so if the same old string appears
                ' twice, only the first occurrence is upgraded.
                Dim attr As XAttribute = attributes.FirstOrDefault(Function(x) x.Value = valorAntigo)
                If attr IsNot Nothing Then
                    attr.Value = valorNovo
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Empties every Themes element and puts a single Theme entry into the first one. It then
    ''' points a selector attribute on Themes at that new theme. Nothing happens when the document
    ''' has no Themes element.
    ''' </summary>
    Private Sub AlteraTema(webconfig As XDocument)
        ' The VB XML literal creates an unparented element with no namespace. It is attached once,
        ' to the first Themes element only.
        Dim theme = <Theme Name="Recorrente" Type="TelsaTra.Recorrente, TelsaTra"/>
        Dim themes = webconfig.Descendants(XName.Get("Themes"))
        If themes.Any Then
            ' Removes all nested content of every Themes element, not just the Theme children,
            ' before the new theme is added.
            themes.Descendants.Remove()
            themes.First.Add(theme)
            ' Looks only at attributes on the Themes elements themselves and changes the first
            ' whose value is exactly "WgxTheme". If the selector already holds another name, it
            ' keeps that name.
            Dim temaSelecionado = themes.Attributes.FirstOrDefault(Function(x) x.Value = "WgxTheme")
            If temaSelecionado IsNot Nothing Then
                temaSelecionado.Value = "Recorrente"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the number that both gates Run against the stored version and is recorded after a
    ''' successful upgrade.
    ''' </summary>
    Public Function Version() As Integer Implements IUpdate.Version
        Return 15
    End Function

End Class
