<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JConfiguracaoSalas
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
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
        Dim DataGridViewCellStyle7 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.DGSalas = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtNomeSala = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtLutacao = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtCkbDisponivel = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.btApagar = New Gizmox.WebGUI.Forms.Button()
        Me.btAdicionarSala = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        CType(Me.DGSalas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGSalas
        '
        Me.DGSalas.AllowDrag = False
        Me.DGSalas.AllowDragTargetsPropagation = False
        Me.DGSalas.AllowUserToAddRows = False
        Me.DGSalas.AllowUserToDeleteRows = False
        Me.DGSalas.AllowUserToResizeColumns = False
        Me.DGSalas.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle7.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGSalas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DGSalas.BackgroundColor = System.Drawing.Color.White
        Me.DGSalas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.WhiteSmoke)
        Me.DGSalas.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle8.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle8.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGSalas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DGSalas.ColumnHeadersHeight = 26
        Me.DGSalas.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtNomeSala, Me.dgtLutacao, Me.dgtCkbDisponivel, Me.DataGridViewTextBoxColumn1})
        Me.DGSalas.Location = New System.Drawing.Point(9, 9)
        Me.DGSalas.Name = "DGSalas"
        Me.DGSalas.RowHeadersVisible = False
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle9.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGSalas.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DGSalas.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGSalas.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGSalas.Size = New System.Drawing.Size(320, 385)
        Me.DGSalas.TabIndex = 3
        '
        'dgtNomeSala
        '
        Me.dgtNomeSala.HeaderText = "Designação Sala"
        Me.dgtNomeSala.Name = "dgtNomeSala"
        Me.dgtNomeSala.Width = 200
        '
        'dgtLutacao
        '
        DataGridViewCellStyle10.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtLutacao.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgtLutacao.HeaderText = "Lotação"
        Me.dgtLutacao.Name = "dgtLutacao"
        Me.dgtLutacao.Width = 80
        '
        'dgtCkbDisponivel
        '
        Me.dgtCkbDisponivel.HeaderText = "D"
        Me.dgtCkbDisponivel.Name = "dgtCkbDisponivel"
        Me.dgtCkbDisponivel.ToolTipText = "Disponivel"
        Me.dgtCkbDisponivel.Width = 22
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = " "
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 18
        '
        'btApagar
        '
        Me.btApagar.BackColor = System.Drawing.Color.White
        Me.btApagar.CustomTemplate = "BtApagar_Style"
        Me.btApagar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btApagar.ForeColor = System.Drawing.Color.Blue
        Me.btApagar.Location = New System.Drawing.Point(189, 10)
        Me.btApagar.Name = "btApagar"
        Me.btApagar.Size = New System.Drawing.Size(23, 25)
        Me.btApagar.TabIndex = 0
        Me.btApagar.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagar, "Apagar Sala")
        '
        'btAdicionarSala
        '
        Me.btAdicionarSala.BackColor = System.Drawing.Color.White
        Me.btAdicionarSala.CustomTemplate = "BtAdicionar_Style"
        Me.btAdicionarSala.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAdicionarSala.ForeColor = System.Drawing.Color.Blue
        Me.btAdicionarSala.Location = New System.Drawing.Point(167, 10)
        Me.btAdicionarSala.Name = "btAdicionarSala"
        Me.btAdicionarSala.Size = New System.Drawing.Size(23, 25)
        Me.btAdicionarSala.TabIndex = 0
        Me.btAdicionarSala.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btAdicionarSala, "Adicionar Sala")
        '
        'JConfiguracaoSalas
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.btApagar)
        Me.Controls.Add(Me.btAdicionarSala)
        Me.Controls.Add(Me.DGSalas)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(339, 404)
        Me.Text = "CONFIGURAÇÃO DE SALAS GLOBAL"
        CType(Me.DGSalas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGSalas As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtNomeSala As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtLutacao As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btApagar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btAdicionarSala As Gizmox.WebGUI.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents dgtCkbDisponivel As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
End Class
