<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class JGamaIPs
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Label1 As Gizmox.WebGUI.Forms.Label
        Dim Label2 As Gizmox.WebGUI.Forms.Label
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.btGravar = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.btApagar = New Gizmox.WebGUI.Forms.Button()
        Me.btNovo = New Gizmox.WebGUI.Forms.Button()
        Me.DGGamaIP = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtEndercoIP = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtFim = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.PADados = New Gizmox.WebGUI.Forms.Panel()
        Me.msktxtAte = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.msktxtEndereco = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Label1 = New Gizmox.WebGUI.Forms.Label()
        Label2 = New Gizmox.WebGUI.Forms.Label()
        CType(Me.DGGamaIP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PADados.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(3, 5)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(38, 23)
        Label1.TabIndex = 3
        Label1.Text = "Do IP"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(152, 8)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(32, 23)
        Label2.TabIndex = 3
        Label2.Text = "Até"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btGravar
        '
        Me.btGravar.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.btGravar.BackColor = System.Drawing.Color.White
        Me.btGravar.CustomTemplate = "BtGravar_Style"
        Me.btGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGravar.ForeColor = System.Drawing.Color.Blue
        Me.btGravar.Location = New System.Drawing.Point(217, 7)
        Me.btGravar.Name = "btGravar"
        Me.btGravar.Size = New System.Drawing.Size(23, 25)
        Me.btGravar.TabIndex = 0
        Me.btGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGravar, "Gravar")
        '
        'btApagar
        '
        Me.btApagar.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.Top
        Me.btApagar.BackColor = System.Drawing.Color.White
        Me.btApagar.CustomTemplate = "BtApagar_Style"
        Me.btApagar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btApagar.ForeColor = System.Drawing.Color.Blue
        Me.btApagar.Location = New System.Drawing.Point(37, 180)
        Me.btApagar.Name = "btApagar"
        Me.btApagar.Size = New System.Drawing.Size(23, 25)
        Me.btApagar.TabIndex = 3
        Me.btApagar.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagar, "Apagar IP seleccionado")
        '
        'btNovo
        '
        Me.btNovo.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.Top
        Me.btNovo.BackColor = System.Drawing.Color.White
        Me.btNovo.CustomTemplate = "BtAdicionar_Style"
        Me.btNovo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btNovo.ForeColor = System.Drawing.Color.Blue
        Me.btNovo.Location = New System.Drawing.Point(10, 180)
        Me.btNovo.Name = "btNovo"
        Me.btNovo.Size = New System.Drawing.Size(23, 25)
        Me.btNovo.TabIndex = 1
        Me.btNovo.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btNovo, "Inserir novo IP")
        '
        'DGGamaIP
        '
        Me.DGGamaIP.AllowDrag = False
        Me.DGGamaIP.AllowUserToAddRows = False
        Me.DGGamaIP.AllowUserToDeleteRows = False
        Me.DGGamaIP.AllowUserToResizeColumns = False
        Me.DGGamaIP.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGGamaIP.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGGamaIP.BackgroundColor = System.Drawing.Color.White
        Me.DGGamaIP.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.WhiteSmoke)
        Me.DGGamaIP.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle4.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGGamaIP.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DGGamaIP.ColumnHeadersHeight = 26
        Me.DGGamaIP.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtEndercoIP, Me.dgtFim})
        Me.DGGamaIP.Location = New System.Drawing.Point(10, 9)
        Me.DGGamaIP.Name = "DGGamaIP"
        Me.DGGamaIP.RowHeadersVisible = False
        Me.DGGamaIP.RowHeadersWidth = 50
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGGamaIP.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DGGamaIP.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGGamaIP.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGGamaIP.Size = New System.Drawing.Size(246, 166)
        Me.DGGamaIP.TabIndex = 3
        Me.DGGamaIP.UseInternalPaging = False
        '
        'dgtEndercoIP
        '
        Me.dgtEndercoIP.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle10.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtEndercoIP.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgtEndercoIP.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtEndercoIP.HeaderText = "Endereço IP Inicio"
        Me.dgtEndercoIP.Name = "dgtEndercoIP"
        Me.dgtEndercoIP.ReadOnly = True
        Me.dgtEndercoIP.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtEndercoIP.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtEndercoIP.Width = 125
        '
        'dgtFim
        '
        DataGridViewCellStyle11.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtFim.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgtFim.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtFim.HeaderText = "Endereço IP Fim"
        Me.dgtFim.Name = "dgtFim"
        Me.dgtFim.ReadOnly = True
        Me.dgtFim.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtFim.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtFim.Width = 120
        '
        'PADados
        '
        Me.PADados.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.PADados.Controls.Add(Me.msktxtAte)
        Me.PADados.Controls.Add(Label2)
        Me.PADados.Controls.Add(Label1)
        Me.PADados.Controls.Add(Me.msktxtEndereco)
        Me.PADados.Controls.Add(Me.btGravar)
        Me.PADados.Location = New System.Drawing.Point(10, 210)
        Me.PADados.Name = "PADados"
        Me.PADados.Size = New System.Drawing.Size(246, 38)
        Me.PADados.TabIndex = 4
        Me.PADados.Visible = False
        '
        'msktxtAte
        '
        Me.msktxtAte.AllowDrag = False
        Me.msktxtAte.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.msktxtAte.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.msktxtAte.CustomStyle = "Masked"
        Me.msktxtAte.ForeColor = System.Drawing.Color.DimGray
        Me.msktxtAte.Location = New System.Drawing.Point(182, 9)
        Me.msktxtAte.Mask = "###"
        Me.msktxtAte.MaxLength = 3
        Me.msktxtAte.Name = "msktxtAte"
        Me.msktxtAte.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.msktxtAte.Size = New System.Drawing.Size(25, 20)
        Me.msktxtAte.TabIndex = 6
        Me.msktxtAte.Text = "   "
        Me.msktxtAte.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'msktxtEndereco
        '
        Me.msktxtEndereco.AllowDrag = False
        Me.msktxtEndereco.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.msktxtEndereco.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.msktxtEndereco.CustomStyle = "Masked"
        Me.msktxtEndereco.ForeColor = System.Drawing.Color.DimGray
        Me.msktxtEndereco.Location = New System.Drawing.Point(47, 8)
        Me.msktxtEndereco.MaxLength = 15
        Me.msktxtEndereco.Name = "msktxtEndereco"
        Me.msktxtEndereco.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.msktxtEndereco.Size = New System.Drawing.Size(97, 20)
        Me.msktxtEndereco.TabIndex = 5
        Me.msktxtEndereco.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'JGamaIPs
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.btNovo)
        Me.Controls.Add(Me.PADados)
        Me.Controls.Add(Me.btApagar)
        Me.Controls.Add(Me.DGGamaIP)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Size = New System.Drawing.Size(268, 258)
        Me.Text = "GAMA DE IP's ACEITES PARA SUMÁRIOS"
        CType(Me.DGGamaIP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PADados.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents DGGamaIP As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtEndercoIP As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtFim As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PADados As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents btApagar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btNovo As Gizmox.WebGUI.Forms.Button
    Friend WithEvents msktxtEndereco As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents msktxtAte As Gizmox.WebGUI.Forms.MaskedTextBox

End Class
