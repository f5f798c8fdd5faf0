''' <summary>
''' Rewrites connection strings in the XML config at path whose text contains PASSWORD more than
''' once. It checks the connectionString attribute of connectionStrings add entries and the value
''' attribute of appSettings add entries. Each matching string is split on semicolons and rebuilt
''' from its first four segments only, so anything after the fourth is dropped. The file is saved
''' once after both passes, and then version 5 is recorded.
''' </summary>
Public Class CorrigeCnns
    Implements IUpdate

    Public Sub Run(path As String) Implements IUpdate.Run
        If VersionHelper.GetVersion(path) < Version() Then

            Dim x As XDocument = XDocument.Load(path)

            '<configuration>
            '  <connectionStrings>
            '      <add name="ServicoDb" connectionString="Data Source=192.168.1.99; Database=Servico; PASSWORD = ...; user ID=..." providerName="System.Data.SqlClient" />

            Dim con = x.Descendants(XName.Get("configuration", "")).Elements(XName.Get("connectionStrings", "")).Descendants(XName.Get("add", ""))

            For Each c In con
                Dim cString As String = c.@connectionString

                ' Splitting the upper-cased text yields one more piece than there are PASSWORD
                ' occurrences. Count > 2 therefore means two or more occurrences, in any letter
                ' case.
                If Split(cString.ToUpper, "PASSWORD").Count > 2 Then

                    Dim parts() As String = cString.Split(";")

                    ' Segments are taken by position. Segments 0 and 1 keep only the text after
                    ' their first equals sign, as server and database. Segments 2 and 3 are kept
                    ' whole.
                    Dim server As String = parts(0).Split("=")(1)
                    Dim db As String = parts(1).Split("=")(1)
                    Dim user As String = parts(2)

                    If (parts.Count > 3) Then
                        user &= "; " & parts(3)
                    End If

                    ' Example: "Data Source=S; Database=D; Password=p; User ID=u; PASSWORD=q"
                    ' becomes "Data Source=S; Database=D;  Password=p;  User ID=u;". The second
                    ' password is dropped, and each kept segment's leading blank produces a
                    ' doubled space.
                    c.@connectionString = "Data Source=" & server & "; Database=" & db & "; " & user & ";"
                End If
            Next

            '<configuration>
            '    <appSettings>
            '        <add key="ServicoDb" value="Data Source=SERVIDOR; Database=Servico; PASSWORD = ...; user ID=..." />
            '    </appSettings>

            Dim appSetttings = x.Descendants(XName.Get("configuration", "")).Elements(XName.Get("appSettings", "")).Descendants(XName.Get("add", ""))

            For Each appSetting In appSetttings
                Dim appStr As String = appSetting.@value

                ' Same test and rebuild as the connectionStrings pass, applied to the value
                ' attribute.
                If Split(appStr.ToUpper, "PASSWORD").Count > 2 Then

                    Dim parts() As String = appStr.Split(";")
                    Dim server As String = parts(0).Split("=")(1)
                    Dim db As String = parts(1).Split("=")(1)
                    Dim user As String = parts(2)

                    If (parts.Count > 3) Then
                        user &= "; " & parts(3)
                    End If

                    appSetting.@value = "Data Source=" & server & "; Database=" & db & "; " & user & ";"
                End If
            Next

            x.Save(path)
            VersionHelper.SaveVersion(path, Version())
        End If

    End Sub

    Public Function Version() As Integer Implements IUpdate.Version
        Return 5
    End Function


End Class
