' Declares the report items of a Telerik report in the R11 namespace as fields of a class that
' derives from Telerik.Reporting.Report. The fields cover five report sections, one table, a set
' of text boxes, two shapes and two panels. None of them is assigned here, so each holds Nothing
' until something assigns it. Because every field is WithEvents, any of them can be named in a
' Handles clause on an event handler in this class.
Namespace R11
Partial Public Class Relatorio
    Inherits Telerik.Reporting.Report
    ''' <summary>
    ''' A page header section renders at the top of every page, not once per report.
    ''' </summary>
    Friend WithEvents pageHeaderSection1 As Telerik.Reporting.PageHeaderSection
    ''' <summary>
    ''' The detail section repeats once for each record of the report's data source; with no data
    ''' source it renders once.
    ''' </summary>
    Friend WithEvents detail As Telerik.Reporting.DetailSection
    ''' <summary>
    ''' Renders at the bottom of every page, after that page's detail content.
    ''' </summary>
    Friend WithEvents pageFooterSection1 As Telerik.Reporting.PageFooterSection
    ''' <summary>
    ''' A Telerik Table is a data item that can take its own data source and grow rows and columns
    ''' from it, independent of the detail section's repetition.
    ''' </summary>
    Friend WithEvents Table1 As Telerik.Reporting.Table
    ''' <summary>
    ''' With WithEvents, assigning a new instance to one of these fields detaches Handles-bound
    ''' handlers from the old object and attaches them to the new one, so replace items through the
    ''' field rather than around it.
    ''' </summary>
    Friend WithEvents TextBox2 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox8 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox10 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox12 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox14 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox16 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox18 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox20 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox22 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox24 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox26 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox28 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox30 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox32 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox34 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox36 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox9 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox17 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox25 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox13 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox29 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox33 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox56 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox59 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox63 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox66 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox69 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox72 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox75 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox78 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox81 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox84 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox87 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox90 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox93 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox96 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox67 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox79 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox91 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox85 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox99 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox102 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox105 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox108 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox111 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox114 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox117 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox139 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox57 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox60 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox6 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox92 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox4 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox94 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox1 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox95 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox38 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox98 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox39 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox100 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox40 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox101 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox41 As Telerik.Reporting.TextBox
    ''' <summary>
    ''' Unlike the numbered boxes, this one and txtDisc2 and txtDisc12 carry descriptive field
    ''' names; code in the assembly reaches items through these names, so renaming one means
    ''' updating every reference to it.
    ''' </summary>
    Friend WithEvents txtDisc1 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox103 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox11 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox104 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox58 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox106 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox73 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox107 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox83 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc2 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox109 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox19 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox110 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox61 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox112 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox74 As Telerik.Reporting.TextBox
    Friend WithEvents txtDisc12 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox153 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox97 As Telerik.Reporting.TextBox
    ''' <summary>
    ''' A report footer section renders once, after all detail records, which is where report-wide
    ''' totals can be placed.
    ''' </summary>
    Friend WithEvents ReportFooterSection1 As Telerik.Reporting.ReportFooterSection
    ''' <summary>
    ''' A report header section renders once, before the first detail record and only on the first
    ''' page.
    ''' </summary>
    Friend WithEvents ReportHeaderSection1 As Telerik.Reporting.ReportHeaderSection
    Friend WithEvents TextBox160 As Telerik.Reporting.TextBox
    ''' <summary>
    ''' A Shape item draws the figure chosen by its ShapeType, such as a line or ellipse, inside its
    ''' bounds.
    ''' </summary>
    Friend WithEvents Shape1 As Telerik.Reporting.Shape
    Friend WithEvents Shape2 As Telerik.Reporting.Shape
    Friend WithEvents TextBox163 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox161 As Telerik.Reporting.TextBox
    ''' <summary>
    ''' Friend access lets code elsewhere in the assembly set the Value of this box and of
    ''' txtOrgaoGestao before rendering.
    ''' </summary>
    Friend WithEvents txtLocalidadeEscola As Telerik.Reporting.TextBox
    Friend WithEvents TextBox159 As Telerik.Reporting.TextBox
    Friend WithEvents txtOrgaoGestao As Telerik.Reporting.TextBox
    Friend WithEvents TextBox157 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox156 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox155 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox154 As Telerik.Reporting.TextBox
    ''' <summary>
    ''' A Panel is a container whose child items are positioned relative to it, so moving or hiding
    ''' the panel affects all of them together.
    ''' </summary>
    Friend WithEvents Panel1 As Telerik.Reporting.Panel
    Friend WithEvents Panel2 As Telerik.Reporting.Panel
End Class
End Namespace
