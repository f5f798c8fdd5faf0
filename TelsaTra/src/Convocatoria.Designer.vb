<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Convocatoria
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
        Dim Label3 As Gizmox.WebGUI.Forms.Label
        Dim Label1 As Gizmox.WebGUI.Forms.Label
        Dim Label2 As Gizmox.WebGUI.Forms.Label
        Dim Lbl As Gizmox.WebGUI.Forms.Label
        Dim TableLayoutPanel2 As Gizmox.WebGUI.Forms.TableLayoutPanel
        Dim TableLayoutPanel3 As Gizmox.WebGUI.Forms.TableLayoutPanel
        Dim FlowLayoutPanel2 As Gizmox.WebGUI.Forms.FlowLayoutPanel
        Dim GroupBox2 As Gizmox.WebGUI.Forms.GroupBox
        Dim DataGridViewCellStyle6 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.ckbEncerrada = New Gizmox.WebGUI.Forms.CheckBox()
        Me.cmbPresidente = New Gizmox.WebGUI.Forms.ComboBox()
        Me.cmbSecretario = New Gizmox.WebGUI.Forms.ComboBox()
        Me.txtData = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.txtHora = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.BtApagar = New Gizmox.WebGUI.Forms.Button()
        Me.BtNovo = New Gizmox.WebGUI.Forms.Button()
        Me.DGOutrosElemtosActa = New Gizmox.WebGUI.Forms.DataGridView()
        Me.DGTidElemento = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New Gizmox.WebGUI.Forms.Panel()
        Me.btApagarTrabalho = New Gizmox.WebGUI.Forms.Button()
        Me.btNovoTrabalho = New Gizmox.WebGUI.Forms.Button()
        Me.DGOrdemTrabalhos = New Gizmox.WebGUI.Forms.DataGridView()
        Me.DGTidTrabalho = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.TxtTextoActa = New Gizmox.WebGUI.Forms.TextBox()
        Me.Panel2 = New Gizmox.WebGUI.Forms.Panel()
        Me.BtGravar = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.btE = New Gizmox.WebGUI.Forms.Button()
        Label3 = New Gizmox.WebGUI.Forms.Label()
        Label1 = New Gizmox.WebGUI.Forms.Label()
        Label2 = New Gizmox.WebGUI.Forms.Label()
        Lbl = New Gizmox.WebGUI.Forms.Label()
        TableLayoutPanel2 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        TableLayoutPanel3 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        FlowLayoutPanel2 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        GroupBox2 = New Gizmox.WebGUI.Forms.GroupBox()
        FlowLayoutPanel2.SuspendLayout()
        GroupBox2.SuspendLayout()
        CType(Me.DGOutrosElemtosActa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.DGOrdemTrabalhos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(6, 60)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(64, 21)
        Label3.TabIndex = 0
        Label3.Text = "Secretário"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(6, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(64, 20)
        Label1.TabIndex = 0
        Label1.Text = "Data/Hora"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(6, 30)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(64, 20)
        Label2.TabIndex = 0
        Label2.Text = "Presidente"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl
        '
        Lbl.Anchor = CType(0, Gizmox.WebGUI.Forms.AnchorStyles)
        Lbl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lbl.ForeColor = System.Drawing.Color.White
        Lbl.Location = New System.Drawing.Point(7, 1)
        Lbl.Name = "Lbl"
        Lbl.Size = New System.Drawing.Size(150, 25)
        Lbl.TabIndex = 0
        Lbl.Text = "CONVOCATÓRIA"
        Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel2
        '
        TableLayoutPanel2.ColumnCount = 5
        TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 385.0!))
        TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 15.0!))
        TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 285.0!))
        TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        TableLayoutPanel2.Controls.Add(TableLayoutPanel3, 1, 1)
        TableLayoutPanel2.Controls.Add(GroupBox2, 1, 3)
        TableLayoutPanel2.Controls.Add(Me.Panel1, 3, 1)
        TableLayoutPanel2.Controls.Add(Me.GroupBox1, 1, 5)
        TableLayoutPanel2.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        TableLayoutPanel2.Location = New System.Drawing.Point(0, 27)
        TableLayoutPanel2.Name = "TableLayoutPanel2"
        TableLayoutPanel2.RowCount = 7
        TableLayoutPanel2.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        TableLayoutPanel2.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 100.0!))
        TableLayoutPanel2.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        TableLayoutPanel2.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 100.0!))
        TableLayoutPanel2.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        TableLayoutPanel2.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel2.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        TableLayoutPanel2.Size = New System.Drawing.Size(706, 322)
        TableLayoutPanel2.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        TableLayoutPanel3.ColumnCount = 4
        TableLayoutPanel3.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 3.0!))
        TableLayoutPanel3.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 76.0!))
        TableLayoutPanel3.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 120.0!))
        TableLayoutPanel3.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 186.0!))
        TableLayoutPanel3.Controls.Add(Me.ckbEncerrada, 3, 0)
        TableLayoutPanel3.Controls.Add(Label3, 1, 2)
        TableLayoutPanel3.Controls.Add(Label1, 1, 0)
        TableLayoutPanel3.Controls.Add(Label2, 1, 1)
        TableLayoutPanel3.Controls.Add(Me.cmbPresidente, 2, 1)
        TableLayoutPanel3.Controls.Add(Me.cmbSecretario, 2, 2)
        TableLayoutPanel3.Controls.Add(FlowLayoutPanel2, 2, 0)
        TableLayoutPanel3.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        TableLayoutPanel3.Location = New System.Drawing.Point(8, 8)
        TableLayoutPanel3.Name = "TableLayoutPanel3"
        TableLayoutPanel3.RowCount = 3
        TableLayoutPanel3.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 30.0!))
        TableLayoutPanel3.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 30.0!))
        TableLayoutPanel3.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 30.0!))
        TableLayoutPanel3.Size = New System.Drawing.Size(379, 94)
        TableLayoutPanel3.TabIndex = 5
        '
        'ckbEncerrada
        '
        Me.ckbEncerrada.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.ckbEncerrada.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbEncerrada.ForeColor = System.Drawing.Color.Blue
        Me.ckbEncerrada.Location = New System.Drawing.Point(301, 3)
        Me.ckbEncerrada.Margin = New Gizmox.WebGUI.Forms.Padding(0, 2, 0, 0)
        Me.ckbEncerrada.Name = "ckbEncerrada"
        Me.ckbEncerrada.Size = New System.Drawing.Size(81, 24)
        Me.ckbEncerrada.TabIndex = 0
        Me.ckbEncerrada.Text = "Encerrada"
        '
        'cmbPresidente
        '
        Me.cmbPresidente.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left) _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.cmbPresidente.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        TableLayoutPanel3.SetColumnSpan(Me.cmbPresidente, 2)
        Me.cmbPresidente.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.cmbPresidente.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbPresidente.ForeColor = System.Drawing.Color.DimGray
        Me.cmbPresidente.Location = New System.Drawing.Point(82, 33)
        Me.cmbPresidente.Name = "cmbPresidente"
        Me.cmbPresidente.Size = New System.Drawing.Size(306, 21)
        Me.cmbPresidente.TabIndex = 0
        '
        'cmbSecretario
        '
        Me.cmbSecretario.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left) _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.cmbSecretario.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        TableLayoutPanel3.SetColumnSpan(Me.cmbSecretario, 2)
        Me.cmbSecretario.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.cmbSecretario.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbSecretario.ForeColor = System.Drawing.Color.DimGray
        Me.cmbSecretario.Location = New System.Drawing.Point(82, 63)
        Me.cmbSecretario.Name = "cmbSecretario"
        Me.cmbSecretario.Size = New System.Drawing.Size(306, 21)
        Me.cmbSecretario.TabIndex = 0
        '
        'FlowLayoutPanel2
        '
        FlowLayoutPanel2.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        FlowLayoutPanel2.Controls.Add(Me.txtData)
        FlowLayoutPanel2.Controls.Add(Me.txtHora)
        FlowLayoutPanel2.Location = New System.Drawing.Point(82, 3)
        FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        FlowLayoutPanel2.Size = New System.Drawing.Size(114, 24)
        FlowLayoutPanel2.TabIndex = 0
        FlowLayoutPanel2.WrapContents = False
        '
        'txtData
        '
        Me.txtData.AllowDrag = False
        Me.txtData.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtData.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.None
        Me.txtData.CustomStyle = "Masked"
        Me.txtData.ForeColor = System.Drawing.Color.DimGray
        Me.txtData.Location = New System.Drawing.Point(3, 3)
        Me.txtData.Mask = "##-##-####"
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(70, 20)
        Me.txtData.TabIndex = 0
        Me.txtData.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtData, "Data da Convocatória")
        '
        'txtHora
        '
        Me.txtHora.AllowDrag = False
        Me.txtHora.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtHora.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.None
        Me.txtHora.CustomStyle = "Masked"
        Me.txtHora.ForeColor = System.Drawing.Color.Gray
        Me.txtHora.Location = New System.Drawing.Point(3, 29)
        Me.txtHora.Margin = New Gizmox.WebGUI.Forms.Padding(3, 0, 0, 0)
        Me.txtHora.Mask = "##:##"
        Me.txtHora.Name = "txtHora"
        Me.txtHora.Size = New System.Drawing.Size(39, 20)
        Me.txtHora.TabIndex = 0
        Me.txtHora.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtHora, "Hora da Convocatória")
        '
        'GroupBox2
        '
        GroupBox2.Controls.Add(Me.BtApagar)
        GroupBox2.Controls.Add(Me.BtNovo)
        GroupBox2.Controls.Add(Me.DGOutrosElemtosActa)
        GroupBox2.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        GroupBox2.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox2.ForeColor = System.Drawing.Color.Blue
        GroupBox2.Location = New System.Drawing.Point(8, 113)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New System.Drawing.Size(379, 201)
        GroupBox2.TabIndex = 0
        GroupBox2.TabStop = False
        GroupBox2.Text = " Outros Elementos  "
        '
        'BtApagar
        '
        Me.BtApagar.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.BtApagar.BackColor = System.Drawing.Color.White
        Me.BtApagar.CustomTemplate = "BtApagar_Style"
        Me.BtApagar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtApagar.ForeColor = System.Drawing.Color.Blue
        Me.BtApagar.Location = New System.Drawing.Point(357, 21)
        Me.BtApagar.Name = "BtApagar"
        Me.BtApagar.Size = New System.Drawing.Size(23, 25)
        Me.BtApagar.TabIndex = 1
        Me.BtApagar.Text = "X"
        Me.ToolTip1.SetToolTip(Me.BtApagar, "Apagar Elemento")
        '
        'BtNovo
        '
        Me.BtNovo.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.BtNovo.BackColor = System.Drawing.Color.White
        Me.BtNovo.CustomTemplate = "BtAdicionar_Style"
        Me.BtNovo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtNovo.ForeColor = System.Drawing.Color.Blue
        Me.BtNovo.Location = New System.Drawing.Point(335, 21)
        Me.BtNovo.Name = "BtNovo"
        Me.BtNovo.Size = New System.Drawing.Size(23, 25)
        Me.BtNovo.TabIndex = 1
        Me.BtNovo.Text = "+"
        Me.ToolTip1.SetToolTip(Me.BtNovo, "Novo Elemento")
        '
        'DGOutrosElemtosActa
        '
        Me.DGOutrosElemtosActa.AllowDrag = False
        Me.DGOutrosElemtosActa.AllowUserToAddRows = False
        Me.DGOutrosElemtosActa.AllowUserToDeleteRows = False
        Me.DGOutrosElemtosActa.AllowUserToResizeColumns = False
        Me.DGOutrosElemtosActa.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGOutrosElemtosActa.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DGOutrosElemtosActa.BackgroundColor = System.Drawing.Color.White
        Me.DGOutrosElemtosActa.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.WhiteSmoke)
        Me.DGOutrosElemtosActa.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.DGOutrosElemtosActa.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle7.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle7.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGOutrosElemtosActa.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DGOutrosElemtosActa.ColumnHeadersHeight = 26
        Me.DGOutrosElemtosActa.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.DGTidElemento, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.DGOutrosElemtosActa.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGOutrosElemtosActa.Location = New System.Drawing.Point(3, 17)
        Me.DGOutrosElemtosActa.Name = "DGOutrosElemtosActa"
        Me.DGOutrosElemtosActa.RowHeadersVisible = False
        Me.DGOutrosElemtosActa.RowHeadersWidth = 50
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle8.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGOutrosElemtosActa.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DGOutrosElemtosActa.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGOutrosElemtosActa.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGOutrosElemtosActa.Size = New System.Drawing.Size(373, 181)
        Me.DGOutrosElemtosActa.TabIndex = 0
        Me.DGOutrosElemtosActa.UseInternalPaging = False
        '
        'DGTidElemento
        '
        Me.DGTidElemento.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DGTidElemento.Name = "DGTidElemento"
        Me.DGTidElemento.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGTidElemento.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle9.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle9.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 3, 0)
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn2.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DataGridViewTextBoxColumn2.HeaderText = "Disciplina"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle10.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle10.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 20, 0)
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn3.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DataGridViewTextBoxColumn3.HeaderText = "Professor"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 184
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btApagarTrabalho)
        Me.Panel1.Controls.Add(Me.btNovoTrabalho)
        Me.Panel1.Controls.Add(Me.DGOrdemTrabalhos)
        Me.Panel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(408, 8)
        Me.Panel1.Name = "Panel1"
        TableLayoutPanel2.SetRowSpan(Me.Panel1, 3)
        Me.Panel1.Size = New System.Drawing.Size(279, 199)
        Me.Panel1.TabIndex = 0
        '
        'btApagarTrabalho
        '
        Me.btApagarTrabalho.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btApagarTrabalho.BackColor = System.Drawing.Color.White
        Me.btApagarTrabalho.CustomTemplate = "BtApagar_Style"
        Me.btApagarTrabalho.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btApagarTrabalho.ForeColor = System.Drawing.Color.Blue
        Me.btApagarTrabalho.Location = New System.Drawing.Point(261, 1)
        Me.btApagarTrabalho.Name = "btApagarTrabalho"
        Me.btApagarTrabalho.Size = New System.Drawing.Size(23, 25)
        Me.btApagarTrabalho.TabIndex = 2
        Me.btApagarTrabalho.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagarTrabalho, "Apagar Ordem de Trabalho")
        '
        'btNovoTrabalho
        '
        Me.btNovoTrabalho.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btNovoTrabalho.BackColor = System.Drawing.Color.White
        Me.btNovoTrabalho.CustomTemplate = "BtAdicionar_Style"
        Me.btNovoTrabalho.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btNovoTrabalho.ForeColor = System.Drawing.Color.Blue
        Me.btNovoTrabalho.Location = New System.Drawing.Point(239, 1)
        Me.btNovoTrabalho.Name = "btNovoTrabalho"
        Me.btNovoTrabalho.Size = New System.Drawing.Size(23, 25)
        Me.btNovoTrabalho.TabIndex = 1
        Me.btNovoTrabalho.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btNovoTrabalho, "Nova Ordem de Trabalho")
        '
        'DGOrdemTrabalhos
        '
        Me.DGOrdemTrabalhos.AllowDrag = False
        Me.DGOrdemTrabalhos.AllowUserToAddRows = False
        Me.DGOrdemTrabalhos.AllowUserToDeleteRows = False
        Me.DGOrdemTrabalhos.AllowUserToResizeColumns = False
        Me.DGOrdemTrabalhos.AllowUserToResizeRows = False
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle12.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGOrdemTrabalhos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle12
        Me.DGOrdemTrabalhos.BackgroundColor = System.Drawing.Color.White
        Me.DGOrdemTrabalhos.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.WhiteSmoke)
        Me.DGOrdemTrabalhos.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.DGOrdemTrabalhos.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle13.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle13.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGOrdemTrabalhos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DGOrdemTrabalhos.ColumnHeadersHeight = 26
        Me.DGOrdemTrabalhos.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.DGTidTrabalho, Me.DataGridViewTextBoxColumn1})
        Me.DGOrdemTrabalhos.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGOrdemTrabalhos.Location = New System.Drawing.Point(0, 0)
        Me.DGOrdemTrabalhos.Name = "DGOrdemTrabalhos"
        Me.DGOrdemTrabalhos.RowHeadersVisible = False
        Me.DGOrdemTrabalhos.RowHeadersWidth = 50
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle14.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGOrdemTrabalhos.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.DGOrdemTrabalhos.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGOrdemTrabalhos.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGOrdemTrabalhos.Size = New System.Drawing.Size(279, 199)
        Me.DGOrdemTrabalhos.TabIndex = 0
        Me.DGOrdemTrabalhos.UseInternalPaging = False
        '
        'DGTidTrabalho
        '
        Me.DGTidTrabalho.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DGTidTrabalho.Name = "DGTidTrabalho"
        Me.DGTidTrabalho.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGTidTrabalho.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle15.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle15.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 20, 0)
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn1.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DataGridViewTextBoxColumn1.HeaderText = "Ordem de Trabalhos"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 292
        '
        'GroupBox1
        '
        TableLayoutPanel2.SetColumnSpan(Me.GroupBox1, 3)
        Me.GroupBox1.Controls.Add(Me.TxtTextoActa)
        Me.GroupBox1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.GroupBox1.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 218)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(679, 96)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Acta  "
        '
        'TxtTextoActa
        '
        Me.TxtTextoActa.AllowDrag = False
        Me.TxtTextoActa.Anchor = CType((((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom) _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Left) _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.TxtTextoActa.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtTextoActa.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.None
        Me.TxtTextoActa.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(2)
        Me.TxtTextoActa.ForeColor = System.Drawing.Color.DimGray
        Me.TxtTextoActa.Location = New System.Drawing.Point(9, 17)
        Me.TxtTextoActa.Multiline = True
        Me.TxtTextoActa.Name = "TxtTextoActa"
        Me.TxtTextoActa.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.TxtTextoActa.Size = New System.Drawing.Size(664, 70)
        Me.TxtTextoActa.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.Panel2.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(216, Byte), Integer)))
        Me.Panel2.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btE)
        Me.Panel2.Controls.Add(Me.BtGravar)
        Me.Panel2.Controls.Add(Lbl)
        Me.Panel2.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(706, 27)
        Me.Panel2.TabIndex = 0
        '
        'BtGravar
        '
        Me.BtGravar.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.BtGravar.BackColor = System.Drawing.Color.White
        Me.BtGravar.CustomTemplate = "BtGravar_Style"
        Me.BtGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtGravar.ForeColor = System.Drawing.Color.Blue
        Me.BtGravar.Location = New System.Drawing.Point(682, 1)
        Me.BtGravar.Name = "BtGravar"
        Me.BtGravar.Size = New System.Drawing.Size(23, 25)
        Me.BtGravar.TabIndex = 1
        Me.BtGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.BtGravar, "Gravar Convocatória")
        '
        'btE
        '
        Me.btE.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btE.BackColor = System.Drawing.Color.White
        Me.btE.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btE.ForeColor = System.Drawing.Color.Blue
        Me.btE.Location = New System.Drawing.Point(659, 1)
        Me.btE.Name = "btE"
        Me.btE.Size = New System.Drawing.Size(23, 25)
        Me.btE.TabIndex = 1
        Me.btE.Text = "E"
        Me.ToolTip1.SetToolTip(Me.btE, "Enviar convocatória")
        '
        'Convocatoria
        '
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.Controls.Add(TableLayoutPanel2)
        Me.Controls.Add(Me.Panel2)
        Me.Size = New System.Drawing.Size(706, 349)
        FlowLayoutPanel2.ResumeLayout(False)
        GroupBox2.ResumeLayout(False)
        CType(Me.DGOutrosElemtosActa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.DGOrdemTrabalhos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGOrdemTrabalhos As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents DGTidTrabalho As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtApagar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents BtNovo As Gizmox.WebGUI.Forms.Button
    Friend WithEvents DGOutrosElemtosActa As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents DGTidElemento As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents BtGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents Panel1 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents btApagarTrabalho As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btNovoTrabalho As Gizmox.WebGUI.Forms.Button
    Friend WithEvents cmbPresidente As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents cmbSecretario As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents txtData As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents txtHora As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents ckbEncerrada As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents GroupBox1 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents TxtTextoActa As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents btE As Gizmox.WebGUI.Forms.Button


End Class
