Imports System.IO
Imports System.Text

Friend Class EmbededResourceLoader
    ''' <summary>
    ''' The name is prefixed with "TelsaTra." and looked up in the calling assembly. A missing
    ''' resource gives an empty string. The text is read as UTF-7.
    ''' </summary>
    Friend Shared Function LoadEmbeddedText(resourceName As String) As String
        Dim path As String = "TelsaTra."
        Using stream As Stream = System.Reflection.Assembly.GetCallingAssembly.GetManifestResourceStream(path & resourceName)
            If (stream Is Nothing) Then Return ""
            Using reader As New StreamReader(stream, Encoding.UTF7)
                Return reader.ReadToEnd
            End Using
        End Using
    End Function
End Class
