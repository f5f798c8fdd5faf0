Partial Class AssuntosTratadosDeliberados
    Inherits Telerik.Reporting.Report

    Private Sub InitializeComponent()
        Dim StyleRule1 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule()
        Dim group1 As Telerik.Reporting.Group = New Telerik.Reporting.Group()
        Me.groupHeaderSection1 = New Telerik.Reporting.GroupHeaderSection()
        Me.detail = New Telerik.Reporting.DetailSection()
        Me.txtAssuntosDeliberacoes = New Telerik.Reporting.TextBox()
        Me.ObjectDataSource1 = New Telerik.Reporting.ObjectDataSource()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'groupHeaderSection1: the acta's text is the same on every row, so it prints once per text
        '
        Me.groupHeaderSection1.Height = Telerik.Reporting.Drawing.Unit.Cm(0.6R)
        Me.groupHeaderSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.txtAssuntosDeliberacoes})
        Me.groupHeaderSection1.Name = "groupHeaderSection1"
        '
        'detail
        '
        Me.detail.Height = Telerik.Reporting.Drawing.Unit.Cm(0R)
        Me.detail.Name = "detail"
        '
        'txtAssuntosDeliberacoes
        '
        Me.txtAssuntosDeliberacoes.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(0.0R))
        Me.txtAssuntosDeliberacoes.Name = "txtAssuntosDeliberacoes"
        Me.txtAssuntosDeliberacoes.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(19.0R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.txtAssuntosDeliberacoes.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(10.0R)
        Me.txtAssuntosDeliberacoes.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtAssuntosDeliberacoes.Value = "= Fields.AssuntosDeliberacoes"
        '
        'ObjectDataSource1
        '
        Me.ObjectDataSource1.DataSource = GetType(Global.Relatorios.Recorrente.AssuntosTratadosDeliberados.Formula)
        Me.ObjectDataSource1.Name = "ObjectDataSource1"
        '
        'AssuntosTratadosDeliberados
        '
        Me.DataSource = Me.ObjectDataSource1
        group1.GroupHeader = Me.groupHeaderSection1
        group1.Groupings.Add(New Telerik.Reporting.Grouping("= Fields.AssuntosDeliberacoes"))
        group1.Name = "group1"
        Me.Groups.AddRange(New Telerik.Reporting.Group() {group1})
        Me.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.groupHeaderSection1, Me.detail})
        Me.Name = "AssuntosTratadosDeliberados"
        Me.PageSettings.Landscape = False
        Me.PageSettings.Margins = New Telerik.Reporting.Drawing.MarginsU(Telerik.Reporting.Drawing.Unit.Mm(10R), Telerik.Reporting.Drawing.Unit.Mm(10R), Telerik.Reporting.Drawing.Unit.Mm(10R), Telerik.Reporting.Drawing.Unit.Mm(10R))
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        StyleRule1.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.TypeSelector(GetType(Telerik.Reporting.TextItemBase)), New Telerik.Reporting.Drawing.TypeSelector(GetType(Telerik.Reporting.HtmlTextBox))})
        StyleRule1.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(2R)
        StyleRule1.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(2R)
        Me.StyleSheet.AddRange(New Telerik.Reporting.Drawing.StyleRule() {StyleRule1})
        Me.Width = Telerik.Reporting.Drawing.Unit.Cm(19.0R)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
    Friend WithEvents groupHeaderSection1 As Telerik.Reporting.GroupHeaderSection
    Friend WithEvents detail As Telerik.Reporting.DetailSection
    Friend WithEvents txtAssuntosDeliberacoes As Telerik.Reporting.TextBox
    Friend WithEvents ObjectDataSource1 As Telerik.Reporting.ObjectDataSource
End Class
