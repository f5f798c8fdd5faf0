Imports Gizmox.WebGUI.Forms


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MarcacaoFaltasporDisciplina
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
        Dim DataGridViewCellStyle5 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.DGFaltasPorDisciplina = New Gizmox.WebGUI.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn2 = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn3 = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn4 = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.MexeuLinha = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.FlowLayoutPanel1 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Me.CmbData = New Gizmox.WebGUI.Forms.ComboBox()
        Me.CmbDisciplina = New Gizmox.WebGUI.Forms.ComboBox()
        Me.CmbTempo = New Gizmox.WebGUI.Forms.ComboBox()
        Me.CmbTipoFalta = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Splitter1 = New Gizmox.WebGUI.Forms.Splitter()
        Me.BtApagar = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.btAddFalta = New Gizmox.WebGUI.Forms.Button()
        CType(Me.DGFaltasPorDisciplina, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGFaltasPorDisciplina
        '
        Me.DGFaltasPorDisciplina.AllowDrag = False
        Me.DGFaltasPorDisciplina.AllowUserToAddRows = False
        Me.DGFaltasPorDisciplina.AllowUserToResizeColumns = False
        Me.DGFaltasPorDisciplina.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGFaltasPorDisciplina.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DGFaltasPorDisciplina.BackgroundColor = System.Drawing.Color.White
        Me.DGFaltasPorDisciplina.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.WhiteSmoke)
        Me.DGFaltasPorDisciplina.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.DGFaltasPorDisciplina.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle6.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGFaltasPorDisciplina.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DGFaltasPorDisciplina.ColumnHeadersHeight = 26
        Me.DGFaltasPorDisciplina.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewCheckBoxColumn1, Me.DataGridViewCheckBoxColumn2, Me.DataGridViewCheckBoxColumn3, Me.DataGridViewCheckBoxColumn4, Me.MexeuLinha})
        Me.DGFaltasPorDisciplina.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGFaltasPorDisciplina.ItemsPerPage = 30
        Me.DGFaltasPorDisciplina.Location = New System.Drawing.Point(0, 25)
        Me.DGFaltasPorDisciplina.Name = "DGFaltasPorDisciplina"
        Me.DGFaltasPorDisciplina.RowHeadersVisible = False
        Me.DGFaltasPorDisciplina.RowHeadersWidth = 50
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGFaltasPorDisciplina.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGFaltasPorDisciplina.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGFaltasPorDisciplina.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGFaltasPorDisciplina.Size = New System.Drawing.Size(546, 210)
        Me.DGFaltasPorDisciplina.TabIndex = 3
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn1.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.Width = 75
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle3.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 3, 0)
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn2.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DataGridViewTextBoxColumn2.HeaderText = "Disciplina"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.Width = 277
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn3.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DataGridViewTextBoxColumn3.HeaderText = "Tempos"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.Width = 65
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewCheckBoxColumn1.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DataGridViewCheckBoxColumn1.HeaderText = "FI"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn1.Width = 30
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewCheckBoxColumn2.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DataGridViewCheckBoxColumn2.HeaderText = "FJ"
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn2.Width = 30
        '
        'DataGridViewCheckBoxColumn3
        '
        Me.DataGridViewCheckBoxColumn3.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewCheckBoxColumn3.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DataGridViewCheckBoxColumn3.HeaderText = "FM"
        Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
        Me.DataGridViewCheckBoxColumn3.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn3.Width = 30
        '
        'DataGridViewCheckBoxColumn4
        '
        Me.DataGridViewCheckBoxColumn4.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewCheckBoxColumn4.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DataGridViewCheckBoxColumn4.HeaderText = "FD"
        Me.DataGridViewCheckBoxColumn4.Name = "DataGridViewCheckBoxColumn4"
        Me.DataGridViewCheckBoxColumn4.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn4.Width = 30
        '
        'MexeuLinha
        '
        Me.MexeuLinha.DataPropertyName = "MexeuLinha"
        Me.MexeuLinha.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.MexeuLinha.HeaderText = "MexeuLinha"
        Me.MexeuLinha.Name = "MexeuLinha"
        Me.MexeuLinha.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.MexeuLinha.Visible = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.[None]
        Me.FlowLayoutPanel1.Controls.Add(Me.CmbData)
        Me.FlowLayoutPanel1.Controls.Add(Me.CmbDisciplina)
        Me.FlowLayoutPanel1.Controls.Add(Me.CmbTempo)
        Me.FlowLayoutPanel1.Controls.Add(Me.CmbTipoFalta)
        Me.FlowLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(546, 22)
        Me.FlowLayoutPanel1.TabIndex = 4
        Me.FlowLayoutPanel1.WrapContents = False
        '
        'CmbData
        '
        Me.CmbData.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbData.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.CmbData.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbData.ForeColor = System.Drawing.Color.Gray
        Me.CmbData.Location = New System.Drawing.Point(3, 3)
        Me.CmbData.Name = "CmbData"
        Me.CmbData.Size = New System.Drawing.Size(75, 21)
        Me.CmbData.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.CmbData, "Filtrar Por Data")
        '
        'CmbDisciplina
        '
        Me.CmbDisciplina.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbDisciplina.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.CmbDisciplina.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbDisciplina.ForeColor = System.Drawing.Color.Gray
        Me.CmbDisciplina.Location = New System.Drawing.Point(84, 3)
        Me.CmbDisciplina.Margin = New Gizmox.WebGUI.Forms.Padding(2, 0, 0, 0)
        Me.CmbDisciplina.Name = "CmbDisciplina"
        Me.CmbDisciplina.Size = New System.Drawing.Size(274, 21)
        Me.CmbDisciplina.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.CmbDisciplina, "Filtrar Por Disciplina")
        '
        'CmbTempo
        '
        Me.CmbTempo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbTempo.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.CmbTempo.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbTempo.ForeColor = System.Drawing.Color.Gray
        Me.CmbTempo.Location = New System.Drawing.Point(364, 3)
        Me.CmbTempo.Margin = New Gizmox.WebGUI.Forms.Padding(2, 0, 0, 0)
        Me.CmbTempo.Name = "CmbTempo"
        Me.CmbTempo.Size = New System.Drawing.Size(65, 21)
        Me.CmbTempo.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.CmbTempo, "Filtrar Por Tempo Lectivo")
        '
        'CmbTipoFalta
        '
        Me.CmbTipoFalta.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbTipoFalta.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.CmbTipoFalta.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoFalta.ForeColor = System.Drawing.Color.Gray
        Me.CmbTipoFalta.Location = New System.Drawing.Point(435, 3)
        Me.CmbTipoFalta.Margin = New Gizmox.WebGUI.Forms.Padding(34, 0, 0, 0)
        Me.CmbTipoFalta.Name = "CmbTipoFalta"
        Me.CmbTipoFalta.Size = New System.Drawing.Size(70, 21)
        Me.CmbTipoFalta.TabIndex = 0
        '
        'Splitter1
        '
        Me.Splitter1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 22)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(546, 3)
        Me.Splitter1.TabIndex = 5
        Me.Splitter1.TabStop = False
        '
        'BtApagar
        '
        Me.BtApagar.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.BtApagar.BackColor = System.Drawing.Color.White
        Me.BtApagar.CustomTemplate = "BtApagar_Style"
        Me.BtApagar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtApagar.ForeColor = System.Drawing.Color.Blue
        Me.BtApagar.Location = New System.Drawing.Point(328, 25)
        Me.BtApagar.Name = "BtApagar"
        Me.BtApagar.Size = New System.Drawing.Size(23, 25)
        Me.BtApagar.TabIndex = 0
        Me.BtApagar.Text = "X"
        Me.ToolTip1.SetToolTip(Me.BtApagar, "Apagar Falta")
        '
        'btAddFalta
        '
        Me.btAddFalta.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btAddFalta.BackColor = System.Drawing.Color.White
        Me.btAddFalta.CustomTemplate = "BtAdicionar_Style"
        Me.btAddFalta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAddFalta.ForeColor = System.Drawing.Color.Blue
        Me.btAddFalta.Location = New System.Drawing.Point(305, 25)
        Me.btAddFalta.Name = "btAddFalta"
        Me.btAddFalta.Size = New System.Drawing.Size(23, 25)
        Me.btAddFalta.TabIndex = 0
        Me.btAddFalta.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btAddFalta, "Nova Falta")
        Me.btAddFalta.Visible = False
        '
        'MarcacaoFaltasporDisciplina
        '
        Me.Controls.Add(Me.btAddFalta)
        Me.Controls.Add(Me.BtApagar)
        Me.Controls.Add(Me.DGFaltasPorDisciplina)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Location = New System.Drawing.Point(15, 15)
        Me.Size = New System.Drawing.Size(546, 235)
        CType(Me.DGFaltasPorDisciplina, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

	Friend WithEvents DGFaltasPorDisciplina As DataGridView
	Friend WithEvents DataGridViewTextBoxColumn1 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn2 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn3 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewCheckBoxColumn1 As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
	Friend WithEvents DataGridViewCheckBoxColumn2 As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
	Friend WithEvents DataGridViewCheckBoxColumn3 As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
	Friend WithEvents DataGridViewCheckBoxColumn4 As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
	Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
	Friend WithEvents CmbData As ComboBox
	Friend WithEvents CmbDisciplina As ComboBox
	Friend WithEvents CmbTempo As ComboBox
	Friend WithEvents CmbTipoFalta As ComboBox
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents BtApagar As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents MexeuLinha As DataGridViewTextBoxColumn
    Friend WithEvents btAddFalta As Button
End Class
