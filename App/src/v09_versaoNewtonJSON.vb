Public Class v09_versaoNewtonJSON
    Implements IUpdate

    Public Sub Run(path As String) Implements IUpdate.Run
        If VersionHelper.GetVersion(path) < Version() Then
            MudaVersao(path)
            VersionHelper.SaveVersion(path, Version())
        End If
    End Sub

    Private Sub MudaVersao(path As String)
        Dim xml As XDocument = XDocument.Load(path)

        ' First throws if the document has no top-level configuration element, so nothing is
        ' changed.
        Dim configuration As XElement = xml.Elements(XName.Get("configuration", "")).First()
        Dim runtime As XElement, assemblyBinding As XElement

        ' se não tiver o elemente runtime no arquivo, insere
        If Not xml.Descendants("runtime").Any Then
            ' The literal declares the asm.v1 namespace on assemblyBinding and its descendants
            ' inherit it, so this branch saves without calling RestauraNamespace.
            Dim toAdd As XElement = _
            <runtime>
                <assemblyBinding xmlns="urn:schemas-microsoft-com:asm.v1">
                    <dependentAssembly xmlns="urn:schemas-microsoft-com:asm.v1">
                        <assemblyIdentity name="Newtonsoft.Json" publicKeyToken="30ad4fe6b2a6aeed" culture="neutral"/>
                        <bindingRedirect oldVersion="0.0.0.0-7.0.0.0" newVersion="7.0.0.0"/>
                    </dependentAssembly>
                </assemblyBinding>
            </runtime>

            configuration.Add(toAdd)
            xml.Save(path)

        Else
            ' a herança do namespace do elemento pode ter sido quebrada, então é necessário remover
            xml = XDocument.Parse(System.IO.File.ReadAllText(path).Replace("assemblyBinding xmlns=""urn:schemas-microsoft-com:asm.v1""", "assemblyBinding"))

            ' This lookup uses the empty namespace, which only matches because the declaration was
            ' removed from the text before parsing.
            assemblyBinding = xml.Descendants(XName.Get("runtime", "")).Elements(XName.Get("assemblyBinding", "")).FirstOrDefault
            runtime = xml.Descendants(XName.Get("runtime", "")).FirstOrDefault

            ' se não tiver o elemente assemblyBinding no arquivo, insere
            If assemblyBinding Is Nothing Then
                Dim toAdd As XElement = _
            <assemblyBinding xmlns="urn:schemas-microsoft-com:asm.v1">
                <dependentAssembly>
                    <assemblyIdentity name="Newtonsoft.Json" publicKeyToken="30ad4fe6b2a6aeed" culture="neutral"/>
                    <bindingRedirect oldVersion="0.0.0.0-7.0.0.0" newVersion="7.0.0.0"/>
                </dependentAssembly>
            </assemblyBinding>

                ' runtime was found by the earlier check, and the added block carries its own
                ' asm.v1 declaration.
                runtime.Add(toAdd)
                ' RestauraNamespace is still called so any assemblyBinding stripped by the text
                ' replace returns to asm.v1 before saving.
                RestauraNamespace(xml)
                xml.Save(path)

            Else
                ' tem o elemente assemblyBinding, checamos se já tem registro de configuracao de redirecionamento para o componente
                Dim compDependent As XElement = xml.Descendants(XName.Get("dependentAssembly", "")).Descendants().FirstOrDefault(Function(x) x.@name = "Newtonsoft.Json")

                ' compDependent is the element whose name attribute is Newtonsoft.Json, the
                ' assemblyIdentity in the usual layout. Setting @newVersion on ElementsAfterSelf
                ' writes to its first following sibling, the bindingRedirect, and leaves
                ' oldVersion unchanged.
                If compDependent IsNot Nothing Then
                    ' se já tem registro, apenas atualiza o attr do newVersion
                    compDependent.ElementsAfterSelf.@newVersion = "7.0.0.0"
                Else
                    ' caso contrário, insere
                    Dim toAdd As XElement = _
                <dependentAssembly>
                    <assemblyIdentity name="Newtonsoft.Json" publicKeyToken="30ad4fe6b2a6aeed" culture="neutral"/>
                    <bindingRedirect oldVersion="0.0.0.0-7.0.0.0" newVersion="7.0.0.0"/>
                </dependentAssembly>

                    ' The inserted dependentAssembly has no namespace declaration, so the
                    ' RestauraNamespace call below puts it and its children into asm.v1.
                    assemblyBinding.Add(toAdd)
                End If

                RestauraNamespace(xml)
                xml.Save(path)

            End If

        End If

    End Sub

    ' Puts assemblyBinding elements and their children back in the asm.v1 namespace.
    Private Sub RestauraNamespace(xml As XDocument)
        ' ToList takes a snapshot first, so renaming inside the loop does not change which
        ' assemblyBinding elements are visited.
        For Each binding As XElement In xml.Descendants(XName.Get("assemblyBinding", "")).ToList()
            ' Only elements in no namespace are renamed, and already namespaced ones are kept. For
            ' example, dependentAssembly becomes
            ' {urn:schemas-microsoft-com:asm.v1}dependentAssembly, and a second call changes
            ' nothing more.
            For Each el As XElement In binding.DescendantsAndSelf().Where(Function(e) e.Name.Namespace = XNamespace.None).ToList()
                el.Name = XName.Get(el.Name.LocalName, "urn:schemas-microsoft-com:asm.v1")
            Next
        Next
    End Sub

    Public Function Version() As Integer Implements IUpdate.Version
        Return 9
    End Function
End Class
