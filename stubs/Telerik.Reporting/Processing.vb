' Stand-in for Telerik Reporting (Telerik.Reporting.Processing): ReportProcessor renders a report through the plain
' renderer (ReportText lists its texts and data rows; PlainDocument writes them).
Imports System.Reflection
Imports System.Text.RegularExpressions

Namespace Telerik.Reporting.Processing

    Public Class RenderingResult
        Public Sub New(bytes As Byte())
            DocumentBytes = bytes
        End Sub
        Public ReadOnly Property DocumentBytes As Byte()
    End Class

    Public Class ReportProcessor
        ''' <summary>format: "PDF", "DOCX"/"RTF" (Word) or "XLSX"/"CSV" (Excel); deviceInfo is not read.</summary>
        Public Function RenderReport(format As String, reportSource As ReportSource, deviceInfo As Hashtable) As RenderingResult
            Dim rpt = DirectCast(reportSource, InstanceReportSource).ReportDocument
            Return New RenderingResult(PlainDocument.Write(ReportText.Lines(rpt), format))
        End Function
    End Class

    ''' <summary>
    ''' The lines a rendered report shows: every text of its visible items in order (a "= Fields.X" value or "{Fields.X}" in a
    ''' text is read from the report's single data object when it has one; other expressions are left out), then one
    ''' line per data row of the report and of each table/data item ("Name: value | …", lists inside a row indented),
    ''' and the lines of each subreport.
    ''' </summary>
    Public Module ReportText

        Public Function Lines(rpt As Report) As List(Of String)
            Dim res As New List(Of String)
            Dim data = Source(rpt.DataSource)
            Dim ctx = If(data IsNot Nothing AndAlso Not PlainDocument.IsList(data), data, Nothing)
            AddItems(rpt.Items, ctx, res)
            If data IsNot Nothing Then PlainDocument.AddRows(data, "", res, 0)
            Return res
        End Function

        Private Sub AddItems(items As IEnumerable(Of ReportItemBase), ctx As Object, res As List(Of String))
            For Each it In items
                If Not it.Visible Then Continue For
                If TypeOf it Is TextItemBase Then
                    Dim t = Evaluate(DirectCast(it, TextItemBase).Value, ctx, TryCast(it, TextBox)?.Format)
                    If TypeOf it Is HtmlTextBox Then t = Net.WebUtility.HtmlDecode(Regex.Replace(Regex.Replace(t, "<br\s*/?>|</p>", vbLf, RegexOptions.IgnoreCase), "<[^>]*>", ""))
                    For Each l In t.Replace(vbCr, "").Split(ChrW(10))
                        If l.Trim() <> "" Then res.Add(l.Trim())
                    Next
                ElseIf TypeOf it Is Table Then
                    Dim tb = DirectCast(it, Table)
                    For Each c In tb.Items.Where(Function(i) TypeOf i IsNot TextItemBase OrElse Not If(DirectCast(i, TextItemBase).Value, "").Contains("Fields."))
                        AddItems({c}, ctx, res)
                    Next
                    Dim d = Source(tb.DataSource)
                    If d IsNot Nothing Then PlainDocument.AddRows(d, "", res, 0)
                    Continue For
                ElseIf TypeOf it Is SubReport Then
                    Dim src = TryCast(DirectCast(it, SubReport).ReportSource, InstanceReportSource)
                    If src?.ReportDocument IsNot Nothing Then res.AddRange(Lines(src.ReportDocument))
                ElseIf TypeOf it Is DataItem Then
                    Dim d = Source(DirectCast(it, DataItem).DataSource)
                    If d IsNot Nothing Then PlainDocument.AddRows(d, "", res, 0)
                End If
                AddItems(it.Items, ctx, res)
            Next
        End Sub

        ''' <summary>The data behind a DataSource value (an ObjectDataSource's object; a design-time Type gives Nothing).</summary>
        Private Function Source(ds As Object) As Object
            If TypeOf ds Is ObjectDataSource Then ds = DirectCast(ds, ObjectDataSource).DataSource
            If ds Is Nothing OrElse TypeOf ds Is Type Then Return Nothing
            If TypeOf ds Is DataSet Then Return If(DirectCast(ds, DataSet).Tables.Count > 0, DirectCast(ds, DataSet).Tables(0), Nothing)
            Return ds
        End Function

        ''' <summary>A text's value: plain text as is, with "{Fields.X}" parts filled in; "= Fields.X" read from ctx.</summary>
        Public Function Evaluate(value As String, ctx As Object, Optional format As String = Nothing) As String
            If value Is Nothing Then Return ""
            Dim v = value.Trim()
            If v.StartsWith("=") Then
                Dim e = v.Substring(1).Trim()
                Dim m = Regex.Match(e, "^Fields\.\[?(\w+)\]?$")
                If m.Success Then Return Show(Field(ctx, m.Groups(1).Value), format)
                If Regex.IsMatch(e, "^""[^""]*""$") Then Return e.Trim(""""c)
                Return ""
            End If
            Return Regex.Replace(value, "\{([^{}]*)\}", Function(mm) Evaluate("=" & mm.Groups(1).Value, ctx))
        End Function

        Private Function Show(v As Object, format As String) As String
            If v Is Nothing Then Return ""
            If Not String.IsNullOrEmpty(format) Then Return String.Format(format, v)
            Return Convert.ToString(v)
        End Function

        Private Function Field(ctx As Object, name As String) As Object
            If ctx Is Nothing Then Return Nothing
            If TypeOf ctx Is DataRow Then
                Dim r = DirectCast(ctx, DataRow)
                Return If(r.Table.Columns.Contains(name), r(name), Nothing)
            End If
            Dim p = ctx.GetType().GetProperty(name, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
            Return If(p Is Nothing OrElse p.GetIndexParameters().Length > 0, Nothing, p.GetValue(ctx, Nothing))
        End Function

    End Module

End Namespace
