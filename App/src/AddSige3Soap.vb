''' <summary>
''' Adds a basicHttpBinding binding configuration, named by the constant, to
''' system.serviceModel/bindings in the XML file at path, gated by Version(), 2. Run first searches
''' for any element under basicHttpBinding whose name equals that constant; if one is found, it only
''' records the version. Otherwise it builds the binding with timeouts, buffer sizes, reader quotas
''' and a security block, appends a copy to the first basicHttpBinding element, saves the file and
''' records the version.
''' </summary>
Public Class AddSige3Soap
    Implements IUpdate

    Private Const SIGE3WEBSERVICESOAP As String = "SIGE3WebServiceSoap"

    Public Sub Run(path As String) Implements IUpdate.Run

        If VersionHelper.GetVersion(path) < Version() Then

            Dim x As XDocument = XDocument.Load(path)

            Dim basicHttpBindings = x.Descendants(XName.Get("system.serviceModel", "")).Elements(XName.Get("bindings", "")).Elements(XName.Get("basicHttpBinding", ""))

            ' Descendants searches every depth, so any nested element carrying that name attribute
            ' also counts as a match, not only a binding element.
            If (basicHttpBindings.Descendants().FirstOrDefault(Function(x1) x1.@name = SIGE3WEBSERVICESOAP) IsNot Nothing) Then
                VersionHelper.SaveVersion(path, Version())

                Exit Sub
            End If

            Dim sige3soap As XElement = New XElement(XName.Get("binding", ""))

            sige3soap.Add(New XAttribute(XName.Get("name", ""), SIGE3WEBSERVICESOAP))
            ' The timeouts use TimeSpan text form hours:minutes:seconds, so 00:01:00 is one minute
            ' and 00:10:00 is ten minutes.
            sige3soap.Add(New XAttribute(XName.Get("closeTimeout", ""), "00:01:00"))
            sige3soap.Add(New XAttribute(XName.Get("openTimeout", ""), "00:01:00"))
            sige3soap.Add(New XAttribute(XName.Get("receiveTimeout", ""), "00:10:00"))
            sige3soap.Add(New XAttribute(XName.Get("sendTimeout", ""), "00:01:00"))
            sige3soap.Add(New XAttribute(XName.Get("allowCookies", ""), "false"))
            sige3soap.Add(New XAttribute(XName.Get("bypassProxyOnLocal", ""), "false"))
            sige3soap.Add(New XAttribute(XName.Get("hostNameComparisonMode", ""), "StrongWildcard"))
            ' In Buffered transfer mode WCF requires maxBufferSize to equal
            ' maxReceivedMessageSize, so both are 1000000 and must change together.
            sige3soap.Add(New XAttribute(XName.Get("maxBufferSize", ""), "1000000"))
            sige3soap.Add(New XAttribute(XName.Get("maxBufferPoolSize", ""), "524288"))
            sige3soap.Add(New XAttribute(XName.Get("maxReceivedMessageSize", ""), "1000000"))
            sige3soap.Add(New XAttribute(XName.Get("messageEncoding", ""), "Text"))
            sige3soap.Add(New XAttribute(XName.Get("textEncoding", ""), "utf-8"))
            sige3soap.Add(New XAttribute(XName.Get("transferMode", ""), "Buffered"))
            sige3soap.Add(New XAttribute(XName.Get("useDefaultWebProxy", ""), "true"))

            Dim readerQuotas As XElement = New XElement(XName.Get("readerQuotas", ""))

            readerQuotas.Add(New XAttribute(XName.Get("maxDepth", ""), "32"))
            readerQuotas.Add(New XAttribute(XName.Get("maxStringContentLength", ""), "8192"))
            readerQuotas.Add(New XAttribute(XName.Get("maxArrayLength", ""), "16384"))
            readerQuotas.Add(New XAttribute(XName.Get("maxBytesPerRead", ""), "4096"))
            readerQuotas.Add(New XAttribute(XName.Get("maxNameTableCharCount", ""), "16384"))

            sige3soap.Add(readerQuotas)

            Dim security As XElement = New XElement(XName.Get("security", ""))

            ' Mode None means neither transport nor message security is applied, even though the
            ' transport and message children below are still written with their values.
            security.Add(New XAttribute(XName.Get("mode", ""), "None"))

            Dim transport As XElement = New XElement(XName.Get("transport", ""))
            transport.Add(New XAttribute(XName.Get("clientCredentialType", ""), "None"))
            transport.Add(New XAttribute(XName.Get("proxyCredentialType", ""), "None"))
            transport.Add(New XAttribute(XName.Get("realm", ""), ""))

            security.Add(transport)

            Dim message As XElement = New XElement(XName.Get("message", ""))
            message.Add(New XAttribute(XName.Get("clientCredentialType", ""), "UserName"))
            message.Add(New XAttribute(XName.Get("algorithmSuite", ""), "Default"))

            security.Add(message)

            sige3soap.Add(security)

            ' The copy constructor copies deeply, so the appended element includes readerQuotas,
            ' security and its children.
            Dim sige3soapCopia As XElement = New XElement(sige3soap)

            ' First throws if bindings has no basicHttpBinding element, which leaves the file
            ' unsaved and the version unrecorded.
            x.Descendants(XName.Get("system.serviceModel", "")).Elements(XName.Get("bindings", "")).Elements(XName.Get("basicHttpBinding", "")).First.Add(sige3soapCopia)

            x.Save(path)

            VersionHelper.SaveVersion(path, Version())
        End If

    End Sub

    Public Function Version() As Integer Implements IUpdate.Version
        Return 2
    End Function


End Class
