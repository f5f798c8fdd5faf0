<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuEpocaRecuperacaoInscricao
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
        Dim Label1 As Gizmox.WebGUI.Forms.Label
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.Panel2 = New Gizmox.WebGUI.Forms.Panel()
        Me.btApagar = New Gizmox.WebGUI.Forms.Button()
        Me.DGListaAlunosInscritos = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtNumeroProcesso = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtNomeAluno = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.Panel3 = New Gizmox.WebGUI.Forms.Panel()
        Me.Button2 = New Gizmox.WebGUI.Forms.Button()
        Me.Button1 = New Gizmox.WebGUI.Forms.Button()
        Me.txtProcurar = New Gizmox.WebGUI.Forms.TextBox()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.btGuardar = New Gizmox.WebGUI.Forms.Button()
        Me.Panel4 = New Gizmox.WebGUI.Forms.Panel()
        Me.Panel1 = New Gizmox.WebGUI.Forms.Panel()
        Me.DGDisciplinas = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtDisciplina = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtSit = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtAno10 = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtMod1 = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtMod2 = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtMod3 = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtAno11 = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtMod4 = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtMod5 = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtMod6 = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtAno12 = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtMod7 = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtMod8 = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtMod9 = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.lblAviso = New Gizmox.WebGUI.Forms.Label()
        Me.Panel5 = New Gizmox.WebGUI.Forms.Panel()
        Me.lbl12Ano = New Gizmox.WebGUI.Forms.Label()
        Me.lbl11Ano = New Gizmox.WebGUI.Forms.Label()
        Me.lbl10Ano = New Gizmox.WebGUI.Forms.Label()
        Me.BarraImpressoes1 = New TelsaTra.BarraImpressoes()
        Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.Panel2.SuspendLayout()
        CType(Me.DGListaAlunosInscritos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DGDisciplinas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(3, 1)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(53, 23)
        Label1.TabIndex = 0
        Label1.Text = "Proc"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.btApagar)
        Me.Panel2.Controls.Add(Me.DGListaAlunosInscritos)
        Me.Panel2.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 25)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(323, 284)
        Me.Panel2.TabIndex = 0
        '
        'btApagar
        '
        Me.btApagar.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btApagar.BackColor = System.Drawing.Color.White
        Me.btApagar.CustomTemplate = "BtApagar_Style"
        Me.btApagar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btApagar.ForeColor = System.Drawing.Color.Blue
        Me.btApagar.Location = New System.Drawing.Point(299, 1)
        Me.btApagar.Name = "btApagar"
        Me.btApagar.Size = New System.Drawing.Size(23, 25)
        Me.btApagar.TabIndex = 1
        Me.btApagar.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagar, "Apagar Inscrição")
        '
        'DGListaAlunosInscritos
        '
        Me.DGListaAlunosInscritos.AllowDrag = False
        Me.DGListaAlunosInscritos.AllowUserToAddRows = False
        Me.DGListaAlunosInscritos.AllowUserToDeleteRows = False
        Me.DGListaAlunosInscritos.AllowUserToResizeColumns = False
        Me.DGListaAlunosInscritos.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGListaAlunosInscritos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGListaAlunosInscritos.BackgroundColor = System.Drawing.Color.White
        Me.DGListaAlunosInscritos.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGListaAlunosInscritos.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGListaAlunosInscritos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGListaAlunosInscritos.ColumnHeadersHeight = 26
        Me.DGListaAlunosInscritos.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtNumeroProcesso, Me.dgtNomeAluno})
        Me.DGListaAlunosInscritos.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGListaAlunosInscritos.ItemsPerPage = 18
        Me.DGListaAlunosInscritos.Location = New System.Drawing.Point(0, 0)
        Me.DGListaAlunosInscritos.Name = "DGListaAlunosInscritos"
        Me.DGListaAlunosInscritos.ReadOnly = True
        Me.DGListaAlunosInscritos.RowHeadersVisible = False
        Me.DGListaAlunosInscritos.RowHeadersWidth = 50
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGListaAlunosInscritos.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGListaAlunosInscritos.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGListaAlunosInscritos.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGListaAlunosInscritos.SelectionMode = Gizmox.WebGUI.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGListaAlunosInscritos.Size = New System.Drawing.Size(323, 284)
        Me.DGListaAlunosInscritos.TabIndex = 0
        Me.DGListaAlunosInscritos.UseInternalPaging = False
        '
        'dgtNumeroProcesso
        '
        Me.dgtNumeroProcesso.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtNumeroProcesso.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgtNumeroProcesso.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtNumeroProcesso.HeaderText = "Proc"
        Me.dgtNumeroProcesso.Name = "dgtNumeroProcesso"
        Me.dgtNumeroProcesso.ReadOnly = True
        Me.dgtNumeroProcesso.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtNumeroProcesso.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtNumeroProcesso.Width = 50
        '
        'dgtNomeAluno
        '
        Me.dgtNomeAluno.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle5.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 20, 0)
        Me.dgtNomeAluno.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgtNomeAluno.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtNomeAluno.HeaderText = "Aluno"
        Me.dgtNomeAluno.Name = "dgtNomeAluno"
        Me.dgtNomeAluno.ReadOnly = True
        Me.dgtNomeAluno.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtNomeAluno.Width = 252
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.txtProcurar)
        Me.Panel3.Controls.Add(Label1)
        Me.Panel3.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(323, 25)
        Me.Panel3.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.CustomTemplate = "BtExcel_Style"
        Me.Button2.Location = New System.Drawing.Point(213, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(25, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Ex"
        Me.ToolTip1.SetToolTip(Me.Button2, "Exportar inscrições para excel")
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(238, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(85, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Validação"
        '
        'txtProcurar
        '
        Me.txtProcurar.AllowDrag = False
        Me.txtProcurar.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer)))
        Me.txtProcurar.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtProcurar.ForeColor = System.Drawing.Color.DimGray
        Me.txtProcurar.Location = New System.Drawing.Point(40, 2)
        Me.txtProcurar.Name = "txtProcurar"
        Me.txtProcurar.Size = New System.Drawing.Size(78, 20)
        Me.txtProcurar.TabIndex = 0
        Me.txtProcurar.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtProcurar, "Procurar / Inserir aluno(a)")
        '
        'btGuardar
        '
        Me.btGuardar.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btGuardar.BackColor = System.Drawing.Color.White
        Me.btGuardar.CustomTemplate = "BtGravar_Style"
        Me.btGuardar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGuardar.ForeColor = System.Drawing.Color.Blue
        Me.btGuardar.Location = New System.Drawing.Point(640, 25)
        Me.btGuardar.Name = "btGuardar"
        Me.btGuardar.Size = New System.Drawing.Size(23, 25)
        Me.btGuardar.TabIndex = 1
        Me.btGuardar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGuardar, "Gravar Exames")
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel2)
        Me.Panel4.Controls.Add(Me.Panel3)
        Me.Panel4.Dock = Gizmox.WebGUI.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(323, 309)
        Me.Panel4.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DGDisciplinas)
        Me.Panel1.Controls.Add(Me.lblAviso)
        Me.Panel1.Controls.Add(Me.btGuardar)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(323, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(663, 309)
        Me.Panel1.TabIndex = 3
        '
        'DGDisciplinas
        '
        Me.DGDisciplinas.AllowDrag = False
        Me.DGDisciplinas.AllowUserToAddRows = False
        Me.DGDisciplinas.AllowUserToDeleteRows = False
        Me.DGDisciplinas.AllowUserToResizeColumns = False
        Me.DGDisciplinas.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGDisciplinas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DGDisciplinas.BackgroundColor = System.Drawing.Color.White
        Me.DGDisciplinas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGDisciplinas.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle7.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle7.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGDisciplinas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DGDisciplinas.ColumnHeadersHeight = 26
        Me.DGDisciplinas.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtDisciplina, Me.dgtSit, Me.dgtAno10, Me.dgtMod1, Me.dgtMod2, Me.dgtMod3, Me.dgtAno11, Me.dgtMod4, Me.dgtMod5, Me.dgtMod6, Me.dgtAno12, Me.dgtMod7, Me.dgtMod8, Me.dgtMod9, Me.DataGridViewTextBoxColumn1})
        Me.DGDisciplinas.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGDisciplinas.Location = New System.Drawing.Point(0, 25)
        Me.DGDisciplinas.Name = "DGDisciplinas"
        Me.DGDisciplinas.RowHeadersVisible = False
        Me.DGDisciplinas.RowHeadersWidth = 50
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle8.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGDisciplinas.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DGDisciplinas.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGDisciplinas.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGDisciplinas.SelectionMode = Gizmox.WebGUI.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGDisciplinas.Size = New System.Drawing.Size(663, 256)
        Me.DGDisciplinas.TabIndex = 0
        Me.DGDisciplinas.UseInternalPaging = False
        '
        'dgtDisciplina
        '
        Me.dgtDisciplina.HeaderText = "Disciplina"
        Me.dgtDisciplina.Name = "dgtDisciplina"
        Me.dgtDisciplina.ReadOnly = True
        Me.dgtDisciplina.Width = 200
        '
        'dgtSit
        '
        DataGridViewCellStyle9.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtSit.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgtSit.HeaderText = "Sit"
        Me.dgtSit.Name = "dgtSit"
        Me.dgtSit.ReadOnly = True
        Me.dgtSit.Width = 40
        '
        'dgtAno10
        '
        Me.dgtAno10.HeaderText = "Ano"
        Me.dgtAno10.Name = "dgtAno10"
        Me.dgtAno10.Width = 31
        '
        'dgtMod1
        '
        Me.dgtMod1.HeaderText = "M1"
        Me.dgtMod1.Name = "dgtMod1"
        Me.dgtMod1.Width = 35
        '
        'dgtMod2
        '
        Me.dgtMod2.HeaderText = "M2"
        Me.dgtMod2.Name = "dgtMod2"
        Me.dgtMod2.Width = 35
        '
        'dgtMod3
        '
        Me.dgtMod3.HeaderText = "M3"
        Me.dgtMod3.Name = "dgtMod3"
        Me.dgtMod3.Width = 35
        '
        'dgtAno11
        '
        Me.dgtAno11.HeaderText = "Ano"
        Me.dgtAno11.Name = "dgtAno11"
        Me.dgtAno11.Width = 31
        '
        'dgtMod4
        '
        Me.dgtMod4.HeaderText = "M1"
        Me.dgtMod4.Name = "dgtMod4"
        Me.dgtMod4.Width = 35
        '
        'dgtMod5
        '
        Me.dgtMod5.HeaderText = "M2"
        Me.dgtMod5.Name = "dgtMod5"
        Me.dgtMod5.Width = 35
        '
        'dgtMod6
        '
        Me.dgtMod6.HeaderText = "M3"
        Me.dgtMod6.Name = "dgtMod6"
        Me.dgtMod6.Width = 35
        '
        'dgtAno12
        '
        Me.dgtAno12.HeaderText = "Ano"
        Me.dgtAno12.Name = "dgtAno12"
        Me.dgtAno12.Width = 31
        '
        'dgtMod7
        '
        Me.dgtMod7.HeaderText = "M1"
        Me.dgtMod7.Name = "dgtMod7"
        Me.dgtMod7.Width = 35
        '
        'dgtMod8
        '
        Me.dgtMod8.HeaderText = "M2"
        Me.dgtMod8.Name = "dgtMod8"
        Me.dgtMod8.Width = 35
        '
        'dgtMod9
        '
        Me.dgtMod9.HeaderText = "M3"
        Me.dgtMod9.Name = "dgtMod9"
        Me.dgtMod9.Width = 35
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = " "
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 18
        '
        'lblAviso
        '
        Me.lblAviso.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.lblAviso.ForeColor = System.Drawing.Color.DarkRed
        Me.lblAviso.Location = New System.Drawing.Point(0, 281)
        Me.lblAviso.Name = "lblAviso"
        Me.lblAviso.Size = New System.Drawing.Size(663, 28)
        Me.lblAviso.TabIndex = 2
        Me.lblAviso.Text = "Linhas a vermelho representam disciplinas que não constam nas habilitações"
        Me.lblAviso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAviso.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.lbl12Ano)
        Me.Panel5.Controls.Add(Me.lbl11Ano)
        Me.Panel5.Controls.Add(Me.lbl10Ano)
        Me.Panel5.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(663, 25)
        Me.Panel5.TabIndex = 0
        '
        'lbl12Ano
        '
        Me.lbl12Ano.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.lbl12Ano.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.lbl12Ano.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.lbl12Ano.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl12Ano.ForeColor = System.Drawing.Color.White
        Me.lbl12Ano.Location = New System.Drawing.Point(477, 0)
        Me.lbl12Ano.Name = "lbl12Ano"
        Me.lbl12Ano.Size = New System.Drawing.Size(83, 25)
        Me.lbl12Ano.TabIndex = 2
        Me.lbl12Ano.Text = "12º Ano"
        Me.lbl12Ano.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl11Ano
        '
        Me.lbl11Ano.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.lbl11Ano.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.lbl11Ano.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.lbl11Ano.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl11Ano.ForeColor = System.Drawing.Color.White
        Me.lbl11Ano.Location = New System.Drawing.Point(292, 0)
        Me.lbl11Ano.Name = "lbl11Ano"
        Me.lbl11Ano.Size = New System.Drawing.Size(70, 25)
        Me.lbl11Ano.TabIndex = 1
        Me.lbl11Ano.Text = "11º Ano"
        Me.lbl11Ano.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl10Ano
        '
        Me.lbl10Ano.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.lbl10Ano.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.lbl10Ano.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.lbl10Ano.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl10Ano.ForeColor = System.Drawing.Color.White
        Me.lbl10Ano.Location = New System.Drawing.Point(116, 0)
        Me.lbl10Ano.Name = "lbl10Ano"
        Me.lbl10Ano.Size = New System.Drawing.Size(94, 25)
        Me.lbl10Ano.TabIndex = 0
        Me.lbl10Ano.Text = "10º Ano"
        Me.lbl10Ano.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BarraImpressoes1
        '
        Me.BarraImpressoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.BarraImpressoes1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.BarraImpressoes1.Location = New System.Drawing.Point(0, 309)
        Me.BarraImpressoes1.Name = "BarraImpressoes1"
        Me.BarraImpressoes1.Size = New System.Drawing.Size(986, 23)
        Me.BarraImpressoes1.TabIndex = 2
        '
        'MenuEpocaRecuperacaoInscricao
        '
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.BarraImpressoes1)
        Me.Size = New System.Drawing.Size(986, 332)
        Me.Panel2.ResumeLayout(False)
        CType(Me.DGListaAlunosInscritos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.DGDisciplinas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGListaAlunosInscritos As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtNumeroProcesso As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtNomeAluno As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents Panel2 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents Panel3 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents txtProcurar As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents Panel4 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents BarraImpressoes1 As TelsaTra.BarraImpressoes
    Friend WithEvents Panel1 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents DGDisciplinas As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtDisciplina As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtSit As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtMod1 As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgtMod2 As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgtMod3 As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgtMod4 As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgtMod5 As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgtMod6 As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgtMod7 As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgtMod8 As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgtMod9 As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btGuardar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents dgtAno10 As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgtAno11 As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgtAno12 As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Panel5 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents lbl12Ano As Gizmox.WebGUI.Forms.Label
    Friend WithEvents lbl11Ano As Gizmox.WebGUI.Forms.Label
    Friend WithEvents btApagar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents Button1 As Gizmox.WebGUI.Forms.Button
    Friend WithEvents lbl10Ano As Gizmox.WebGUI.Forms.Label
    Friend WithEvents Button2 As Gizmox.WebGUI.Forms.Button
    Friend WithEvents lblAviso As Gizmox.WebGUI.Forms.Label
End Class
