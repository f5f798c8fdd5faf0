<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SeleccaoModulo
    Inherits Gizmox.WebGUI.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the UserControl Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the UserControl Designer
    'It can be modified using the UserControl Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.DGSeleccaoModulo = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtModulo = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.NotasPorModulo1 = New TelsaTra.NotasPorModulo()
        Me.SuspendLayout()
        '
        'DGSeleccaoModulo
        '
        Me.DGSeleccaoModulo.AllowUserToAddRows = False
        Me.DGSeleccaoModulo.AllowUserToDeleteRows = False
        Me.DGSeleccaoModulo.AllowUserToResizeColumns = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGSeleccaoModulo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGSeleccaoModulo.AutoSizeColumnsMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGSeleccaoModulo.BackgroundColor = System.Drawing.Color.White
        Me.DGSeleccaoModulo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGSeleccaoModulo.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.DGSeleccaoModulo.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGSeleccaoModulo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGSeleccaoModulo.ColumnHeadersHeight = 26
        Me.DGSeleccaoModulo.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtModulo})
        Me.DGSeleccaoModulo.DisableNavigation = True
        Me.DGSeleccaoModulo.Dock = Gizmox.WebGUI.Forms.DockStyle.Left
        Me.DGSeleccaoModulo.Location = New System.Drawing.Point(0, 0)
        Me.DGSeleccaoModulo.Name = "DGSeleccaoModulo"
        Me.DGSeleccaoModulo.ReadOnly = True
        Me.DGSeleccaoModulo.RowHeadersVisible = False
        Me.DGSeleccaoModulo.RowHeadersWidthSizeMode = Gizmox.WebGUI.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGSeleccaoModulo.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGSeleccaoModulo.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGSeleccaoModulo.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGSeleccaoModulo.Size = New System.Drawing.Size(180, 365)
        Me.DGSeleccaoModulo.TabIndex = 0
        Me.DGSeleccaoModulo.UseInternalPaging = False
        '
        'dgtModulo
        '
        Me.dgtModulo.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle4.Padding = New Gizmox.WebGUI.Forms.Padding(5, 0, 20, 0)
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgtModulo.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgtModulo.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtModulo.HeaderText = "Módulo"
        Me.dgtModulo.MinimumWidth = 162
        Me.dgtModulo.Name = "dgtModulo"
        Me.dgtModulo.ReadOnly = True
        Me.dgtModulo.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtModulo.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtModulo.Width = 162
        '
        'NotasPorModulo1
        '
        Me.NotasPorModulo1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.NotasPorModulo1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.NotasPorModulo1.Location = New System.Drawing.Point(183, 0)
        Me.NotasPorModulo1.Name = "NotasPorModulo1"
        Me.NotasPorModulo1.Size = New System.Drawing.Size(785, 365)
        Me.NotasPorModulo1.TabIndex = 1
        '
        'SeleccaoModulo
        '
        Me.Controls.Add(Me.NotasPorModulo1)
        Me.Controls.Add(Me.DGSeleccaoModulo)
        Me.Size = New System.Drawing.Size(968, 365)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DGSeleccaoModulo As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtModulo As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NotasPorModulo1 As NotasPorModulo
End Class
