''' <summary>
''' Adds an httpRuntime element with executionTimeout 600 (seconds) and maxRequestLength 100000000
''' (kilobytes, per ASP.NET) to system.web in the XML file at path, gated by Version(), 1. Any
''' existing httpRuntime element, whatever its attributes, makes Run leave the file untouched and
''' only record the version.
''' </summary>
Public Class AddHttpRunTime
    Implements IUpdate

    Private Const executionTimeout As String = "600"
    Private Const maxRequestLength As String = "100000000"

    Public Sub Run(path As String) Implements IUpdate.Run
        If VersionHelper.GetVersion(path) < Version() Then

            'httpRuntime executionTimeout="600" maxRequestLength="100000000"

            Dim x As XDocument = XDocument.Load(path)

            Dim sysWebHttpRuntime = x.Descendants(XName.Get("system.web", "")).Elements(XName.Get("httpRuntime", ""))

            If (sysWebHttpRuntime.FirstOrDefault IsNot Nothing) Then
                VersionHelper.SaveVersion(path, Version())

                Exit Sub
            End If

            Dim httpRuntimeAtt As XElement = New XElement(XName.Get("httpRuntime", ""))

            httpRuntimeAtt.Add(New XAttribute(XName.Get("executionTimeout", ""), executionTimeout))
            httpRuntimeAtt.Add(New XAttribute(XName.Get("maxRequestLength", ""), maxRequestLength))

            Dim httpRuntime As XElement = New XElement(httpRuntimeAtt)

            ' The new element goes under the first system.web found, even when the file has
            ' several.
            x.Descendants(XName.Get("system.web", "")).FirstOrDefault().Add(httpRuntime)

            x.Save(path)

            VersionHelper.SaveVersion(path, Version())
        End If
    End Sub

    Public Function Version() As Integer Implements IUpdate.Version
        Return 1
    End Function

End Class
