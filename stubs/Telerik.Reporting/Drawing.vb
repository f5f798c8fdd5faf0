' Stand-in for Telerik Reporting (Telerik.Reporting.Drawing): units, sizes, styles and the rules the report designs set.
Imports System.Drawing

Namespace Telerik.Reporting.Drawing

    ''' <summary>
    ''' Only four units are defined here, while Telerik's UnitType also has others such as Pixel, so
    ''' a design that uses them won't build against this stub.
    ''' </summary>
    Public Enum UnitType
        Point
        Inch
        Mm
        Cm
    End Enum

    ''' <summary>A length with its unit; Value is kept as given.</summary>
    Public Structure Unit
        Public ReadOnly Value As Double
        Public ReadOnly Type As UnitType
        Public Sub New(value As Double, type As UnitType)
            Me.Value = value : Me.Type = type
        End Sub
        Public Shared Function Cm(v As Double) As Unit
            Return New Unit(v, UnitType.Cm)
        End Function
        Public Shared Function Mm(v As Double) As Unit
            Return New Unit(v, UnitType.Mm)
        End Function
        Public Shared Function Point(v As Double) As Unit
            Return New Unit(v, UnitType.Point)
        End Function
        Public Shared Function Inch(v As Double) As Unit
            Return New Unit(v, UnitType.Inch)
        End Function
    End Structure

    Public Structure SizeU
        Public Property Width As Unit
        Public Property Height As Unit
        Public Sub New(width As Unit, height As Unit)
            Me.Width = width : Me.Height = height
        End Sub
    End Structure

    Public Structure PointU
        Public Property X As Unit
        Public Property Y As Unit
        Public Sub New(x As Unit, y As Unit)
            Me.X = x : Me.Y = y
        End Sub
    End Structure

    Public Class MarginsU
        Public Property Left As Unit
        Public Property Right As Unit
        Public Property Top As Unit
        Public Property Bottom As Unit
        Public Sub New(left As Unit, right As Unit, top As Unit, bottom As Unit)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom
        End Sub
    End Class

    Public Enum BorderType
        None
        Solid
        Dashed
        Dotted
        [Double]
        Groove
        Ridge
        Inset
        Outset
    End Enum

    Public Enum HorizontalAlign
        Left
        Center
        Right
        Justify
    End Enum

    Public Enum VerticalAlign
        Top
        Middle
        Bottom
    End Enum

    Public Enum ImageSizeMode
        AutoSize
        Center
        Normal
        ScaleProportional
        Stretch
    End Enum

    Public Enum LineStyle
        Solid
        Dashed
        Dotted
    End Enum

    ''' <summary>One value per side plus the Default that the sides start from.</summary>
    Public Class SideValues(Of T)
        ''' <summary>
        ''' In this stub, Default and the four sides are separate values, so setting Default leaves
        ''' Top, Right, Bottom and Left as they were; in Telerik, a side not set on its own follows
        ''' Default.
        ''' </summary>
        Public Property [Default] As T
        Public Property Top As T
        Public Property Right As T
        Public Property Bottom As T
        Public Property Left As T
    End Class

    Public Class BorderStyle
        Inherits SideValues(Of BorderType)
    End Class

    Public Class BorderColor
        Inherits SideValues(Of Color)
    End Class

    Public Class BorderWidth
        Inherits SideValues(Of Unit)
    End Class

    Public Class Padding
        Inherits SideValues(Of Unit)
    End Class

    Public Class Font
        Public Property Name As String = "Arial"
        Public Property Size As Unit = Unit.Point(10)
        Public Property Bold As Boolean
        Public Property Underline As Boolean
    End Class

    ''' <summary>
    ''' In this stub, each value is stored on the item alone; unlike Telerik, nothing is taken from
    ''' a parent item or from the report's StyleSheet rules.
    ''' </summary>
    Public Class Style
        Public Property Visible As Boolean = True
        Public Property Color As Color
        Public Property BackgroundColor As Color
        Public Property TextAlign As HorizontalAlign
        Public Property VerticalAlign As VerticalAlign
        Public Property LineWidth As Unit
        Public Property LineStyle As LineStyle
        Public ReadOnly Property Font As New Font
        Public ReadOnly Property BorderStyle As New BorderStyle
        Public ReadOnly Property BorderColor As New BorderColor
        Public ReadOnly Property BorderWidth As New BorderWidth
        Public ReadOnly Property Padding As New Padding
    End Class

    Public Interface ISelector
    End Interface

    Public Class TypeSelector
        Implements ISelector
        Public Property Type As Type
        Public Sub New(type As Type)
            Me.Type = type
        End Sub
    End Class

    Public Class StyleRule
        Public ReadOnly Property Selectors As New List(Of ISelector)
        Public ReadOnly Property Style As New Style
    End Class

    ''' <summary>Conditional formatting: Style applies when every filter holds.</summary>
    Public Class FormattingRule
        Public ReadOnly Property Filters As New List(Of Telerik.Reporting.Filter)
        Public ReadOnly Property Style As New Style
    End Class

End Namespace

Namespace Telerik.Reporting.Drawing.Shapes

    Public Enum LineDirection
        NS
        EW
        NW
        NE
    End Enum

    Public MustInherit Class ShapeBase
    End Class

    Public Class LineShape
        Inherits ShapeBase
        Public Property Direction As LineDirection
        Public Sub New(direction As LineDirection)
            Me.Direction = direction
        End Sub
    End Class

End Namespace
