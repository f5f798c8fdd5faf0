''' <summary>
''' Reads and writes the AfterUpdateVersion entry inside appSettings of an XML config file.
''' SaveVersion finds that entry, creates it when it is missing, then sets its value and saves the
''' file. GetVersion reads the same entry and returns 0 when it is absent.
''' </summary>
Module VersionHelper
    Sub SaveVersion(ByVal configPath As String, version As Int32)
        Dim xDoc As XDocument
        xDoc = XDocument.Load(configPath)
        ' The empty namespace matches only elements with no namespace.
        Dim defaultNameSpace As XNamespace = ""
        ' Descendants() collects all nested elements, not only direct children.
        Dim allmembers = xDoc.Descendants(defaultNameSpace + "appSettings").Descendants()
        Dim versionNode = allmembers.FirstOrDefault(Function(x) x.@key = "AfterUpdateVersion")

        If versionNode Is Nothing Then
            ' LastOrDefault returns Nothing when appSettings has no child elements or is missing.
            Dim lastNode = allmembers.LastOrDefault
            Dim newNode = New XElement(defaultNameSpace + "add")
            newNode.Add(New XAttribute(defaultNameSpace + "key", "AfterUpdateVersion"))
            ' The placeholder value is overwritten below.
            newNode.Add(New XAttribute(defaultNameSpace + "value", "0"))

            If lastNode IsNot Nothing Then
                lastNode.AddAfterSelf(newNode)
            Else
                Dim appSettingsNode = xDoc.Descendants(defaultNameSpace + "appSettings").FirstOrDefault
                If appSettingsNode Is Nothing Then
                    appSettingsNode = New XElement(defaultNameSpace + "appSettings")
                    ' A missing appSettings is appended as the last child of the root.
                    xDoc.Root.Add(appSettingsNode)
                End If
                appSettingsNode.Add(newNode)
            End If
            ' The query is deferred, so running it again finds the inserted node.
            versionNode = allmembers.FirstOrDefault(Function(x) x.@key = "AfterUpdateVersion")
        End If
        versionNode.@value = version
        xDoc.Save(configPath)
    End Sub

    Public Function GetVersion(ByVal configPath As String) As Int32
        Dim xDoc As XDocument
        xDoc = XDocument.Load(configPath)

        Dim defaultNameSpace As XNamespace = ""
        Dim allmembers = xDoc.Descendants(defaultNameSpace + "appSettings").Descendants()
        Dim versionNode = allmembers.FirstOrDefault(Function(x) x.@key = "AfterUpdateVersion")

        If versionNode Is Nothing Then
            Return 0
        Else
            ' The attribute string is converted to Int32 implicitly.
            Return versionNode.@value
        End If

    End Function

End Module
