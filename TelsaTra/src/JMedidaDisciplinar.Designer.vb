<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JMedidaDisciplinar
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

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle18 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.BtGravar = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.btNovaMedida = New Gizmox.WebGUI.Forms.Button()
        Me.btApagarMedida = New Gizmox.WebGUI.Forms.Button()
        Me.dgMedidaDisciplinar = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtCodigoMedida = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtDescricaoMedida = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.PK_Registo = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgMedidaDisciplinar, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'btNovaMedida
        '
        Me.btNovaMedida.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btNovaMedida.BackColor = System.Drawing.Color.White
        Me.btNovaMedida.CustomTemplate = "BtAdicionar_Style"
        Me.btNovaMedida.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btNovaMedida.ForeColor = System.Drawing.Color.Blue
        Me.btNovaMedida.Location = New System.Drawing.Point(448, 10)
        Me.btNovaMedida.Name = "btNovaMedida"
        Me.btNovaMedida.Size = New System.Drawing.Size(23, 25)
        Me.btNovaMedida.TabIndex = 4
        Me.btNovaMedida.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btNovaMedida, "Nova Medida Disciplinar")
        '
        'btApagarMedida
        '
        Me.btApagarMedida.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btApagarMedida.BackColor = System.Drawing.Color.White
        Me.btApagarMedida.CustomTemplate = "BtApagar_Style"
        Me.btApagarMedida.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btApagarMedida.ForeColor = System.Drawing.Color.Blue
        Me.btApagarMedida.Location = New System.Drawing.Point(471, 10)
        Me.btApagarMedida.Name = "btApagarMedida"
        Me.btApagarMedida.Size = New System.Drawing.Size(23, 25)
        Me.btApagarMedida.TabIndex = 5
        Me.btApagarMedida.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagarMedida, "Apagar Medida Disciplinar")
        '
        'dgMedidaDisciplinar
        '
        Me.dgMedidaDisciplinar.AllowDrag = False
        Me.dgMedidaDisciplinar.AllowUserToAddRows = False
        Me.dgMedidaDisciplinar.AllowUserToDeleteRows = False
        Me.dgMedidaDisciplinar.AllowUserToResizeColumns = False
        Me.dgMedidaDisciplinar.AllowUserToResizeRows = False
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle18.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgMedidaDisciplinar.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle18
        Me.dgMedidaDisciplinar.BackgroundColor = System.Drawing.Color.White
        Me.dgMedidaDisciplinar.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.WhiteSmoke)
        Me.dgMedidaDisciplinar.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.dgMedidaDisciplinar.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle19.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle19.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.dgMedidaDisciplinar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.dgMedidaDisciplinar.ColumnHeadersHeight = 26
        Me.dgMedidaDisciplinar.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtCodigoMedida, Me.dgtDescricaoMedida, Me.PK_Registo})
        Me.dgMedidaDisciplinar.Location = New System.Drawing.Point(9, 9)
        Me.dgMedidaDisciplinar.Name = "dgMedidaDisciplinar"
        DataGridViewCellStyle20.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle20.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.dgMedidaDisciplinar.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.dgMedidaDisciplinar.RowHeadersVisible = False
        Me.dgMedidaDisciplinar.RowHeadersWidth = 50
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle21.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.DimGray
        Me.dgMedidaDisciplinar.RowsDefaultCellStyle = DataGridViewCellStyle21
        Me.dgMedidaDisciplinar.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgMedidaDisciplinar.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.dgMedidaDisciplinar.SelectionMode = Gizmox.WebGUI.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMedidaDisciplinar.Size = New System.Drawing.Size(485, 166)
        Me.dgMedidaDisciplinar.TabIndex = 3
        Me.dgMedidaDisciplinar.UseInternalPaging = False
        '
        'dgtCodigoMedida
        '
        Me.dgtCodigoMedida.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        Me.dgtCodigoMedida.DataPropertyName = "Codigo"
        DataGridViewCellStyle22.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle22.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 3, 0)
        Me.dgtCodigoMedida.DefaultCellStyle = DataGridViewCellStyle22
        Me.dgtCodigoMedida.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtCodigoMedida.HeaderText = "Código da Medida"
        Me.dgtCodigoMedida.Name = "dgtCodigoMedida"
        Me.dgtCodigoMedida.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtCodigoMedida.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtCodigoMedida.Width = 160
        '
        'dgtDescricaoMedida
        '
        Me.dgtDescricaoMedida.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        Me.dgtDescricaoMedida.DataPropertyName = "Descricao"
        DataGridViewCellStyle25.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle25.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 20, 0)
        Me.dgtDescricaoMedida.DefaultCellStyle = DataGridViewCellStyle25
        Me.dgtDescricaoMedida.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtDescricaoMedida.HeaderText = "Descrição da Medida Disciplinar"
        Me.dgtDescricaoMedida.Name = "dgtDescricaoMedida"
        Me.dgtDescricaoMedida.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtDescricaoMedida.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtDescricaoMedida.Width = 325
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
        'JMedidaDisciplinar
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.BtGravar)
        Me.Controls.Add(Me.btApagarMedida)
        Me.Controls.Add(Me.btNovaMedida)
        Me.Controls.Add(Me.dgMedidaDisciplinar)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Size = New System.Drawing.Size(504, 215)
        Me.Text = "MEDIDA DA DISCIPLINA"
        CType(Me.dgMedidaDisciplinar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents dgMedidaDisciplinar As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtCodigoMedida As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtDescricaoMedida As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btNovaMedida As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btApagarMedida As Gizmox.WebGUI.Forms.Button
    Friend WithEvents PK_Registo As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
End Class
