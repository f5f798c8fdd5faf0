Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Runtime.CompilerServices

Namespace GalmelioMais.Core.Extensions

    Public Module StringExt
        ''' <summary>String.Format with the text as the format.</summary>
        <Extension> Public Function FormatWith(s As String, ParamArray args As Object()) As String
            Return String.Format(s, args)
        End Function

        ''' <summary>Doubles the single quotes, for text placed inside '…' in SQL.</summary>
        <Extension> Public Function EscapeToSql(s As String) As String
            Return If(s, "").Replace("'", "''")
        End Function

        <Extension> Public Function ToJson(Of T)(obj As T) As String
            Return ServiceStack.Text.JsonSerializer.SerializeToString(obj)
        End Function

        <Extension> Public Function FromJson(Of T)(json As String) As T
            Return ServiceStack.Text.JsonSerializer.DeserializeFromString(Of T)(json)
        End Function
    End Module

    Public Module Enumerables
        ''' <summary>The items joined by commas.</summary>
        <Extension> Public Function ToCsv(Of T)(lista As List(Of T)) As String
            Return String.Join(",", lista)
        End Function

        ''' <summary>A table of two columns, Key and Value, one row per entry.</summary>
        <Extension> Public Function ToDataTable(Of K, V)(dic As Dictionary(Of K, V)) As DataTable
            Return Collections.Dictionaries.ToDataTable(Of K, V)(dic)
        End Function
    End Module

    Public Module Enums
        ''' <summary>The enum value's Description attribute, or its name when it has none.</summary>
        <Extension> Public Function GetDescription(value As [Enum]) As String
            Dim f = value.GetType().GetField(value.ToString())
            Dim d = If(f Is Nothing, Nothing, CType(Attribute.GetCustomAttribute(f, GetType(ComponentModel.DescriptionAttribute)), ComponentModel.DescriptionAttribute))
            Return If(d Is Nothing, value.ToString(), d.Description)
        End Function
    End Module

    Public Module Images
        Public Enum MyImageFormat
            NotValid
            Jpeg
            Png
            Gif
            Bmp
            Tiff
        End Enum

        ''' <summary>The picture in the bytes; Nothing when there are none.</summary>
        <Extension> Public Function ToImage(bytes As Byte()) As Image
            If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
            Return Image.FromStream(New MemoryStream(bytes))
        End Function

        ''' <summary>The picture format told by the first bytes; NotValid when none matches.</summary>
        Public Function GetImageFormat(bytes As Byte()) As MyImageFormat
            If bytes Is Nothing OrElse bytes.Length < 4 Then Return MyImageFormat.NotValid
            Dim starts = Function(m As Integer()) m.Select(Function(b, i) bytes(i) = b).All(Function(x) x)
            If starts({&HFF, &HD8, &HFF}) Then Return MyImageFormat.Jpeg
            If starts({&H89, &H50, &H4E, &H47}) Then Return MyImageFormat.Png
            If starts({&H47, &H49, &H46, &H38}) Then Return MyImageFormat.Gif
            If starts({&H42, &H4D}) Then Return MyImageFormat.Bmp
            If starts({&H49, &H49, &H2A, 0}) OrElse starts({&H4D, &H4D, 0, &H2A}) Then Return MyImageFormat.Tiff
            Return MyImageFormat.NotValid
        End Function
    End Module

    Public Module Dates
        <Extension> Public Function To_ddmmyyyy_ZeroPadded(d As Date) As String
            Return d.ToString("dd-MM-yyyy")
        End Function

        <Extension> Public Function To_yyyymmdd_ZeroPadded(d As Date) As String
            Return d.ToString("yyyyMMdd")
        End Function

        ''' <summary>The date as SQL date text (yyyy-MM-dd).</summary>
        <Extension> Public Function ToSqlDate(d As Date) As String
            Return d.ToString("yyyy-MM-dd")
        End Function

        <Extension> Public Function ToShortTimeStringZeroPadded(d As Date) As String
            Return d.ToString("HH:mm")
        End Function

        ''' <summary>True when d lies from inicio to fim, both included.</summary>
        <Extension> Public Function IsBetween(d As Date, inicio As Date, fim As Date) As Boolean
            Return d >= inicio AndAlso d <= fim
        End Function
    End Module

    Public Module Streams
        ''' <summary>The whole content of the stream (from its start when it can seek).</summary>
        <Extension> Public Function ToByteArray(s As Stream, Optional bufferSize As Integer = 81920) As Byte()
            If s.CanSeek Then s.Position = 0
            Using ms As New MemoryStream()
                s.CopyTo(ms, bufferSize)
                Return ms.ToArray()
            End Using
        End Function

        ''' <summary>
        ''' The image in the stream re-encoded in the given format at the given size; a size of 0
        ''' keeps the proportion of the other.
        ''' </summary>
        <Extension> Public Function ResizeAs(s As Stream, formato As ImageFormat, largura As Integer, altura As Integer) As Byte()
            s.Position = 0
            Using img = Image.FromStream(s)
                If largura <= 0 Then largura = CInt(img.Width * altura / img.Height)
                If altura <= 0 Then altura = CInt(img.Height * largura / img.Width)
                Using bmp As New Bitmap(img, largura, altura), ms As New MemoryStream()
                    bmp.Save(ms, If(formato.Guid = ImageFormat.MemoryBmp.Guid, ImageFormat.Png, formato))
                    Return ms.ToArray()
                End Using
            End Using
        End Function

        ''' <summary>The picture in the bytes, or a blank white picture when there are none.</summary>
        <Extension> Public Function ToWhiteImageIfEmpty(bytes As Byte()) As Image
            Dim img = Images.ToImage(bytes)
            If img IsNot Nothing Then Return img
            Dim bmp As New Bitmap(1, 1)
            bmp.SetPixel(0, 0, Color.White)
            Return bmp
        End Function
    End Module

End Namespace
