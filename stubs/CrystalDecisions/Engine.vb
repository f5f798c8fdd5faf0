' Stand-in for Crystal Reports (CrystalDecisions.CrystalReports.Engine, .Shared, .ReportSource): the report document
' model the typed reports and their callers use. There is no .rpt layout: formula fields, sections, tables and
' subreports come into being when first asked for, and ExportToStream lists what the report was given (plain renderer).
Imports System.ComponentModel
Imports System.IO
Imports System.Text.RegularExpressions

Namespace CrystalDecisions.Shared

    Public Enum ExportFormatType
        NoFormat
        CrystalReport
        RichText
        WordForWindows
        Excel
        PortableDocFormat
        HTML32
        HTML40
        ExcelRecord
        Text
        CharacterSeparatedValues
        TabSeperatedText
        EditableRTF
        Xml
        RPTR
        ExcelWorkbook
    End Enum

    Public Enum PaperOrientation
        DefaultPaperOrientation
        Portrait
        Landscape
    End Enum

    Public Enum PaperSize
        DefaultPaperSize = 0
        PaperA3 = 8
        PaperA4 = 9
    End Enum

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

End Namespace

Namespace CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(6)
    End Class

End Namespace

Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>Items by index or name; an index or name not seen yet creates the item (no .rpt to read them from).</summary>
    Public Class OnDemandCollection(Of T)
        Implements IEnumerable(Of T)
        Private ReadOnly _items As New List(Of KeyValuePair(Of String, T))
        Private ReadOnly _create As Func(Of String, T)
        Friend Sub New(create As Func(Of String, T))
            _create = create
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As T
            Get
                While _items.Count <= index
                    Add(_items.Count.ToString())
                End While
                Return _items(index).Value
            End Get
        End Property
        Default Public ReadOnly Property Item(name As String) As T
            Get
                Dim i = _items.FindIndex(Function(p) String.Equals(p.Key, name, StringComparison.OrdinalIgnoreCase))
                Return If(i >= 0, _items(i).Value, Add(name))
            End Get
        End Property
        Private Function Add(name As String) As T
            Dim v = _create(name)
            _items.Add(New KeyValuePair(Of String, T)(name, v))
            Return v
        End Function
        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return _items.Select(Function(p) p.Value).GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class FormulaFieldDefinition
        Public Property Name As String
        Public Property Text As String = ""
    End Class

    Public Class DataDefinition
        Public ReadOnly Property FormulaFields As New OnDemandCollection(Of FormulaFieldDefinition)(Function(n) New FormulaFieldDefinition With {.Name = n})
    End Class

    Public Class Table
        Public Property Name As String
        Friend Data As Object
        Public Sub SetDataSource(val As Object)
            Data = val
        End Sub
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New OnDemandCollection(Of Table)(Function(n) New Table With {.Name = n})
    End Class

    Public Class Section
        Public Property Name As String
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New OnDemandCollection(Of Section)(Function(n) New Section With {.Name = n})
    End Class

    Public Class PrintOptions
        Public Property PaperOrientation As CrystalDecisions.Shared.PaperOrientation
        Public Property PaperSize As CrystalDecisions.Shared.PaperSize
    End Class

    ''' <summary>A report: its formula fields, parameters, table data and subreports, exported by the plain renderer.</summary>
    Public Class ReportDocument
        Inherits Component
        Private _data As Object
        Public Property Name As String
        Public ReadOnly Property DataDefinition As New DataDefinition
        Public ReadOnly Property Database As New Database
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property PrintOptions As New PrintOptions
        Public ReadOnly Property Subreports As New OnDemandCollection(Of ReportDocument)(Function(n) New ReportDocument With {.Name = n})

        Public Sub SetDataSource(val As Object)
            _data = val
        End Sub

        ''' <summary>The lines the export shows: "Field: text" per formula field (a quoted literal without its quotes),
        ''' one line per data row, then each subreport's lines.</summary>
        Public Function Lines() As List(Of String)
            Dim res As New List(Of String)
            For Each f In DataDefinition.FormulaFields
                res.Add(f.Name & ": " & Literal(f.Text))
            Next
            For Each d In {_data}.Concat(Database.Tables.Select(Function(t) t.Data))
                If TypeOf d Is DataSet Then
                    For Each t As DataTable In DirectCast(d, DataSet).Tables
                        PlainDocument.AddRows(t, "", res, 0)
                    Next
                ElseIf d IsNot Nothing Then
                    PlainDocument.AddRows(d, "", res, 0)
                End If
            Next
            For Each s In Subreports
                res.AddRange(s.Lines())
            Next
            Return res
        End Function

        ''' <summary>A formula text's value when it is a string expression of literals ('…', "…") and chr(n) joined by +;
        ''' any other formula is shown as written.</summary>
        Private Shared Function Literal(formula As String) As String
            Dim parts = Regex.Matches(formula, "\s*(?:'((?:[^']|'')*)'|""((?:[^""]|"""")*)""|chr\((\d+)\))\s*(\+|$)", RegexOptions.IgnoreCase)
            If parts.Count = 0 OrElse parts.Cast(Of Match).Sum(Function(m) m.Length) <> formula.Length Then Return formula
            Dim sb As New Text.StringBuilder
            For Each m As Match In parts
                If m.Groups(3).Success Then
                    sb.Append(ChrW(CInt(m.Groups(3).Value)))
                Else
                    sb.Append(If(m.Groups(1).Success, m.Groups(1).Value.Replace("''", "'"), m.Groups(2).Value.Replace("""""", """")))
                End If
            Next
            Return sb.ToString()
        End Function

        ''' <summary>PDF for PortableDocFormat, RTF for the Word formats, tab-separated text for the Excel formats.</summary>
        Public Function ExportToStream(formatType As CrystalDecisions.Shared.ExportFormatType) As Stream
            Return New MemoryStream(PlainDocument.Write(Lines(), formatType.ToString()))
        End Function

    End Class

    ''' <summary>Base of the typed reports; they name their .rpt resource (by default after the class), not needed here.</summary>
    Public Class ReportClass
        Inherits ReportDocument
        Public Sub New()
            Name = [GetType]().Name
        End Sub
        Public Overridable Property ResourceName As String
            Get
                Return [GetType]().Name & ".rpt"
            End Get
            Set(value As String)
            End Set
        End Property
        Public Overridable Property FullResourceName As String
            Get
                Return [GetType]().FullName & ".rpt"
            End Get
            Set(value As String)
            End Set
        End Property
        Public Overridable Property NewGenerator As Boolean
    End Class

End Namespace
