''' <summary>
''' Registers a data provider entry that uses the connection string name GalmelioMISICnnStr.
''' </summary>
Public Class AddCnnStrMiretecMISI
    Implements IUpdate

    Public Sub Run(path As String) Implements IUpdate.Run
        ' Work happens only while VersionHelper.GetVersion(path) is below Version(), which is 12
        ' here. No check for an existing provider entry is made, so the version gate is the only
        ' guard against adding a second copy.
        If VersionHelper.GetVersion(path) < Version() Then

            Dim x As XDocument = XDocument.Load(path)
            Dim subSonicProvider As XElement = New XElement(XName.Get("add", ""))

            subSonicProvider.Add(New XAttribute(XName.Get("name", ""), "SubSonicProviderMISI"))
            subSonicProvider.Add(New XAttribute(XName.Get("type", ""), "SubSonic.SqlDataProvider,SubSonic"))
            subSonicProvider.Add(New XAttribute(XName.Get("connectionStringName", ""), "GalmelioMISICnnStr"))

            ' The XElement copy constructor makes a deep copy, so the attributes set above travel
            ' with it.
            Dim subsonic As XElement = New XElement(subSonicProvider)

            ' First throws when no providers element exists under SubSonicService, so the file
            ' stays unsaved and SaveVersion is never reached.
            x.Descendants(XName.Get("SubSonicService", "")).Elements(XName.Get("providers", "")).First.Add(subsonic)

            x.Save(path)

            VersionHelper.SaveVersion(path, Version())

        End If

    End Sub

    Public Function Version() As Integer Implements IUpdate.Version
        Return 12
    End Function
End Class
