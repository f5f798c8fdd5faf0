<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SeleccionarAlunoSintesesSecundario
    Inherits GalmelioMais.Core.Web.UserControlBase

    'Control overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Control Designer
    'It can be modified using the Control Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.DGSeleccionarAlunoSinteses = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtNº = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtProc = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtNome = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.empty = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        CType(Me.DGSeleccionarAlunoSinteses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGSeleccionarAlunoSinteses
        '
        Me.DGSeleccionarAlunoSinteses.AllowUserToAddRows = False
        Me.DGSeleccionarAlunoSinteses.AllowUserToDeleteRows = False
        Me.DGSeleccionarAlunoSinteses.AllowUserToResizeColumns = False
        Me.DGSeleccionarAlunoSinteses.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGSeleccionarAlunoSinteses.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGSeleccionarAlunoSinteses.Anchor = CType(0, Gizmox.WebGUI.Forms.AnchorStyles)
        Me.DGSeleccionarAlunoSinteses.AutoSizeColumnsMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGSeleccionarAlunoSinteses.BackgroundColor = System.Drawing.Color.White
        Me.DGSeleccionarAlunoSinteses.BorderColor = System.Drawing.Color.Gainsboro
        Me.DGSeleccionarAlunoSinteses.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.DGSeleccionarAlunoSinteses.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle4.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGSeleccionarAlunoSinteses.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DGSeleccionarAlunoSinteses.ColumnHeadersHeight = 26
        Me.DGSeleccionarAlunoSinteses.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtNº, Me.dgtProc, Me.dgtNome, Me.empty})
        Me.DGSeleccionarAlunoSinteses.DisableNavigation = True
        Me.DGSeleccionarAlunoSinteses.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.DGSeleccionarAlunoSinteses.ItemsPerPage = 30
        Me.DGSeleccionarAlunoSinteses.Location = New System.Drawing.Point(0, 0)
        Me.DGSeleccionarAlunoSinteses.Name = "DGSeleccionarAlunoSinteses"
        Me.DGSeleccionarAlunoSinteses.ReadOnly = True
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(181, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGSeleccionarAlunoSinteses.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGSeleccionarAlunoSinteses.RowHeadersVisible = False
        Me.DGSeleccionarAlunoSinteses.RowHeadersWidth = 50
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGSeleccionarAlunoSinteses.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGSeleccionarAlunoSinteses.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGSeleccionarAlunoSinteses.SelectionMode = Gizmox.WebGUI.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGSeleccionarAlunoSinteses.Size = New System.Drawing.Size(325, 390)
        Me.DGSeleccionarAlunoSinteses.TabIndex = 0
        Me.DGSeleccionarAlunoSinteses.UseInternalPaging = False
        '
        'dgtNº
        '
        Me.dgtNº.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.dgtNº.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgtNº.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtNº.HeaderText = "Nº"
        Me.dgtNº.Name = "dgtNº"
        Me.dgtNº.ReadOnly = True
        Me.dgtNº.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtNº.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtNº.Width = 45
        '
        'dgtProc
        '
        Me.dgtProc.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle7.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle7.Padding = New Gizmox.WebGUI.Forms.Padding(0, 0, 3, 0)
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.dgtProc.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgtProc.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtProc.HeaderText = "Proc"
        Me.dgtProc.Name = "dgtProc"
        Me.dgtProc.ReadOnly = True
        Me.dgtProc.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtProc.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtProc.Width = 45
        '
        'dgtNome
        '
        Me.dgtNome.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.Padding = New Gizmox.WebGUI.Forms.Padding(5, 0, 5, 0)
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.dgtNome.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgtNome.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtNome.HeaderText = "Nome"
        Me.dgtNome.Name = "dgtNome"
        Me.dgtNome.ReadOnly = True
        Me.dgtNome.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtNome.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtNome.Width = 224
        '
        'empty
        '
        Me.empty.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        Me.empty.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.empty.HeaderText = " "
        Me.empty.Name = "empty"
        Me.empty.ReadOnly = True
        Me.empty.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.empty.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.empty.Width = 20
        '
        'SeleccionarAlunoSintesesSecundario
        '
        Me.Controls.Add(Me.DGSeleccionarAlunoSinteses)
        Me.Size = New System.Drawing.Size(325, 390)
        CType(Me.DGSeleccionarAlunoSinteses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGSeleccionarAlunoSinteses As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtNº As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtNome As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtProc As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents empty As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
End Class
