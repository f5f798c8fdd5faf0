<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JMotivo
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
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.BtGravar = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.btNovoMotivo = New Gizmox.WebGUI.Forms.Button()
        Me.btApagarMotivo = New Gizmox.WebGUI.Forms.Button()
        Me.dgMotivo = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtCodigoMotivo = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtDescricaoMotivo = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.PK_Registo = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgMotivo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtGravar
        '
        Me.BtGravar.BackColor = System.Drawing.Color.White
        Me.BtGravar.CustomTemplate = "BtGravar_Style"
        Me.BtGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtGravar.ForeColor = System.Drawing.Color.Blue
        Me.BtGravar.Location = New System.Drawing.Point(471, 180)
        Me.BtGravar.Name = "BtGravar"
        Me.BtGravar.Size = New System.Drawing.Size(23, 25)
        Me.BtGravar.TabIndex = 0
        Me.BtGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.BtGravar, "Gravar")
        '
        'btNovoMotivo
        '
        Me.btNovoMotivo.BackColor = System.Drawing.Color.White
        Me.btNovoMotivo.CustomTemplate = "BtAdicionar_Style"
        Me.btNovoMotivo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btNovoMotivo.ForeColor = System.Drawing.Color.Blue
        Me.btNovoMotivo.Location = New System.Drawing.Point(448, 10)
        Me.btNovoMotivo.Name = "btNovoMotivo"
        Me.btNovoMotivo.Size = New System.Drawing.Size(23, 25)
        Me.btNovoMotivo.TabIndex = 4
        Me.btNovoMotivo.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btNovoMotivo, "Novo Motivo")
        '
        'btApagarMotivo
        '
        Me.btApagarMotivo.BackColor = System.Drawing.Color.White
        Me.btApagarMotivo.CustomTemplate = "BtApagar_Style"
        Me.btApagarMotivo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btApagarMotivo.ForeColor = System.Drawing.Color.Blue
        Me.btApagarMotivo.Location = New System.Drawing.Point(471, 10)
        Me.btApagarMotivo.Name = "btApagarMotivo"
        Me.btApagarMotivo.Size = New System.Drawing.Size(23, 25)
        Me.btApagarMotivo.TabIndex = 5
        Me.btApagarMotivo.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagarMotivo, "Apagar Motivo")
        '
        'dgMotivo
        '
        Me.dgMotivo.AllowDrag = False
        Me.dgMotivo.AllowUserToAddRows = False
        Me.dgMotivo.AllowUserToDeleteRows = False
        Me.dgMotivo.AllowUserToResizeColumns = False
        Me.dgMotivo.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgMotivo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgMotivo.BackgroundColor = System.Drawing.Color.White
        Me.dgMotivo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.WhiteSmoke)
        Me.dgMotivo.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.dgMotivo.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.Custom
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.dgMotivo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgMotivo.ColumnHeadersHeight = 26
        Me.dgMotivo.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtCodigoMotivo, Me.dgtDescricaoMotivo, Me.PK_Registo})
        Me.dgMotivo.Location = New System.Drawing.Point(9, 9)
        Me.dgMotivo.Name = "dgMotivo"
        Me.dgMotivo.RowHeadersVisible = False
        Me.dgMotivo.RowHeadersWidth = 50
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.DimGray
        Me.dgMotivo.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgMotivo.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgMotivo.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.dgMotivo.SelectionMode = Gizmox.WebGUI.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMotivo.Size = New System.Drawing.Size(485, 166)
        Me.dgMotivo.TabIndex = 3
        Me.dgMotivo.UseInternalPaging = False
        '
        'dgtCodigoMotivo
        '
        Me.dgtCodigoMotivo.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgtCodigoMotivo.DataPropertyName = "Codigo"
        DataGridViewCellStyle4.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle4.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 3, 0)
        Me.dgtCodigoMotivo.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgtCodigoMotivo.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtCodigoMotivo.HeaderText = "Código do Motivo"
        Me.dgtCodigoMotivo.Name = "dgtCodigoMotivo"
        Me.dgtCodigoMotivo.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtCodigoMotivo.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtCodigoMotivo.Width = 160
        '
        'dgtDescricaoMotivo
        '
        Me.dgtDescricaoMotivo.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgtDescricaoMotivo.DataPropertyName = "Descricao"
        DataGridViewCellStyle5.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle5.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 20, 0)
        Me.dgtDescricaoMotivo.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgtDescricaoMotivo.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtDescricaoMotivo.HeaderText = "Descrição do Motivo"
        Me.dgtDescricaoMotivo.Name = "dgtDescricaoMotivo"
        Me.dgtDescricaoMotivo.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtDescricaoMotivo.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtDescricaoMotivo.Width = 325
        '
        'PK_Registo
        '
        Me.PK_Registo.DataPropertyName = "PK_Registo"
        Me.PK_Registo.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.PK_Registo.HeaderText = "PK_Registo"
        Me.PK_Registo.Name = "PK_Registo"
        Me.PK_Registo.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.PK_Registo.Visible = False
        '
        'JMotivo
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.BtGravar)
        Me.Controls.Add(Me.btApagarMotivo)
        Me.Controls.Add(Me.btNovoMotivo)
        Me.Controls.Add(Me.dgMotivo)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(505, 215)
        Me.Text = "REGISTO DO MOTIVO"
        CType(Me.dgMotivo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents dgMotivo As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtCodigoMotivo As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtDescricaoMotivo As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btNovoMotivo As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btApagarMotivo As Gizmox.WebGUI.Forms.Button
    Friend WithEvents PK_Registo As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
End Class
