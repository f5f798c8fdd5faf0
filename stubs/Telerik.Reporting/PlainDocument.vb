' Plain renderer shared by the Telerik Reporting and Crystal Reports stand-ins (linked into both): writes a report's
' text lines as a PDF (PDFsharp; standard Helvetica, WinAnsi text in uncompressed content streams, so the bytes can be
' searched), as RTF for Word formats, or as tab-separated text for Excel formats.
Imports System.Reflection
Imports System.Text
Imports PdfSharp.Pdf

Friend Module PlainDocument

    Private ReadOnly Ansi As Encoding = Encoding.GetEncoding(1252)

    ''' <summary>format: "PDF", "DOC"/"DOCX"/"RTF"/Word…, "XLS"/"XLSX"/"CSV"/Excel…; anything else gives PDF.</summary>
    Public Function Write(lines As IEnumerable(Of String), format As String) As Byte()
        lines = lines.SelectMany(Function(l) l.Replace(vbCr, "").Split(ChrW(10))).ToList()
        Dim f = If(format, "").ToUpperInvariant()
        If f.Contains("WORD") OrElse f.Contains("RTF") OrElse f.StartsWith("DOC") Then Return Rtf(lines)
        If f.Contains("EXCEL") OrElse f.StartsWith("XLS") OrElse f = "CSV" Then
            Return Encoding.UTF8.GetPreamble().Concat(Encoding.UTF8.GetBytes(String.Join(vbCrLf, lines.Select(Function(l) l.Replace(" | ", vbTab))))).ToArray()
        End If
        Return Pdf(lines)
    End Function

    Public Function IsList(o As Object) As Boolean
        Return TypeOf o Is IEnumerable AndAlso TypeOf o IsNot String AndAlso TypeOf o IsNot Byte() OrElse TypeOf o Is DataTable
    End Function

    ''' <summary>One line per data row (DataTable rows, list items or the single object): "Name: value | …"; lists inside
    ''' a row follow it, indented (up to 3 levels). Pictures and byte arrays are left out.</summary>
    Public Sub AddRows(data As Object, indent As String, res As List(Of String), depth As Integer)
        If depth > 3 Then Return
        If TypeOf data Is DataView Then data = DirectCast(data, DataView).ToTable()
        Dim rows As IEnumerable = If(TypeOf data Is DataTable, DirectCast(data, DataTable).Rows, If(IsList(data), DirectCast(data, IEnumerable), {data}))
        For Each row In rows
            Dim cells As New List(Of String), lists As New List(Of Object)
            If TypeOf row Is DataRow Then
                For Each c As DataColumn In DirectCast(row, DataRow).Table.Columns
                    Dim v = DirectCast(row, DataRow)(c)
                    If TypeOf v IsNot Byte() Then cells.Add(c.ColumnName & ": " & Convert.ToString(v))
                Next
            ElseIf row Is Nothing OrElse row.GetType().IsPrimitive OrElse TypeOf row Is String OrElse TypeOf row Is Date OrElse TypeOf row Is Decimal Then
                cells.Add(Convert.ToString(row))
            Else
                For Each p In row.GetType().GetProperties(BindingFlags.Public Or BindingFlags.Instance).Where(Function(x) x.GetIndexParameters().Length = 0)
                    Dim v As Object
                    Try
                        v = p.GetValue(row, Nothing)
                    Catch ex As TargetInvocationException
                        Continue For ' a property that can't be read for this row is left out
                    End Try
                    If TypeOf v Is Byte() OrElse TypeOf v Is Global.System.Drawing.Image Then Continue For
                    ' a list, or an object of the program's own (not a framework value), is listed under the row
                    If v IsNot Nothing AndAlso (IsList(v) OrElse (v.GetType().IsClass AndAlso Not If(v.GetType().Namespace, "").StartsWith("System"))) Then lists.Add(v) Else cells.Add(p.Name & ": " & Convert.ToString(v))
                Next
            End If
            res.Add(indent & String.Join(" | ", cells))
            For Each l In lists
                AddRows(l, indent & "    ", res, depth + 1)
            Next
        Next
    End Sub

    Private Function Rtf(lines As IEnumerable(Of String)) As Byte()
        Dim sb As New StringBuilder("{\rtf1\ansi\ansicpg1252\deff0{\fonttbl{\f0 Arial;}}\fs20" & vbCrLf)
        For Each l In lines
            For Each c In l
                Select Case c
                    Case "\"c, "{"c, "}"c : sb.Append("\"c).Append(c)
                    Case ChrW(32) To ChrW(126) : sb.Append(c)
                    Case Else : sb.Append("\u").Append(AscW(c)).Append("?")
                End Select
            Next
            sb.Append("\par").Append(vbCrLf)
        Next
        Return Ansi.GetBytes(sb.Append("}").ToString())
    End Function

    Private Function Pdf(lines As IEnumerable(Of String)) As Byte()
        Const PerPage = 54, Width = 95
        Dim wrapped As New List(Of String)
        For Each l In lines
            Dim s = l.Replace(vbTab, " ")
            Do
                wrapped.Add(Left(s, Width))
                s = Mid(s, Width + 1)
            Loop While s.Length > 0
        Next
        Dim doc As New PdfDocument()
        doc.Options.CompressContentStreams = False
        doc.Options.NoCompression = True
        For start = 0 To Math.Max(wrapped.Count - 1, 0) Step PerPage
            Dim page = doc.AddPage()
            page.Width = PdfSharp.Drawing.XUnit.FromPoint(595)
            page.Height = PdfSharp.Drawing.XUnit.FromPoint(842)
            Dim font As New PdfDictionary(doc)
            font.Elements.SetName("/Type", "/Font")
            font.Elements.SetName("/Subtype", "/Type1")
            font.Elements.SetName("/BaseFont", "/Helvetica")
            font.Elements.SetName("/Encoding", "/WinAnsiEncoding")
            Dim fonts As New PdfDictionary(doc)
            fonts.Elements("/F1") = font
            page.Resources.Elements("/Font") = fonts
            Dim sb As New StringBuilder("BT /F1 10 Tf 14 TL 40 800 Td" & vbLf)
            For Each l In wrapped.Skip(start).Take(PerPage)
                sb.Append("(").Append(l.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")).Append(") Tj T*").Append(vbLf)
            Next
            sb.Append("ET")
            Dim content = page.Contents.AppendContent()
            If content.Stream Is Nothing Then content.CreateStream(Ansi.GetBytes(sb.ToString())) Else content.Stream.Value = Ansi.GetBytes(sb.ToString())
        Next
        Using ms As New System.IO.MemoryStream()
            doc.Save(ms, False)
            Return ms.ToArray()
        End Using
    End Function

End Module
