<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuUtilizadores
    Inherits GalmelioMais.Core.Web.UserControlBase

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
        Dim Label2 As Gizmox.WebGUI.Forms.Label
        Dim Label3 As Gizmox.WebGUI.Forms.Label
        Dim Panel2 As Gizmox.WebGUI.Forms.Panel
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.txtFiltro = New Gizmox.WebGUI.Forms.TextBox()
        Me.ckbTodosUtilizadores = New Gizmox.WebGUI.Forms.CheckBox()
        Me.btAdicionar = New Gizmox.WebGUI.Forms.Button()
        Me.btnRemover = New Gizmox.WebGUI.Forms.Button()
        Me.DGUtilizadores = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtIdUtilizador = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtNomeUtilizador = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtPerfilUtilizador = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.PAAdmin = New Gizmox.WebGUI.Forms.Panel()
        Me.lblDelOrphanUsers = New Gizmox.WebGUI.Forms.Label()
        Me.pnlFiltros = New Gizmox.WebGUI.Forms.Panel()
        Me.BarraImpressoesBasico1 = New TelsaTra.BarraImpressoes()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Label2 = New Gizmox.WebGUI.Forms.Label()
        Label3 = New Gizmox.WebGUI.Forms.Label()
        Panel2 = New Gizmox.WebGUI.Forms.Panel()
        Panel2.SuspendLayout()
        CType(Me.DGUtilizadores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PAAdmin.SuspendLayout()
        Me.pnlFiltros.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(3, 5)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(72, 26)
        Label2.TabIndex = 0
        Label2.Text = "Filtrar por:"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Label3.Anchor = CType(0, Gizmox.WebGUI.Forms.AnchorStyles)
        Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.White
        Label3.Location = New System.Drawing.Point(6, 0)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(245, 26)
        Label3.TabIndex = 0
        Label3.Text = "   Tarefas Administrativas"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Panel2.BorderStyle = CType(3, Gizmox.WebGUI.Forms.BorderStyle)
        Panel2.Controls.Add(Label3)
        Panel2.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Panel2.Location = New System.Drawing.Point(0, 0)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(283, 26)
        Panel2.TabIndex = 1
        '
        'txtFiltro
        '
        Me.txtFiltro.AllowDrag = False
        Me.txtFiltro.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtFiltro.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtFiltro.CharacterCasing = Gizmox.WebGUI.Forms.CharacterCasing.Upper
        Me.txtFiltro.ForeColor = System.Drawing.Color.DimGray
        Me.txtFiltro.Location = New System.Drawing.Point(75, 10)
        Me.txtFiltro.Margin = New Gizmox.WebGUI.Forms.Padding(0)
        Me.txtFiltro.MaxLength = 1
        Me.txtFiltro.Name = "txtFiltro"
        Me.txtFiltro.Size = New System.Drawing.Size(32, 20)
        Me.txtFiltro.TabIndex = 0
        Me.txtFiltro.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'ckbTodosUtilizadores
        '
        Me.ckbTodosUtilizadores.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckbTodosUtilizadores.ForeColor = System.Drawing.Color.DimGray
        Me.ckbTodosUtilizadores.Location = New System.Drawing.Point(121, 7)
        Me.ckbTodosUtilizadores.Name = "ckbTodosUtilizadores"
        Me.ckbTodosUtilizadores.Size = New System.Drawing.Size(131, 24)
        Me.ckbTodosUtilizadores.TabIndex = 0
        Me.ckbTodosUtilizadores.Text = "Todos Utilizadores"
        '
        'btAdicionar
        '
        Me.btAdicionar.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btAdicionar.BackColor = System.Drawing.Color.White
        Me.btAdicionar.CustomTemplate = "BtAdicionar_Style"
        Me.btAdicionar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAdicionar.ForeColor = System.Drawing.Color.Blue
        Me.btAdicionar.Location = New System.Drawing.Point(865, 7)
        Me.btAdicionar.Name = "btAdicionar"
        Me.btAdicionar.Size = New System.Drawing.Size(23, 24)
        Me.btAdicionar.TabIndex = 6
        Me.btAdicionar.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btAdicionar, "Novo Utilizador")
        '
        'btnRemover
        '
        Me.btnRemover.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btnRemover.BackColor = System.Drawing.Color.White
        Me.btnRemover.CustomTemplate = "BtApagar_Style"
        Me.btnRemover.Enabled = False
        Me.btnRemover.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemover.ForeColor = System.Drawing.Color.Blue
        Me.btnRemover.Location = New System.Drawing.Point(888, 7)
        Me.btnRemover.Name = "btnRemover"
        Me.btnRemover.Size = New System.Drawing.Size(23, 24)
        Me.btnRemover.TabIndex = 6
        Me.btnRemover.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btnRemover, "Apagar Utilizador")
        '
        'DGUtilizadores
        '
        Me.DGUtilizadores.AllowDrag = False
        Me.DGUtilizadores.AllowUserToAddRows = False
        Me.DGUtilizadores.AllowUserToDeleteRows = False
        Me.DGUtilizadores.AllowUserToResizeColumns = False
        Me.DGUtilizadores.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        Me.DGUtilizadores.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGUtilizadores.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom) _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Left), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.DGUtilizadores.BackgroundColor = System.Drawing.Color.White
        Me.DGUtilizadores.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGUtilizadores.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.DGUtilizadores.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGUtilizadores.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGUtilizadores.ColumnHeadersHeight = 26
        Me.DGUtilizadores.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtIdUtilizador, Me.dgtNomeUtilizador, Me.dgtPerfilUtilizador})
        Me.DGUtilizadores.Location = New System.Drawing.Point(317, 5)
        Me.DGUtilizadores.Name = "DGUtilizadores"
        DataGridViewCellStyle3.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGUtilizadores.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGUtilizadores.RowHeadersVisible = False
        Me.DGUtilizadores.RowHeadersWidth = 50
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGUtilizadores.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGUtilizadores.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        Me.DGUtilizadores.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGUtilizadores.Size = New System.Drawing.Size(594, 357)
        Me.DGUtilizadores.TabIndex = 0
        Me.DGUtilizadores.UseInternalPaging = False
        '
        'dgtIdUtilizador
        '
        Me.dgtIdUtilizador.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtIdUtilizador.Name = "dgtIdUtilizador"
        Me.dgtIdUtilizador.ReadOnly = True
        Me.dgtIdUtilizador.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtIdUtilizador.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtIdUtilizador.Visible = False
        '
        'dgtNomeUtilizador
        '
        Me.dgtNomeUtilizador.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        DataGridViewCellStyle5.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 3, 0)
        Me.dgtNomeUtilizador.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgtNomeUtilizador.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtNomeUtilizador.HeaderText = "Utilizador"
        Me.dgtNomeUtilizador.Name = "dgtNomeUtilizador"
        Me.dgtNomeUtilizador.ReadOnly = True
        Me.dgtNomeUtilizador.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtNomeUtilizador.Width = 400
        '
        'dgtPerfilUtilizador
        '
        Me.dgtPerfilUtilizador.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        DataGridViewCellStyle6.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 3, 0)
        Me.dgtPerfilUtilizador.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgtPerfilUtilizador.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtPerfilUtilizador.HeaderText = "Perfil"
        Me.dgtPerfilUtilizador.Name = "dgtPerfilUtilizador"
        Me.dgtPerfilUtilizador.ReadOnly = True
        Me.dgtPerfilUtilizador.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtPerfilUtilizador.Width = 202
        '
        'PAAdmin
        '
        Me.PAAdmin.BackColor = System.Drawing.Color.White
        Me.PAAdmin.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.PAAdmin.Controls.Add(Me.lblDelOrphanUsers)
        Me.PAAdmin.Controls.Add(Panel2)
        Me.PAAdmin.Location = New System.Drawing.Point(5, 61)
        Me.PAAdmin.Name = "PAAdmin"
        Me.PAAdmin.Size = New System.Drawing.Size(285, 70)
        Me.PAAdmin.TabIndex = 0
        '
        'lblDelOrphanUsers
        '
        Me.lblDelOrphanUsers.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.lblDelOrphanUsers.ForeColor = System.Drawing.Color.Blue
        Me.lblDelOrphanUsers.Location = New System.Drawing.Point(1, 33)
        Me.lblDelOrphanUsers.Name = "lblDelOrphanUsers"
        Me.lblDelOrphanUsers.Size = New System.Drawing.Size(282, 23)
        Me.lblDelOrphanUsers.TabIndex = 8
        Me.lblDelOrphanUsers.Text = "Limpar utilizadores sem ligação"
        Me.lblDelOrphanUsers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlFiltros
        '
        Me.pnlFiltros.Controls.Add(Label2)
        Me.pnlFiltros.Controls.Add(Me.txtFiltro)
        Me.pnlFiltros.Controls.Add(Me.ckbTodosUtilizadores)
        Me.pnlFiltros.Location = New System.Drawing.Point(5, 5)
        Me.pnlFiltros.Name = "pnlFiltros"
        Me.pnlFiltros.Size = New System.Drawing.Size(270, 50)
        Me.pnlFiltros.TabIndex = 7
        '
        'BarraImpressoesBasico1
        '
        Me.BarraImpressoesBasico1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.BarraImpressoesBasico1.BackgroundImageLayout = CType(0, Gizmox.WebGUI.Forms.ImageLayout)
        Me.BarraImpressoesBasico1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoesBasico1.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.BarraImpressoesBasico1.Location = New System.Drawing.Point(0, 368)
        Me.BarraImpressoesBasico1.Name = "BarraImpressoesBasico1"
        Me.BarraImpressoesBasico1.Size = New System.Drawing.Size(1000, 23)
        Me.BarraImpressoesBasico1.TabIndex = 0
        '
        'MenuUtilizadores
        '
        Me.Controls.Add(Me.pnlFiltros)
        Me.Controls.Add(Me.btAdicionar)
        Me.Controls.Add(Me.btnRemover)
        Me.Controls.Add(Me.BarraImpressoesBasico1)
        Me.Controls.Add(Me.DGUtilizadores)
        Me.Controls.Add(Me.PAAdmin)
        Me.Size = New System.Drawing.Size(1000, 391)
        Panel2.ResumeLayout(False)
        CType(Me.DGUtilizadores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PAAdmin.ResumeLayout(False)
        Me.pnlFiltros.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents dgtNomeUtilizador As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgtPerfilUtilizador As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Private WithEvents ckbTodosUtilizadores As Gizmox.WebGUI.Forms.CheckBox
    Private WithEvents txtFiltro As Gizmox.WebGUI.Forms.TextBox
    Private WithEvents dgtIdUtilizador As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Private WithEvents btAdicionar As Gizmox.WebGUI.Forms.Button
    Private WithEvents btnRemover As Gizmox.WebGUI.Forms.Button
    Private WithEvents DGUtilizadores As Gizmox.WebGUI.Forms.DataGridView
    Private WithEvents PAAdmin As Gizmox.WebGUI.Forms.Panel
    Private WithEvents pnlFiltros As Gizmox.WebGUI.Forms.Panel
    Private WithEvents BarraImpressoesBasico1 As TelsaTra.BarraImpressoes
    Private WithEvents lblDelOrphanUsers As Gizmox.WebGUI.Forms.Label
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip

End Class
