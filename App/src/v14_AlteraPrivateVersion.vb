' Bumps the PrivateVersion counter in a web.config once, then records version 14 so later runs
' skip it.
Imports System.IO
Imports System.Xml.Linq

Public Class v14_AlteraPrivateVersion
    Implements IUpdate

    Public Sub Run(path As String) Implements IUpdate.Run
        If VersionHelper.GetVersion(path) < Version() Then
            'aumenta privateVersion
            PVersion(path)
            ' Recorded even when no PrivateVersion element exists and nothing was saved.
            VersionHelper.SaveVersion(path, Version)
        End If
    End Sub

    Private Sub PVersion(ByVal configPath As String)
        Dim webconfig = XDocument.Load(configPath)
        Dim privateVersion = webconfig.Descendants("PrivateVersion").FirstOrDefault
        If (privateVersion IsNot Nothing) Then
            ' The first attribute must hold an integer, for example 3 becomes 4.
            privateVersion.FirstAttribute.Value = CStr(CInt(privateVersion.FirstAttribute.Value) + 1)
            webconfig.Save(configPath)
        End If
    End Sub

    Public Function Version() As Integer Implements IUpdate.Version
        Return 14
    End Function
End Class
