''' <summary>
''' Inserts a handler registration for the web resource path into the system.web httpHandlers
''' section of the XML file at path, gated by Version(), 8. The new add element is placed directly
''' after the last descendant of httpHandlers. The file is saved before the version is recorded.
''' </summary>
Public Class AddHandlerTelerik
    Implements IUpdate

    Private Const telerikWebResourcePath As String = "Telerik.Web.UI.WebResource.axd"
    Private Const telerikWebResource As String = "Telerik.Web.UI.WebResource"

    Public Sub Run(path As String) Implements IUpdate.Run
        If VersionHelper.GetVersion(path) < Version() Then

            Dim x As XDocument = XDocument.Load(path)

            Dim sysWebHttpHandlers = x.Descendants(XName.Get("system.web", "")).Elements(XName.Get("httpHandlers", "")).Descendants()
            Dim lasSysWebHttpHandlers As XElement
            ' Last takes the final descendant in document order, which can be a nested child
            ' rather than a direct add entry. Last throws when httpHandlers is missing or has no
            ' descendants, so that case stops before anything is saved.
            lasSysWebHttpHandlers = sysWebHttpHandlers.Last

            Dim sysWebHttpHandlersItem As XElement = New XElement(XName.Get("add", ""))

            sysWebHttpHandlersItem.Add(New XAttribute(XName.Get("path", ""), telerikWebResourcePath))
            sysWebHttpHandlersItem.Add(New XAttribute(XName.Get("type", ""), telerikWebResource))
            sysWebHttpHandlersItem.Add(New XAttribute(XName.Get("verb", ""), "*"))
            sysWebHttpHandlersItem.Add(New XAttribute(XName.Get("validate", ""), "false"))

            lasSysWebHttpHandlers.AddAfterSelf(sysWebHttpHandlersItem)

            x.Save(path)
            VersionHelper.SaveVersion(path, Version())
        End If
    End Sub

    Public Function Version() As Integer Implements IUpdate.Version
        Return 8
    End Function

End Class
