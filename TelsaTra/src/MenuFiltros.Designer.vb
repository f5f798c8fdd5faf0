Imports Gizmox.WebGUI.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class MenuFiltros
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
        Dim DataGridViewCellStyle89 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim Panel2 As Gizmox.WebGUI.Forms.Panel
        Dim Panel1 As Gizmox.WebGUI.Forms.Panel
        Dim DataGridViewCellStyle85 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle90 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle94 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle95 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle96 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle97 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle98 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.pnlLegendaRGPD = New Gizmox.WebGUI.Forms.Panel()
        Me.pnlTiraCursor = New Gizmox.WebGUI.Forms.Panel()
        Me.lblLegendaRGPD = New Gizmox.WebGUI.Forms.Label()
        Me.ckbLegendaVisibilidade = New Gizmox.WebGUI.Forms.CheckBox()
        Me.lblLegenda = New Gizmox.WebGUI.Forms.Label()
        Me.lblInfo = New Gizmox.WebGUI.Forms.Label()
        Me.btExcel = New Gizmox.WebGUI.Forms.Button()
        Me.btnFilter = New Gizmox.WebGUI.Forms.Button()
        Me.btLimpar = New Gizmox.WebGUI.Forms.Button()
        Me.btnUpdate = New Gizmox.WebGUI.Forms.Button()
        Me.SplitContainer1 = New Gizmox.WebGUI.Forms.SplitContainer()
        Me.dgvFiltros = New Gizmox.WebGUI.Forms.DataGridView()
        Me.colVisivel = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.colPosicao = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.colOrdenacao = New Gizmox.WebGUI.Forms.DataGridViewComboBoxColumn()
        Me.colCampo = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.colOperacao = New Gizmox.WebGUI.Forms.DataGridViewComboBoxColumn()
        Me.colValores = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.Panel3 = New Gizmox.WebGUI.Forms.Panel()
        Me.cmbSelectFiltros = New Gizmox.WebGUI.Forms.ComboBox()
        Me.fpnl = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Me.TableLayoutPanel1 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.dgvDados = New Gizmox.WebGUI.Forms.DataGridView()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Dim DataGridViewTextBoxColumn1 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Panel2 = New Gizmox.WebGUI.Forms.Panel()
        Panel1 = New Gizmox.WebGUI.Forms.Panel()
        Panel2.SuspendLayout()
        Me.pnlLegendaRGPD.SuspendLayout()
        Panel1.SuspendLayout()
        CType(Me.dgvFiltros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.dgvDados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewTextBoxColumn1.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.[None]
        DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle89
        DataGridViewTextBoxColumn1.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        DataGridViewTextBoxColumn1.HeaderText = " "
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        DataGridViewTextBoxColumn1.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn1.Width = 20
        '
        'Panel2
        '
        Panel2.Controls.Add(Me.pnlLegendaRGPD)
        Panel2.Controls.Add(Me.lblLegenda)
        Panel2.Controls.Add(Me.lblInfo)
        Panel2.Controls.Add(Me.btExcel)
        Panel2.Controls.Add(Me.btnFilter)
        Panel2.Controls.Add(Me.btLimpar)
        Panel2.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Panel2.Location = New System.Drawing.Point(0, 424)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(1000, 35)
        Panel2.TabIndex = 4
        '
        'pnlLegendaRGPD
        '
        Me.pnlLegendaRGPD.Controls.Add(Me.pnlTiraCursor)
        Me.pnlLegendaRGPD.Controls.Add(Me.lblLegendaRGPD)
        Me.pnlLegendaRGPD.Controls.Add(Me.ckbLegendaVisibilidade)
        Me.pnlLegendaRGPD.Location = New System.Drawing.Point(295, 0)
        Me.pnlLegendaRGPD.Name = "pnlLegendaRGPD"
        Me.pnlLegendaRGPD.Size = New System.Drawing.Size(141, 35)
        Me.pnlLegendaRGPD.TabIndex = 4
        '
        'pnlTiraCursor
        '
        Me.pnlTiraCursor.Location = New System.Drawing.Point(9, 5)
        Me.pnlTiraCursor.Name = "pnlTiraCursor"
        Me.pnlTiraCursor.Size = New System.Drawing.Size(117, 27)
        Me.pnlTiraCursor.TabIndex = 2
        '
        'lblLegendaRGPD
        '
        Me.lblLegendaRGPD.CustomTemplate = "TemporarioLegendasLeft"
        Me.lblLegendaRGPD.Location = New System.Drawing.Point(42, 6)
        Me.lblLegendaRGPD.Name = "lblLegendaRGPD"
        Me.lblLegendaRGPD.Size = New System.Drawing.Size(85, 25)
        Me.lblLegendaRGPD.TabIndex = 1
        Me.lblLegendaRGPD.Text = "Dados pessoais"
        '
        'ckbLegendaVisibilidade
        '
        Me.ckbLegendaVisibilidade.BackColor = System.Drawing.Color.Orange
        Me.ckbLegendaVisibilidade.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckbLegendaVisibilidade.Enabled = False
        Me.ckbLegendaVisibilidade.Location = New System.Drawing.Point(9, 6)
        Me.ckbLegendaVisibilidade.Name = "ckbLegendaVisibilidade"
        Me.ckbLegendaVisibilidade.Size = New System.Drawing.Size(25, 25)
        Me.ckbLegendaVisibilidade.TabIndex = 0
        '
        'lblLegenda
        '
        Me.lblLegenda.CustomTemplate = "TemporarioLegendasLeft"
        Me.lblLegenda.Dock = Gizmox.WebGUI.Forms.DockStyle.Left
        Me.lblLegenda.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLegenda.ForeColor = System.Drawing.Color.Blue
        Me.lblLegenda.Location = New System.Drawing.Point(0, 0)
        Me.lblLegenda.Name = "lblLegenda"
        Me.lblLegenda.Size = New System.Drawing.Size(295, 35)
        Me.lblLegenda.TabIndex = 3
        Me.lblLegenda.Text = "..."
        Me.lblLegenda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInfo
        '
        Me.lblInfo.CustomTemplate = "TemporarioLegendas"
        Me.lblInfo.Dock = Gizmox.WebGUI.Forms.DockStyle.Right
        Me.lblInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.ForeColor = System.Drawing.Color.Blue
        Me.lblInfo.Location = New System.Drawing.Point(678, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Padding = New Gizmox.WebGUI.Forms.Padding(0, 0, 10, 0)
        Me.lblInfo.Size = New System.Drawing.Size(322, 35)
        Me.lblInfo.TabIndex = 2
        Me.lblInfo.Text = "..."
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btExcel
        '
        Me.btExcel.BackColor = System.Drawing.Color.White
        Me.btExcel.CustomTemplate = "BtExcel_Style"
        Me.btExcel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btExcel.ForeColor = System.Drawing.Color.Blue
        Me.btExcel.Location = New System.Drawing.Point(499, 5)
        Me.btExcel.Name = "btExcel"
        Me.btExcel.Size = New System.Drawing.Size(23, 25)
        Me.btExcel.TabIndex = 1
        Me.btExcel.Text = "Excel"
        '
        'btnFilter
        '
        Me.btnFilter.BackColor = System.Drawing.Color.White
        Me.btnFilter.CustomTemplate = "BtPesquisar"
        Me.btnFilter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilter.ForeColor = System.Drawing.Color.Blue
        Me.btnFilter.Location = New System.Drawing.Point(547, 5)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(25, 25)
        Me.btnFilter.TabIndex = 1
        Me.btnFilter.Text = "F"
        Me.ToolTip1.SetToolTip(Me.btnFilter, "Filtrar")
        '
        'btLimpar
        '
        Me.btLimpar.BackColor = System.Drawing.Color.White
        Me.btLimpar.CustomTemplate = "BtLimpar"
        Me.btLimpar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btLimpar.ForeColor = System.Drawing.Color.Blue
        Me.btLimpar.Location = New System.Drawing.Point(522, 5)
        Me.btLimpar.Name = "btLimpar"
        Me.btLimpar.Size = New System.Drawing.Size(25, 25)
        Me.btLimpar.TabIndex = 1
        Me.btLimpar.Text = "L"
        Me.ToolTip1.SetToolTip(Me.btLimpar, "Limpar")
        '
        'Panel1
        '
        Panel1.Controls.Add(Me.btnUpdate)
        Panel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Panel1.Location = New System.Drawing.Point(178, 0)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(400, 35)
        Panel1.TabIndex = 1
        '
        'btnUpdate
        '
        Me.btnUpdate.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btnUpdate.BackColor = System.Drawing.Color.White
        Me.btnUpdate.CustomTemplate = "BtSoTexto"
        Me.btnUpdate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.ForeColor = System.Drawing.Color.Blue
        Me.btnUpdate.Location = New System.Drawing.Point(320, 3)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(72, 25)
        Me.btnUpdate.TabIndex = 4
        Me.btnUpdate.Text = "Atualizar"
        Me.ToolTip1.SetToolTip(Me.btnUpdate, "Atualizar dados")
        '
        'SplitContainer1
        '
        Me.SplitContainer1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.SplitContainer1.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.[None]
        Me.SplitContainer1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvFiltros)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.fpnl)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1000, 447)
        Me.SplitContainer1.SplitterDistance = 418
        Me.SplitContainer1.TabIndex = 0
        '
        'dgvFiltros
        '
        Me.dgvFiltros.AllowDrag = False
        Me.dgvFiltros.AllowUserToAddRows = False
        Me.dgvFiltros.AllowUserToDeleteRows = False
        DataGridViewCellStyle85.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle85.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgvFiltros.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle85
        Me.dgvFiltros.BackgroundColor = System.Drawing.Color.White
        Me.dgvFiltros.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.WhiteSmoke)
        Me.dgvFiltros.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.dgvFiltros.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.[None]
        DataGridViewCellStyle86.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle86.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle86.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle86.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle86.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle86.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle86.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle86.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.dgvFiltros.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle86
        Me.dgvFiltros.ColumnHeadersHeight = 26
        Me.dgvFiltros.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.colVisivel, Me.colPosicao, Me.colOrdenacao, Me.colCampo, Me.colOperacao, Me.colValores})
        Me.dgvFiltros.CustomTemplate = "TemporarioNovoStyle BothScroolBars"
        Me.dgvFiltros.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.dgvFiltros.Location = New System.Drawing.Point(0, 77)
        Me.dgvFiltros.Name = "dgvFiltros"
        Me.dgvFiltros.RowHeadersVisible = False
        Me.dgvFiltros.RowHeadersWidth = 50
        DataGridViewCellStyle87.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle87.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle87.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle87.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle87.SelectionForeColor = System.Drawing.Color.DimGray
        Me.dgvFiltros.RowsDefaultCellStyle = DataGridViewCellStyle87
        Me.dgvFiltros.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgvFiltros.Size = New System.Drawing.Size(418, 370)
        Me.dgvFiltros.TabIndex = 0
        Me.dgvFiltros.UseInternalPaging = False
        '
        'colVisivel
        '
        DataGridViewCellStyle90.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle90.NullValue = False
        Me.colVisivel.DefaultCellStyle = DataGridViewCellStyle90
        Me.colVisivel.Frozen = True
        Me.colVisivel.HeaderText = "Vis."
        Me.colVisivel.Name = "colVisivel"
        Me.colVisivel.ToolTipText = "Configurar visibilidade do campo"
        Me.colVisivel.Width = 34
        '
        'colPosicao
        '
        Me.colPosicao.DefaultCellStyle = DataGridViewCellStyle91
        Me.colPosicao.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.colPosicao.HeaderText = "Pos."
        Me.colPosicao.Name = "colPosicao"
        Me.colPosicao.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.colPosicao.ToolTipText = "A ordem em que a coluna aparece nos resultados. Zero para omitir."
        Me.colPosicao.Width = 34
        '
        'colOrdenacao
        '
        Me.colOrdenacao.AutoComplete = False
        Me.colOrdenacao.DefaultCellStyle = DataGridViewCellStyle92
        Me.colOrdenacao.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.colOrdenacao.DisplayStyleForCurrentCellOnly = True
        Me.colOrdenacao.HeaderText = "Ordenação"
        Me.colOrdenacao.Name = "colOrdenacao"
        Me.colOrdenacao.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.colOrdenacao.ToolTipText = "Ordem dos registos nesta coluna. A ordenação de cada coluna é prioritária sobre a" &
    "s colunas das posições seguintes."
        Me.colOrdenacao.Width = 80
        '
        'colCampo
        '
        Me.colCampo.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colCampo.DefaultCellStyle = DataGridViewCellStyle93
        Me.colCampo.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.colCampo.HeaderText = "Campo"
        Me.colCampo.Name = "colCampo"
        Me.colCampo.ReadOnly = True
        Me.colCampo.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.colCampo.Width = 14
        '
        'colOperacao
        '
        Me.colOperacao.AutoComplete = False
        Me.colOperacao.DefaultCellStyle = DataGridViewCellStyle94
        Me.colOperacao.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.colOperacao.DisplayStyleForCurrentCellOnly = True
        Me.colOperacao.HeaderText = "Operação"
        Me.colOperacao.Name = "colOperacao"
        Me.colOperacao.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.colOperacao.ToolTipText = "A operação de filtragem a usar nesta coluna."
        '
        'colValores
        '
        Me.colValores.DefaultCellStyle = DataGridViewCellStyle95
        Me.colValores.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.colValores.HeaderText = "Valor(es)"
        Me.colValores.Name = "colValores"
        Me.colValores.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.colValores.ToolTipText = "O valor, ou valores (separados por virgula), a usar no filtro desta coluna."
        Me.colValores.Width = 150
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cmbSelectFiltros)
        Me.Panel3.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 50)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(418, 27)
        Me.Panel3.TabIndex = 2
        '
        'cmbSelectFiltros
        '
        Me.cmbSelectFiltros.AllowDrag = False
        Me.cmbSelectFiltros.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left) _
                    Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.cmbSelectFiltros.CustomTemplate = "TemporarioComboBox"
        Me.cmbSelectFiltros.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbSelectFiltros.FormattingEnabled = True
        Me.cmbSelectFiltros.Location = New System.Drawing.Point(0, 3)
        Me.cmbSelectFiltros.Name = "cmbSelectFiltros"
        Me.cmbSelectFiltros.Size = New System.Drawing.Size(418, 21)
        Me.cmbSelectFiltros.TabIndex = 0
        '
        'fpnl
        '
        Me.fpnl.AutoScroll = True
        Me.fpnl.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.fpnl.Location = New System.Drawing.Point(0, 0)
        Me.fpnl.Name = "fpnl"
        Me.fpnl.Size = New System.Drawing.Size(418, 50)
        Me.fpnl.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 400.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.dgvDados, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Panel1, 1, 0)
        Me.TableLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(578, 447)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'dgvDados
        '
        Me.dgvDados.AllowUserToAddRows = False
        Me.dgvDados.AllowUserToDeleteRows = False
        DataGridViewCellStyle96.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle96.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgvDados.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle96
        Me.dgvDados.BackgroundColor = System.Drawing.Color.White
        Me.dgvDados.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.WhiteSmoke)
        Me.dgvDados.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.dgvDados.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.[None]
        DataGridViewCellStyle97.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle97.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle97.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle97.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle97.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle97.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle97.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle97.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.dgvDados.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle97
        Me.dgvDados.ColumnHeadersHeight = 26
        Me.TableLayoutPanel1.SetColumnSpan(Me.dgvDados, 2)
        Me.dgvDados.CustomTemplate = "TemporarioNovoStyle BothScroolBars"
        Me.dgvDados.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.dgvDados.Location = New System.Drawing.Point(178, 35)
        Me.dgvDados.Name = "dgvDados"
        Me.dgvDados.ReadOnly = True
        Me.dgvDados.RowHeadersVisible = False
        Me.dgvDados.RowHeadersWidth = 50
        DataGridViewCellStyle98.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle98.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle98.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle98.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle98.SelectionForeColor = System.Drawing.Color.DimGray
        Me.dgvDados.RowsDefaultCellStyle = DataGridViewCellStyle98
        Me.dgvDados.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgvDados.Size = New System.Drawing.Size(578, 412)
        Me.dgvDados.TabIndex = 0
        '
        'MenuFiltros
        '
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Panel2)
        Me.Size = New System.Drawing.Size(1000, 482)
        Panel2.ResumeLayout(False)
        Me.pnlLegendaRGPD.ResumeLayout(False)
        Panel1.ResumeLayout(False)
        CType(Me.dgvFiltros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.dgvDados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents SplitContainer1 As SplitContainer
    Private WithEvents dgvFiltros As DataGridView
    Private WithEvents dgvDados As DataGridView
    Private WithEvents colPosicao As DataGridViewTextBoxColumn
    Private WithEvents colOrdenacao As DataGridViewComboBoxColumn
    Private WithEvents colCampo As DataGridViewTextBoxColumn
    Private WithEvents colOperacao As DataGridViewComboBoxColumn
    Private WithEvents colValores As DataGridViewTextBoxColumn
    Private WithEvents btnFilter As Button
    Private WithEvents ToolTip1 As ToolTip
    Private WithEvents btExcel As Button
    Private WithEvents btLimpar As Button
    Private WithEvents lblInfo As Label
    Private WithEvents lblLegenda As Label
    Private WithEvents btnUpdate As Button
    Private WithEvents fpnl As FlowLayoutPanel
    Friend WithEvents colVisivel As DataGridViewCheckBoxColumn
    Friend WithEvents Panel3 As Panel
    Friend WithEvents cmbSelectFiltros As ComboBox
    Friend WithEvents pnlLegendaRGPD As Panel
    Friend WithEvents ckbLegendaVisibilidade As CheckBox
    Friend WithEvents lblLegendaRGPD As Label
    Friend WithEvents pnlTiraCursor As Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
End Class
