''' <summary>
''' Adds a client endpoint for the SOAP service whose address is held in the constant to the
''' system.serviceModel client section of the XML file at path, gated by Version(), 3. Run first
''' looks for any element under client whose address equals that constant; if one exists, it only
''' records the version and returns. Otherwise it builds the endpoint with its binding, binding
''' configuration, contract and name, appends it to the first client element, saves the file and
''' then records the version.
''' </summary>
Public Class AddEndPointSige3
    Implements IUpdate

    Private Const SIGE3WEBSERVICE36 As String = "http://192.168.1.4/sige3webservice36/SIGE3WebService.asmx"

    Public Sub Run(path As String) Implements IUpdate.Run
        If VersionHelper.GetVersion(path) < Version() Then

            '<endpoint address="http://192.168.1.4/sige3webservice36/SIGE3WebService.asmx" binding="basicHttpBinding" bindingConfiguration="SIGE3WebServiceSoap" contract="Sige3ws36.SIGE3WebServiceSoap" name="SIGE3WebServiceSoap"/>

            Dim x As XDocument = XDocument.Load(path)

            Dim client = x.Descendants(XName.Get("system.serviceModel", "")).Elements(XName.Get("client", ""))

            ' The address comparison is exact and case-sensitive, so the same service address
            ' written with different casing counts as absent and a second endpoint is added.
            If (client.Descendants().FirstOrDefault(Function(x1) x1.@address = SIGE3WEBSERVICE36) IsNot Nothing) Then
                VersionHelper.SaveVersion(path, Version())

                Exit Sub
            End If

            Dim endPointAddItem As XElement = New XElement(XName.Get("endpoint", ""))
            endPointAddItem.Add(New XAttribute(XName.Get("address", ""), SIGE3WEBSERVICE36))
            endPointAddItem.Add(New XAttribute(XName.Get("binding", ""), "basicHttpBinding"))
            endPointAddItem.Add(New XAttribute(XName.Get("bindingConfiguration", ""), "SIGE3WebServiceSoap"))
            endPointAddItem.Add(New XAttribute(XName.Get("contract", ""), "Sige3ws36.SIGE3WebServiceSoap"))
            endPointAddItem.Add(New XAttribute(XName.Get("name", ""), "SIGE3WebServiceSoap"))

            Dim endPointAdd As XElement = New XElement(endPointAddItem)

            ' First throws when there is no system.serviceModel/client element, which leaves the
            ' file unsaved and the version unrecorded.
            x.Descendants(XName.Get("system.serviceModel", "")).Elements(XName.Get("client", "")).First.Add(endPointAdd)

            x.Save(path)

            VersionHelper.SaveVersion(path, Version())
        End If
    End Sub

    Public Function Version() As Integer Implements IUpdate.Version
        Return 3
    End Function


End Class
