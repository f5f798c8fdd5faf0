''' <summary>
''' Replaces the Themes element under WebGUI in the XML file at path with one that selects a single
''' theme, gated by Version(), 11. An existing Themes found below WebGUI is removed first. A new
''' Themes element is then built whose Selected value matches its only Theme's Name, appended to the
''' first WebGUI element, and the file is saved before the version is recorded.
''' </summary>
Public Class v11_ThemeGizmox
    Implements IUpdate

    Public Sub Run(path As String) Implements IUpdate.Run
        If VersionHelper.GetVersion(path) < Version() Then

            Dim xml As XDocument = XDocument.Load(path)

            Dim webGUI = xml.Descendants(XName.Get("WebGUI", ""))

            ' Only the first Themes descendant, at any depth, is removed. The comparison with the
            ' string "Themes" uses the implicit conversion to a no-namespace name.
            Dim themes = webGUI.Descendants().FirstOrDefault(Function(x) x.Name = "Themes")
            If themes IsNot Nothing Then
                themes.Remove()
            End If

            'INFO> INI: Novo tema para testes
            Dim xThemes As XElement = New XElement(XName.Get("Themes", ""))
            xThemes.Add(New XAttribute(XName.Get("Selected", ""), "WgxTheme"))
            Dim xTheme As XElement = New XElement(XName.Get("Theme", ""))
            xTheme.Add(New XAttribute(XName.Get("Name", ""), "WgxTheme"))
            xTheme.Add(New XAttribute(XName.Get("Type", ""), "GalmelioMais.Core.Web.WgxTheme, GalmelioMais.Core.Web, Version=1.0.0.0, Culture=neutral, PublicKeyToken=null"))
            xThemes.Add(xTheme)

            Dim toAdd As XElement = New XElement(xThemes)

            ' First throws if no WebGUI element exists; the removal above happened only in memory,
            ' so the file stays unchanged.
            xml.Descendants(XName.Get("WebGUI", "")).First.Add(toAdd)

            xml.Save(path)
            VersionHelper.SaveVersion(path, Version())
        End If
    End Sub

    Public Function Version() As Integer Implements IUpdate.Version
        Return 11
    End Function
End Class
