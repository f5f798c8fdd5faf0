Imports System.Text
Imports System.Text.RegularExpressions
Imports Telerik.Reporting
Imports Telerik.Reporting.Processing

''' <summary>
''' Renders a report as PDF through the Telerik stand-in and reads back the text its pages show.
''' </summary>
Friend Module Render
    Public Function Pdf(rpt As Report) As Byte()
        Return New ReportProcessor().RenderReport("PDF", New InstanceReportSource With {.ReportDocument = rpt}, Nothing).DocumentBytes
    End Function

    ''' <summary>The "(…) Tj" strings of the PDF's pages, unescaped and joined (a wrapped line reads whole again).</summary>
    Public Function Texto(pdfBytes As Byte()) As String
        Assert.Equal("%PDF", Encoding.ASCII.GetString(pdfBytes, 0, 4))
        Dim s = Encoding.GetEncoding(1252).GetString(pdfBytes)
        Dim sb As New StringBuilder
        For Each m As Match In Regex.Matches(s, "\(((?:\\.|[^\\)])*)\) Tj")
            sb.Append(Regex.Replace(m.Groups(1).Value, "\\(.)", "$1"))
        Next
        Return sb.ToString()
    End Function

    Public Function Texto(rpt As Report) As String
        Return Texto(Pdf(rpt))
    End Function

    Public Sub Contem(texto As String, ParamArray valores As String())
        For Each v In valores
            Assert.Contains(v, texto)
        Next
    End Sub

    ''' <summary>A table with the given columns (all text) and rows.</summary>
    Public Function Tabela(colunas As String(), ParamArray linhas As Object()()) As DataTable
        Dim dt As New DataTable
        For Each c In colunas
            dt.Columns.Add(c, GetType(String))
        Next
        For Each l In linhas
            dt.Rows.Add(l)
        Next
        Return dt
    End Function
End Module
