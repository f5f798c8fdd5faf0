''' <summary>
''' Upgrades a config file to version 16 if its stored version is lower by adding one to the first
''' attribute of the first PrivateVersion element, so "4" becomes "5". Version 16 is recorded even
''' without that element, but a non-numeric value throws before it is saved.
''' </summary>
Public Class v16_AlteraPrivateVersion
    Implements IUpdate

    Public Sub Run(ByVal path As String) Implements IUpdate.Run
        If Not VersionHelper.GetVersion(path) >= Version() Then
            PVersion(path)
            VersionHelper.SaveVersion(path, Version())
        End If
    End Sub

    Private Sub PVersion(ByVal configPath As String)
        Dim d As XDocument = XDocument.Load(configPath)
        Dim privateVersion As XElement = d.Descendants(XName.Get("PrivateVersion", "")).FirstOrDefault
        If privateVersion IsNot Nothing Then
            privateVersion.FirstAttribute.Value = CStr(CInt(privateVersion.FirstAttribute.Value) + 1)
            d.Save(configPath)
        End If
    End Sub
    Public Function Version() As Integer Implements IUpdate.Version
        Return 16
    End Function
End Class
