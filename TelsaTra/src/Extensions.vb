' Adds a shallow list copy extension and a helper that passes text through the iso-8859-8
' encoding.
Imports System.Text

Module Extensions

    <System.Runtime.CompilerServices.Extension()>
    Public Function Clone(Of T)(list As List(Of T)) As List(Of T)
        Return New List(Of T)(list.ToArray())
    End Function

    Public Function StripAccents(text As String) As String

        ' Characters this encoding cannot hold are replaced by the encoder's fallback during
        ' Convert.
        Dim doubleByteEncoding = Encoding.GetEncoding("iso-8859-8")
        Dim bytes = Encoding.Convert(Encoding.UTF8, doubleByteEncoding, Encoding.UTF8.GetBytes(text))

        Return doubleByteEncoding.GetString(bytes)
    End Function

End Module
