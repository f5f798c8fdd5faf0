''' <summary>
''' Upgrades an XML config file to version 10 if its stored version is lower. Among the descendants
''' of basicHttpBinding under system.serviceModel bindings, it finds the first one named
''' SIGE3WebServiceSoap and sets maxNameTableCharCount on its first readerQuotas child. The file is
''' saved and version 10 recorded even when no such binding exists.
''' </summary>
Public Class v10_IncriseMaxNameTableCharCount
    Implements IUpdate

    Public Sub Run(ByVal path As String) Implements IUpdate.Run
        If Not VersionHelper.GetVersion(path) >= Version() Then

            Dim d As XDocument = XDocument.Load(path)

            Dim bindings = d.Descendants(XName.Get("system.serviceModel", "")).Elements(XName.Get("bindings", ""))


            Dim basicBinding = bindings.Elements(XName.Get("basicHttpBinding", "")).Descendants()

            Dim bindingSige3 = basicBinding.FirstOrDefault(Function(x) x.@name = "SIGE3WebServiceSoap")
            If bindingSige3 IsNot Nothing Then
                bindingSige3.Elements(XName.Get("readerQuotas", "")).@maxNameTableCharCount = "999999999"
            End If
            d.Save(path)

            VersionHelper.SaveVersion(path, Version())
        End If
    End Sub

    Public Function Version() As Integer Implements IUpdate.Version
        Return 10
    End Function
End Class
