<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OrdemTrabalhos
    Inherits Gizmox.WebGUI.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.DGOrdemTrabalhos = New Gizmox.WebGUI.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.BtApagar = New Gizmox.WebGUI.Forms.Button()
        Me.BtNovo = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip(Me.components)
        CType(Me.DGOrdemTrabalhos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGOrdemTrabalhos
        '
        Me.DGOrdemTrabalhos.AllowUserToAddRows = False
        Me.DGOrdemTrabalhos.AllowUserToDeleteRows = False
        Me.DGOrdemTrabalhos.AllowUserToResizeColumns = False
        Me.DGOrdemTrabalhos.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGOrdemTrabalhos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGOrdemTrabalhos.Anchor = CType(0, Gizmox.WebGUI.Forms.AnchorStyles)
        Me.DGOrdemTrabalhos.BackgroundColor = System.Drawing.Color.White
        Me.DGOrdemTrabalhos.BorderColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.DGOrdemTrabalhos.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.DGOrdemTrabalhos.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGOrdemTrabalhos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGOrdemTrabalhos.ColumnHeadersHeight = 26
        Me.DGOrdemTrabalhos.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1})
        Me.DGOrdemTrabalhos.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.DGOrdemTrabalhos.Location = New System.Drawing.Point(0, 0)
        Me.DGOrdemTrabalhos.Name = "DGOrdemTrabalhos"
        Me.DGOrdemTrabalhos.RowHeadersVisible = False
        Me.DGOrdemTrabalhos.RowHeadersWidth = 50
        DataGridViewCellStyle3.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGOrdemTrabalhos.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGOrdemTrabalhos.Size = New System.Drawing.Size(250, 266)
        Me.DGOrdemTrabalhos.TabIndex = 0
        Me.DGOrdemTrabalhos.UseInternalPaging = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn1.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DataGridViewTextBoxColumn1.HeaderText = "Ordem de Trabalhos"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewTextBoxColumn1.Width = 230
        '
        'BtApagar
        '
        Me.BtApagar.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.BtApagar.BackColor = System.Drawing.Color.White
        Me.BtApagar.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.None
        Me.BtApagar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtApagar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.BtApagar.Location = New System.Drawing.Point(203, 1)
        Me.BtApagar.Name = "BtApagar"
        Me.BtApagar.Size = New System.Drawing.Size(23, 25)
        Me.BtApagar.TabIndex = 1
        Me.BtApagar.Text = "X"
        Me.ToolTip1.SetToolTip(Me.BtApagar, "Apagar Item da Ordem de Trabalho")
        '
        'BtNovo
        '
        Me.BtNovo.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.BtNovo.BackColor = System.Drawing.Color.White
        Me.BtNovo.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.None
        Me.BtNovo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtNovo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.BtNovo.Location = New System.Drawing.Point(226, 1)
        Me.BtNovo.Name = "BtNovo"
        Me.BtNovo.Size = New System.Drawing.Size(23, 25)
        Me.BtNovo.TabIndex = 1
        Me.BtNovo.Text = "+"
        Me.ToolTip1.SetToolTip(Me.BtNovo, "Registar Item da Ordem Trabalho")
        '
        'OrdemTrabalhos
        '
        Me.Controls.Add(Me.BtNovo)
        Me.Controls.Add(Me.BtApagar)
        Me.Controls.Add(Me.DGOrdemTrabalhos)
        Me.Size = New System.Drawing.Size(250, 266)
        CType(Me.DGOrdemTrabalhos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGOrdemTrabalhos As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtApagar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents BtNovo As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip

End Class
