<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JConfiguracaoEpocas
    Inherits GalmelioMais.Core.Web.FormBase

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: O seguinte procedimento é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle13 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.DGEpocas = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtNomeEpoca = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtAtivo = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.btAddEpoca = New Gizmox.WebGUI.Forms.Button()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.GroupBox1 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.btSave = New Gizmox.WebGUI.Forms.Button()
        Me.txtNomeEpoca = New Gizmox.WebGUI.Forms.TextBox()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.btApagar = New Gizmox.WebGUI.Forms.Button()
        Me.ckbBloq = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        CType(Me.DGEpocas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGEpocas
        '
        Me.DGEpocas.AllowDrag = False
        Me.DGEpocas.AllowUserToAddRows = False
        Me.DGEpocas.AllowUserToDeleteRows = False
        Me.DGEpocas.AllowUserToResizeColumns = False
        Me.DGEpocas.AllowUserToResizeRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle13.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGEpocas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.DGEpocas.BackgroundColor = System.Drawing.Color.White
        Me.DGEpocas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGEpocas.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.None
        Me.DGEpocas.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.FixedSingle
        DataGridViewCellStyle14.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle14.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGEpocas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DGEpocas.ColumnHeadersHeight = 26
        Me.DGEpocas.ColumnHeadersHeightSizeMode = Gizmox.WebGUI.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGEpocas.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtNomeEpoca, Me.dgtAtivo, Me.ckbBloq, Me.DataGridViewTextBoxColumn1})
        Me.DGEpocas.Location = New System.Drawing.Point(9, 40)
        Me.DGEpocas.Name = "DGEpocas"
        Me.DGEpocas.RowHeadersVisible = False
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle15.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGEpocas.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.DGEpocas.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGEpocas.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGEpocas.SelectionMode = Gizmox.WebGUI.Forms.DataGridViewSelectionMode.FullColumnSelect
        Me.DGEpocas.Size = New System.Drawing.Size(368, 245)
        Me.DGEpocas.TabIndex = 3
        '
        'dgtNomeEpoca
        '
        Me.dgtNomeEpoca.HeaderText = "Nome Época"
        Me.dgtNomeEpoca.Name = "dgtNomeEpoca"
        Me.dgtNomeEpoca.ReadOnly = True
        Me.dgtNomeEpoca.Width = 250
        '
        'dgtAtivo
        '
        Me.dgtAtivo.HeaderText = "Ativo"
        Me.dgtAtivo.Name = "dgtAtivo"
        Me.dgtAtivo.Width = 50
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = " "
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 18
        '
        'btAddEpoca
        '
        Me.btAddEpoca.BackColor = System.Drawing.Color.White
        Me.btAddEpoca.CustomTemplate = "BtAdicionar_Style"
        Me.btAddEpoca.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAddEpoca.ForeColor = System.Drawing.Color.Blue
        Me.btAddEpoca.Location = New System.Drawing.Point(331, 10)
        Me.btAddEpoca.Name = "btAddEpoca"
        Me.btAddEpoca.Size = New System.Drawing.Size(23, 25)
        Me.btAddEpoca.TabIndex = 0
        Me.btAddEpoca.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btAddEpoca, "Adicionar época")
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(8, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 21)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Nome Época :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btSave)
        Me.GroupBox1.Controls.Add(Me.txtNomeEpoca)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(9, 285)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(368, 52)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'btSave
        '
        Me.btSave.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btSave.BackColor = System.Drawing.Color.White
        Me.btSave.CustomTemplate = "BtGravar_Style"
        Me.btSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSave.ForeColor = System.Drawing.Color.Blue
        Me.btSave.Location = New System.Drawing.Point(340, 15)
        Me.btSave.Name = "btSave"
        Me.btSave.Size = New System.Drawing.Size(23, 25)
        Me.btSave.TabIndex = 0
        Me.btSave.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btSave, "Gravar época")
        '
        'txtNomeEpoca
        '
        Me.txtNomeEpoca.AllowDrag = False
        Me.txtNomeEpoca.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.DimGray)
        Me.txtNomeEpoca.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtNomeEpoca.Location = New System.Drawing.Point(93, 18)
        Me.txtNomeEpoca.Name = "txtNomeEpoca"
        Me.txtNomeEpoca.Size = New System.Drawing.Size(244, 20)
        Me.txtNomeEpoca.TabIndex = 5
        '
        'btApagar
        '
        Me.btApagar.BackColor = System.Drawing.Color.White
        Me.btApagar.CustomTemplate = "BtApagar_Style"
        Me.btApagar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btApagar.ForeColor = System.Drawing.Color.Blue
        Me.btApagar.Location = New System.Drawing.Point(354, 10)
        Me.btApagar.Name = "btApagar"
        Me.btApagar.Size = New System.Drawing.Size(23, 25)
        Me.btApagar.TabIndex = 0
        Me.btApagar.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagar, "Adicionar época")
        '
        'ckbBloq
        '
        Me.ckbBloq.HeaderText = "Bloq."
        Me.ckbBloq.Name = "ckbBloq"
        Me.ckbBloq.ToolTipText = "Bloqueado"
        Me.ckbBloq.Width = 50
        '
        'JConfiguracaoEpocas
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.btApagar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btAddEpoca)
        Me.Controls.Add(Me.DGEpocas)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Size = New System.Drawing.Size(387, 346)
        Me.Text = "CONFIGURAÇÃO ÉPOCAS"
        CType(Me.DGEpocas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DGEpocas As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtNomeEpoca As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtAtivo As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btAddEpoca As Gizmox.WebGUI.Forms.Button
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents GroupBox1 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents btSave As Gizmox.WebGUI.Forms.Button
    Friend WithEvents txtNomeEpoca As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents btApagar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ckbBloq As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
End Class
