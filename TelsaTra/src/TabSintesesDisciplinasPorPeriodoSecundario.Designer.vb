<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TabSintesesDisciplinasPorPeriodoSecundario
    Inherits GalmelioMais.Core.Web.UserControlBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Web Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Web Form Designer
    'It can be modified using the Web Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim FlowLayoutPanel1 As Gizmox.WebGUI.Forms.FlowLayoutPanel
        Dim Label1 As Gizmox.WebGUI.Forms.Label
        Dim Label10 As Gizmox.WebGUI.Forms.Label
        Dim Label9 As Gizmox.WebGUI.Forms.Label
        Dim Label8 As Gizmox.WebGUI.Forms.Label
        Dim Label7 As Gizmox.WebGUI.Forms.Label
        Dim Label6 As Gizmox.WebGUI.Forms.Label
        Dim Label5 As Gizmox.WebGUI.Forms.Label
        Dim Label4 As Gizmox.WebGUI.Forms.Label
        Dim Label3 As Gizmox.WebGUI.Forms.Label
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.btGravar = New Gizmox.WebGUI.Forms.Button()
        Me.TableLayoutPanel1 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.DGAvaliacaoDisciplina = New Gizmox.WebGUI.Forms.DataGridView()
        Me.Dominio = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgcmbAvaliacao = New Gizmox.WebGUI.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.txtSinteseDescritivaDisciplina = New Gizmox.WebGUI.Forms.TextBox()
        Me.Panel1 = New Gizmox.WebGUI.Forms.Panel()
        Me.txtFaltasJustificadas = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtFaltasInjustificadas = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtTotalFaltas = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtAulasAssistidas = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtAulasDadas = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtAulasPrevistas = New Gizmox.WebGUI.Forms.TextBox()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        FlowLayoutPanel1 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Label1 = New Gizmox.WebGUI.Forms.Label()
        Label10 = New Gizmox.WebGUI.Forms.Label()
        Label9 = New Gizmox.WebGUI.Forms.Label()
        Label8 = New Gizmox.WebGUI.Forms.Label()
        Label7 = New Gizmox.WebGUI.Forms.Label()
        Label6 = New Gizmox.WebGUI.Forms.Label()
        Label5 = New Gizmox.WebGUI.Forms.Label()
        Label4 = New Gizmox.WebGUI.Forms.Label()
        Label3 = New Gizmox.WebGUI.Forms.Label()
        FlowLayoutPanel1.SuspendLayout()
        CType(Me.DGAvaliacaoDisciplina, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        FlowLayoutPanel1.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        FlowLayoutPanel1.Controls.Add(Me.btGravar)
        FlowLayoutPanel1.Controls.Add(Label1)
        FlowLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        FlowLayoutPanel1.Location = New System.Drawing.Point(17, 177)
        FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        FlowLayoutPanel1.Size = New System.Drawing.Size(623, 24)
        FlowLayoutPanel1.TabIndex = 0
        FlowLayoutPanel1.WrapContents = False
        '
        'btGravar
        '
        Me.btGravar.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btGravar.BackColor = System.Drawing.Color.White
        Me.btGravar.CustomTemplate = "BtGravar_Style"
        Me.btGravar.Enabled = False
        Me.btGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGravar.ForeColor = System.Drawing.Color.Blue
        Me.btGravar.Location = New System.Drawing.Point(124, 3)
        Me.btGravar.Margin = New Gizmox.WebGUI.Forms.Padding(500, 0, 0, 0)
        Me.btGravar.Name = "btGravar"
        Me.btGravar.Size = New System.Drawing.Size(23, 25)
        Me.btGravar.TabIndex = 2
        Me.btGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGravar, "Gravar")
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(3, 0)
        Label1.Margin = New Gizmox.WebGUI.Forms.Padding(1, 0, 0, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(115, 23)
        Label1.TabIndex = 0
        Label1.Text = "Síntese Descritiva:"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Label10.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Label10.BackColor = System.Drawing.Color.Gainsboro
        Label10.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Label10.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Label10.Location = New System.Drawing.Point(317, 21)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(102, 20)
        Label10.TabIndex = 2
        Label10.Text = "Justificadas"
        Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Label9.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Label9.BackColor = System.Drawing.Color.Gainsboro
        Label9.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Label9.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Label9.Location = New System.Drawing.Point(418, 21)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(103, 20)
        Label9.TabIndex = 3
        Label9.Text = "Injustificadas"
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Label8.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Label8.BackColor = System.Drawing.Color.Gainsboro
        Label8.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Label8.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Label8.Location = New System.Drawing.Point(520, 21)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(103, 20)
        Label8.TabIndex = 4
        Label8.Text = "Total"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Label7.BackColor = System.Drawing.Color.Gainsboro
        Label7.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Label7.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Label7.Location = New System.Drawing.Point(203, 21)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(103, 20)
        Label7.TabIndex = 4
        Label7.Text = "Assistidas"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Label6.BackColor = System.Drawing.Color.Gainsboro
        Label6.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Label6.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Label6.Location = New System.Drawing.Point(101, 21)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(103, 20)
        Label6.TabIndex = 3
        Label6.Text = "Dadas"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Label5.BackColor = System.Drawing.Color.Gainsboro
        Label5.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Label5.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Label5.Location = New System.Drawing.Point(0, 21)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(102, 20)
        Label5.TabIndex = 2
        Label5.Text = "Previstas"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Label4.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Label4.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Label4.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ForeColor = System.Drawing.Color.White
        Label4.Location = New System.Drawing.Point(317, 2)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(306, 20)
        Label4.TabIndex = 1
        Label4.Text = "FALTAS"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Label3.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Label3.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.White
        Label3.Location = New System.Drawing.Point(0, 2)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(306, 20)
        Label3.TabIndex = 0
        Label3.Text = "AULAS"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 14.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 629.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 4.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.DGAvaliacaoDisciplina, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtSinteseDescritivaDisciplina, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(FlowLayoutPanel1, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 1, 1)
        Me.TableLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 4.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 4.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(647, 250)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'DGAvaliacaoDisciplina
        '
        Me.DGAvaliacaoDisciplina.AllowDrag = False
        Me.DGAvaliacaoDisciplina.AllowUserToAddRows = False
        Me.DGAvaliacaoDisciplina.AllowUserToDeleteRows = False
        Me.DGAvaliacaoDisciplina.AllowUserToResizeColumns = False
        Me.DGAvaliacaoDisciplina.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGAvaliacaoDisciplina.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGAvaliacaoDisciplina.BackgroundColor = System.Drawing.Color.White
        Me.DGAvaliacaoDisciplina.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGAvaliacaoDisciplina.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.DGAvaliacaoDisciplina.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGAvaliacaoDisciplina.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGAvaliacaoDisciplina.ColumnHeadersHeight = 26
        Me.DGAvaliacaoDisciplina.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.Dominio, Me.dgcmbAvaliacao, Me.DataGridViewTextBoxColumn1})
        Me.DGAvaliacaoDisciplina.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.DGAvaliacaoDisciplina.Location = New System.Drawing.Point(17, 75)
        Me.DGAvaliacaoDisciplina.Name = "DGAvaliacaoDisciplina"
        Me.DGAvaliacaoDisciplina.RowHeadersVisible = False
        Me.DGAvaliacaoDisciplina.RowHeadersWidth = 50
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGAvaliacaoDisciplina.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGAvaliacaoDisciplina.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGAvaliacaoDisciplina.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGAvaliacaoDisciplina.Size = New System.Drawing.Size(623, 92)
        Me.DGAvaliacaoDisciplina.TabIndex = 0
        Me.DGAvaliacaoDisciplina.UseInternalPaging = False
        Me.DGAvaliacaoDisciplina.Visible = False
        '
        'Dominio
        '
        Me.Dominio.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Dominio.DataPropertyName = "Dominio"
        DataGridViewCellStyle4.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle4.Padding = New Gizmox.WebGUI.Forms.Padding(5, 0, 3, 0)
        Me.Dominio.DefaultCellStyle = DataGridViewCellStyle4
        Me.Dominio.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.Dominio.HeaderText = "Domínios / Parâmetros de Avaliação"
        Me.Dominio.Name = "Dominio"
        Me.Dominio.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.Dominio.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Dominio.Width = 505
        '
        'dgcmbAvaliacao
        '
        Me.dgcmbAvaliacao.AutoComplete = False
        Me.dgcmbAvaliacao.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        Me.dgcmbAvaliacao.DataPropertyName = "FK_TipoAvaliacao"
        DataGridViewCellStyle5.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgcmbAvaliacao.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgcmbAvaliacao.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgcmbAvaliacao.DisplayStyleForCurrentCellOnly = True
        Me.dgcmbAvaliacao.HeaderText = "Avaliação"
        Me.dgcmbAvaliacao.Name = "dgcmbAvaliacao"
        Me.dgcmbAvaliacao.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgcmbAvaliacao.Width = 120
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn1.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DataGridViewTextBoxColumn1.HeaderText = "  "
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 20
        '
        'txtSinteseDescritivaDisciplina
        '
        Me.txtSinteseDescritivaDisciplina.AllowDrag = False
        Me.txtSinteseDescritivaDisciplina.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.txtSinteseDescritivaDisciplina.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtSinteseDescritivaDisciplina.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.txtSinteseDescritivaDisciplina.ForeColor = System.Drawing.Color.DimGray
        Me.txtSinteseDescritivaDisciplina.Location = New System.Drawing.Point(17, 207)
        Me.txtSinteseDescritivaDisciplina.Multiline = True
        Me.txtSinteseDescritivaDisciplina.Name = "txtSinteseDescritivaDisciplina"
        Me.txtSinteseDescritivaDisciplina.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.txtSinteseDescritivaDisciplina.Size = New System.Drawing.Size(623, 36)
        Me.txtSinteseDescritivaDisciplina.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.Panel1.Controls.Add(Me.txtFaltasJustificadas)
        Me.Panel1.Controls.Add(Me.txtFaltasInjustificadas)
        Me.Panel1.Controls.Add(Me.txtTotalFaltas)
        Me.Panel1.Controls.Add(Label10)
        Me.Panel1.Controls.Add(Label9)
        Me.Panel1.Controls.Add(Label8)
        Me.Panel1.Controls.Add(Me.txtAulasAssistidas)
        Me.Panel1.Controls.Add(Me.txtAulasDadas)
        Me.Panel1.Controls.Add(Me.txtAulasPrevistas)
        Me.Panel1.Controls.Add(Label7)
        Me.Panel1.Controls.Add(Label6)
        Me.Panel1.Controls.Add(Label5)
        Me.Panel1.Controls.Add(Label4)
        Me.Panel1.Controls.Add(Label3)
        Me.Panel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(17, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(623, 64)
        Me.Panel1.TabIndex = 0
        '
        'txtFaltasJustificadas
        '
        Me.txtFaltasJustificadas.AllowDrag = False
        Me.txtFaltasJustificadas.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.txtFaltasJustificadas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.txtFaltasJustificadas.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtFaltasJustificadas.ForeColor = System.Drawing.Color.DimGray
        Me.txtFaltasJustificadas.Location = New System.Drawing.Point(317, 40)
        Me.txtFaltasJustificadas.Name = "txtFaltasJustificadas"
        Me.txtFaltasJustificadas.ReadOnly = True
        Me.txtFaltasJustificadas.Size = New System.Drawing.Size(102, 20)
        Me.txtFaltasJustificadas.TabIndex = 5
        Me.txtFaltasJustificadas.Tag = "1"
        Me.txtFaltasJustificadas.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtFaltasInjustificadas
        '
        Me.txtFaltasInjustificadas.AllowDrag = False
        Me.txtFaltasInjustificadas.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.txtFaltasInjustificadas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.txtFaltasInjustificadas.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtFaltasInjustificadas.ForeColor = System.Drawing.Color.DimGray
        Me.txtFaltasInjustificadas.Location = New System.Drawing.Point(418, 40)
        Me.txtFaltasInjustificadas.Name = "txtFaltasInjustificadas"
        Me.txtFaltasInjustificadas.ReadOnly = True
        Me.txtFaltasInjustificadas.Size = New System.Drawing.Size(103, 20)
        Me.txtFaltasInjustificadas.TabIndex = 6
        Me.txtFaltasInjustificadas.Tag = "1"
        Me.txtFaltasInjustificadas.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtTotalFaltas
        '
        Me.txtTotalFaltas.AllowDrag = False
        Me.txtTotalFaltas.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.txtTotalFaltas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.txtTotalFaltas.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtTotalFaltas.ForeColor = System.Drawing.Color.DimGray
        Me.txtTotalFaltas.Location = New System.Drawing.Point(520, 40)
        Me.txtTotalFaltas.Name = "txtTotalFaltas"
        Me.txtTotalFaltas.ReadOnly = True
        Me.txtTotalFaltas.Size = New System.Drawing.Size(103, 20)
        Me.txtTotalFaltas.TabIndex = 7
        Me.txtTotalFaltas.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtAulasAssistidas
        '
        Me.txtAulasAssistidas.AllowDrag = False
        Me.txtAulasAssistidas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.txtAulasAssistidas.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtAulasAssistidas.ForeColor = System.Drawing.Color.DimGray
        Me.txtAulasAssistidas.Location = New System.Drawing.Point(203, 40)
        Me.txtAulasAssistidas.Name = "txtAulasAssistidas"
        Me.txtAulasAssistidas.ReadOnly = True
        Me.txtAulasAssistidas.Size = New System.Drawing.Size(103, 20)
        Me.txtAulasAssistidas.TabIndex = 7
        Me.txtAulasAssistidas.Tag = "1"
        Me.txtAulasAssistidas.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtAulasDadas
        '
        Me.txtAulasDadas.AllowDrag = False
        Me.txtAulasDadas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.txtAulasDadas.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtAulasDadas.ForeColor = System.Drawing.Color.DimGray
        Me.txtAulasDadas.Location = New System.Drawing.Point(101, 40)
        Me.txtAulasDadas.Name = "txtAulasDadas"
        Me.txtAulasDadas.ReadOnly = True
        Me.txtAulasDadas.Size = New System.Drawing.Size(103, 20)
        Me.txtAulasDadas.TabIndex = 6
        Me.txtAulasDadas.Tag = "1"
        Me.txtAulasDadas.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtAulasPrevistas
        '
        Me.txtAulasPrevistas.AllowDrag = False
        Me.txtAulasPrevistas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.txtAulasPrevistas.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtAulasPrevistas.ForeColor = System.Drawing.Color.DimGray
        Me.txtAulasPrevistas.Location = New System.Drawing.Point(0, 40)
        Me.txtAulasPrevistas.Name = "txtAulasPrevistas"
        Me.txtAulasPrevistas.ReadOnly = True
        Me.txtAulasPrevistas.Size = New System.Drawing.Size(102, 20)
        Me.txtAulasPrevistas.TabIndex = 5
        Me.txtAulasPrevistas.Tag = "1"
        Me.txtAulasPrevistas.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'TabSintesesDisciplinasPorPeriodoSecundario
        '
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Size = New System.Drawing.Size(647, 250)
        FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.DGAvaliacaoDisciplina, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGAvaliacaoDisciplina As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents txtSinteseDescritivaDisciplina As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents Dominio As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcmbAvaliacao As Gizmox.WebGUI.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Panel1 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn1 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtAulasPrevistas As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtAulasAssistidas As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtAulasDadas As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtFaltasJustificadas As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtFaltasInjustificadas As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtTotalFaltas As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents btGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip

End Class
