' Stand-in for Telerik Reporting (Telerik.Reporting): the report object model that the report designs build.
Imports System.ComponentModel
Imports Telerik.Reporting.Drawing

Namespace Telerik.Reporting

    Public Enum DockingStyle
        None
        Top
        Bottom
        Left
        Right
        Fill
    End Enum

    <Flags>
    Public Enum AnchoringStyles
        None = 0
        Top = 1
        Bottom = 2
        Left = 4
        Right = 8
    End Enum

    Public Enum PageBreak
        None
        Before
        After
        BeforeAndAfter
    End Enum

    Public Enum GroupKeepTogether
        None
        FirstDetail
        All
    End Enum

    Public Enum FilterOperator
        Equal
        NotEqual
        GreaterThan
        GreaterOrEqual
        LessThan
        LessOrEqual
        [Like]
        NotLike
        [In]
        NotIn
        TopN
        BottomN
    End Enum

    Public Class Filter
        Public Property Expression As String
        Public Property [Operator] As FilterOperator
        Public Property Value As String
        Public Sub New(expression As String, [operator] As FilterOperator, value As String)
            Me.Expression = expression : Me.Operator = [operator] : Me.Value = value
        End Sub
    End Class

    ''' <summary>Binds a property (PropertyPath, e.g. "Value", "DataSource") to an expression.</summary>
    Public Class Binding
        Public Property PropertyPath As String
        Public Property Expression As String
        Public Sub New(propertyPath As String, expression As String)
            Me.PropertyPath = propertyPath : Me.Expression = expression
        End Sub
    End Class

    Public Class Grouping
        Public Property Expression As String
        Public Sub New(expression As String)
            Me.Expression = expression
        End Sub
    End Class

    ''' <summary>The items of a container; adding an item makes the container its Parent.</summary>
    Public Class ItemCollection
        Inherits ObjectModel.Collection(Of ReportItemBase)
        Private ReadOnly _owner As ReportItemBase
        Public Sub New(owner As ReportItemBase)
            _owner = owner
        End Sub
        Public Sub AddRange(items As IEnumerable(Of ReportItemBase))
            For Each i In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As ReportItemBase)
            item.Parent = _owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public MustInherit Class ReportItemBase
        Inherits Component
        Public Sub New()
            Items = New ItemCollection(Me)
        End Sub
        Public Property Name As String
        Public Property StyleName As String
        Public Property Visible As Boolean = True
        Public Property PageBreak As PageBreak
        Public Property Parent As ReportItemBase
        Public ReadOnly Property Style As New Style
        Public ReadOnly Property Items As ItemCollection
        Public ReadOnly Property ConditionalFormatting As New List(Of FormattingRule)
        Public ReadOnly Property Bindings As New List(Of Binding)
    End Class

    Public MustInherit Class ReportItem
        Inherits ReportItemBase
        Public Property Location As PointU
        Public Property Size As SizeU
        Public Property Docking As DockingStyle
        Public Property Anchoring As AnchoringStyles
        Public Property KeepTogether As Boolean = True
        Public Property Width As Unit
            Get
                Return Size.Width
            End Get
            Set(value As Unit)
                Size = New SizeU(value, Size.Height)
            End Set
        End Property
        Public Property Height As Unit
            Get
                Return Size.Height
            End Get
            Set(value As Unit)
                Size = New SizeU(Size.Width, value)
            End Set
        End Property
    End Class

    Public MustInherit Class TextItemBase
        Inherits ReportItem
        Public Property Value As String = ""
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property TextWrap As Boolean = True
        Public Property Angle As Double
    End Class

    Public Class TextBox
        Inherits TextItemBase
        Public Property Format As String = ""
    End Class

    ''' <summary>A text box whose Value is HTML; the renderer prints its text without the tags.</summary>
    Public Class HtmlTextBox
        Inherits TextItemBase
    End Class

    Public Class PictureBox
        Inherits ReportItem
        Public Property Value As Object
        Public Property Sizing As ImageSizeMode
    End Class

    Public Class Panel
        Inherits ReportItem
    End Class

    Public Class Shape
        Inherits ReportItem
        Public Property ShapeType As Shapes.ShapeBase
    End Class

    Public Class SubReport
        Inherits ReportItem
        Public Property ReportSource As ReportSource
    End Class

    Public MustInherit Class DataItem
        Inherits ReportItem
        Public Property DataSource As Object
        Public ReadOnly Property Filters As New List(Of Filter)
    End Class

    Public Class TableBodyColumn
        Public Property Width As Unit
        Public Sub New(width As Unit)
            Me.Width = width
        End Sub
    End Class

    Public Class TableBodyRow
        Public Property Height As Unit
        Public Sub New(height As Unit)
            Me.Height = height
        End Sub
    End Class

    Public Class TableBody
        Private ReadOnly _cells As New Dictionary(Of Tuple(Of Integer, Integer), ReportItemBase)
        Public ReadOnly Property Columns As New List(Of TableBodyColumn)
        Public ReadOnly Property Rows As New List(Of TableBodyRow)
        ''' <summary>
        ''' This stub ignores rowSpan and columnSpan, unlike Telerik, where the cell is merged over
        ''' that many rows and columns; the item is kept only under its top-left position, and a
        ''' second call for the same position replaces it.
        ''' </summary>
        Public Sub SetCellContent(rowIndex As Integer, columnIndex As Integer, item As ReportItemBase, Optional rowSpan As Integer = 1, Optional columnSpan As Integer = 1)
            _cells(Tuple.Create(rowIndex, columnIndex)) = item
        End Sub
    End Class

    Public Class TableGroup
        Public Property Name As String
        Public Property ReportItem As ReportItemBase
        Public ReadOnly Property ChildGroups As New List(Of TableGroup)
        Public ReadOnly Property Groupings As New List(Of Grouping)
        Public ReadOnly Property Filters As New List(Of Filter)
    End Class

    ''' <summary>A table: its cells are in Body, and its rows repeat over DataSource.</summary>
    Public Class Table
        Inherits DataItem
        Public ReadOnly Property Body As New TableBody
        Public ReadOnly Property ColumnGroups As New List(Of TableGroup)
        Public ReadOnly Property RowGroups As New List(Of TableGroup)
        Public Property ColumnHeadersPrintOnEveryPage As Boolean
    End Class

    Public MustInherit Class SectionBase
        Inherits ReportItemBase
        Public Property Height As Unit
        Public Property KeepTogether As Boolean = True
    End Class

    Public Class PageHeaderSection
        Inherits SectionBase
        Public Property PrintOnFirstPage As Boolean = True
        Public Property PrintOnLastPage As Boolean = True
    End Class

    Public Class PageFooterSection
        Inherits SectionBase
        Public Property PrintOnFirstPage As Boolean = True
        Public Property PrintOnLastPage As Boolean = True
    End Class

    Public Class ReportHeaderSection
        Inherits SectionBase
    End Class

    Public Class ReportFooterSection
        Inherits SectionBase
    End Class

    Public Class DetailSection
        Inherits SectionBase
    End Class

    Public Class GroupHeaderSection
        Inherits SectionBase
        Public Property PrintOnEveryPage As Boolean
    End Class

    Public Class GroupFooterSection
        Inherits SectionBase
        Public Property PrintOnEveryPage As Boolean
    End Class

    Public Class Group
        Public Property Name As String
        Public Property GroupHeader As GroupHeaderSection
        Public Property GroupFooter As GroupFooterSection
        Public Property GroupKeepTogether As GroupKeepTogether
        Public ReadOnly Property Groupings As New List(Of Grouping)
        Public ReadOnly Property Filters As New List(Of Filter)
    End Class

    ''' <summary>A data source whose DataSource is an object, a list or (at design time) only a Type.</summary>
    Public Class ObjectDataSource
        Inherits Component
        Public Property Name As String
        Public Property DataSource As Object
    End Class

    Public Class PageSettings
        Public Property Landscape As Boolean
        Public Property PaperKind As Global.System.Drawing.Printing.PaperKind = Global.System.Drawing.Printing.PaperKind.A4
        Public Property Margins As MarginsU
    End Class

    Public MustInherit Class ReportSource
    End Class

    Public Class InstanceReportSource
        Inherits ReportSource
        Public Property ReportDocument As Report
    End Class

    ''' <summary>A report: its sections are in Items; DataSource gives the rows of the detail section.</summary>
    Public Class Report
        Inherits ReportItemBase
        Implements ISupportInitialize
        Public Property DataSource As Object
        Public Property Width As Unit
        Public ReadOnly Property Groups As New List(Of Group)
        Public ReadOnly Property StyleSheet As New List(Of StyleRule)
        Public ReadOnly Property PageSettings As New PageSettings
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
