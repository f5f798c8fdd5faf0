' Adds DataTable helpers that create a typed column and fill every row with one value, plus a
' check that a byte array decodes as an image.
Imports System.Drawing
Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Web.ApplicationServices
Imports System.Data

Public Module Extensions
    <Extension>
    Public Sub AddColumn(Of T)(ByRef dt As DataTable, columnName As String, value As T)
        dt.Columns.Add(columnName, GetType(T))
        ' AcceptChanges commits every pending row change in the table, not only the new column, so
        ' earlier Added or Modified rows become Unchanged.
        dt.AcceptChanges()
        dt.SetValue(columnName, value)
    End Sub

    <Extension>
    Public Sub SetValue(ByRef dt As DataTable, column As String, value As Object)
        ' A Nothing table is skipped silently.
        If dt IsNot Nothing Then
            For Each row As DataRow In dt.Rows
                row(column) = value
            Next
            dt.AcceptChanges()
        End If
    End Sub
    <System.Runtime.CompilerServices.Extension()>
    Public Function IsValidImage(ByVal image As Byte()) As Boolean
        ' A format rejected by GetImageFormat returns False without decoding. Otherwise a full
        ' System.Drawing decode is attempted, and any exception gives False.
        If GalmelioMais.Core.Extensions.Images.GetImageFormat(image) = GalmelioMais.Core.Extensions.Images.MyImageFormat.NotValid Then Return False
        Try
            Using ms As New MemoryStream(image)
                Drawing.Image.FromStream(ms).Dispose()
            End Using
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
End Module
