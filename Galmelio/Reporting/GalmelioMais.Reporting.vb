' The maker's reporting helpers: GalmelioMais.Reporting renders a Telerik report to a file's bytes; the Crystal helpers
' (in GalmelioMais.Core.Web.Extensions, where the report screens find them) fill formula fields with Crystal literals.
Imports System.Globalization
Imports System.Runtime.CompilerServices
Imports CrystalDecisions.CrystalReports.Engine
Imports Telerik.Reporting
Imports Telerik.Reporting.Processing

Namespace GalmelioMais.Reporting

    Public Module ReportingExtensions

        ''' <summary>The report rendered as PDF.</summary>
        <Extension()>
        Public Function ToPDF(report As Report) As Byte()
            Return Render(report, "PDF")
        End Function

        ''' <summary>The report rendered for Word (DOCX rendering extension).</summary>
        <Extension()>
        Public Function ToWord2007(report As Report) As Byte()
            Return Render(report, "DOCX")
        End Function

        Private Function Render(report As Report, format As String) As Byte()
            Dim source As New InstanceReportSource With {.ReportDocument = report}
            Return New ReportProcessor().RenderReport(format, source, Nothing).DocumentBytes
        End Function

    End Module

End Namespace

Namespace GalmelioMais.Core.Web.Extensions

    ''' <summary>Crystal report helpers; the report screens reach them through GalmelioMais.Core.Web.Extensions.</summary>
    Public Module CrystalReportExtensions

        ''' <summary>Sets the formula field to the value as a Crystal literal (text quoted, dates as DateTime(…)).</summary>
        <Extension()>
        Public Sub SetFormula(Of T)(report As ReportDocument, name As String, value As T)
            report.DataDefinition.FormulaFields(name).Text = ToCrystalLiteral(value)
        End Sub

        Private Function ToCrystalLiteral(value As Object) As String
            If value Is Nothing Then Return "''"
            If TypeOf value Is Date Then
                Dim d = DirectCast(value, Date)
                Return String.Format("DateTime({0},{1},{2},{3},{4},{5})", d.Year, d.Month, d.Day, d.Hour, d.Minute, d.Second)
            End If
            If TypeOf value Is Boolean Then Return If(DirectCast(value, Boolean), "true", "false")
            If TypeOf value Is IConvertible AndAlso TypeOf value IsNot String AndAlso TypeOf value IsNot Char Then
                Return Convert.ToString(value, CultureInfo.InvariantCulture)
            End If
            Return "'" & value.ToString().Replace("'", "''") & "'"
        End Function

        ''' <summary>The text as a Crystal string literal ('…', an apostrophe doubled), for a formula field's Text.</summary>
        <Extension()>
        Public Function ToCrystal(value As String) As String
            Return ToCrystalLiteral(If(value, ""))
        End Function

    End Module

End Namespace
