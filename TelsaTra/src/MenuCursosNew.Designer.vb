<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuCursosNew
    Inherits GalmelioMais.Core.Web.UserControlBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Gizmox Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Gizmox Designer
    'It can be modified using the Gizmox Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.DGSeleccaoCurso = New Gizmox.WebGUI.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.BtNovo = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.btDisciplinasMisi = New Gizmox.WebGUI.Forms.Button()
        Me.BtApagar = New Gizmox.WebGUI.Forms.Button()
        Me.btGuardarDisciplinas = New Gizmox.WebGUI.Forms.Button()
        Me.btAlineas = New Gizmox.WebGUI.Forms.Button()
        Me.btDisciplinas = New Gizmox.WebGUI.Forms.Button()
        Me.Panel1 = New Gizmox.WebGUI.Forms.Panel()
        Me.Panel2 = New Gizmox.WebGUI.Forms.Panel()
        Me.DGSeleccaoDisciplinaAdicionarModulo = New Gizmox.WebGUI.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgt10 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgt11 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgt12 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtTotal = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.BarraImpressoes1 = New TelsaTra.BarraImpressoes()
        CType(Me.DGSeleccaoCurso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DGSeleccaoDisciplinaAdicionarModulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGSeleccaoCurso
        '
        CType(Me.DGSeleccaoCurso, Gizmox.WebGUI.Forms.Component).AllowDrag = False
        Me.DGSeleccaoCurso.AllowUserToAddRows = False
        Me.DGSeleccaoCurso.AllowUserToDeleteRows = False
        Me.DGSeleccaoCurso.AllowUserToResizeColumns = False
        Me.DGSeleccaoCurso.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGSeleccaoCurso.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGSeleccaoCurso.AutoSizeColumnsMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGSeleccaoCurso.BackgroundColor = System.Drawing.Color.White
        Me.DGSeleccaoCurso.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.WhiteSmoke)
        Me.DGSeleccaoCurso.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.DGSeleccaoCurso.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle1.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGSeleccaoCurso.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGSeleccaoCurso.ColumnHeadersHeight = 26
        Me.DGSeleccaoCurso.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1})
        Me.DGSeleccaoCurso.DisableNavigation = True
        Me.DGSeleccaoCurso.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.DGSeleccaoCurso.Location = New System.Drawing.Point(0, 0)
        Me.DGSeleccaoCurso.Name = "DGSeleccaoCurso"
        Me.DGSeleccaoCurso.ReadOnly = True
        Me.DGSeleccaoCurso.RowHeadersVisible = False
        Me.DGSeleccaoCurso.RowHeadersWidthSizeMode = Gizmox.WebGUI.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGSeleccaoCurso.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGSeleccaoCurso.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGSeleccaoCurso.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGSeleccaoCurso.Size = New System.Drawing.Size(497, 368)
        Me.DGSeleccaoCurso.TabIndex = 0
        Me.DGSeleccaoCurso.UseInternalPaging = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle4.Padding = New Gizmox.WebGUI.Forms.Padding(5, 0, 5, 0)
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn1.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DataGridViewTextBoxColumn1.HeaderText = "Curso"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 360
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.Width = 496
        '
        'BtNovo
        '
        Me.BtNovo.BackColor = System.Drawing.Color.White
        Me.BtNovo.CustomTemplate = "BtAdicionar_Style"
        Me.BtNovo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtNovo.ForeColor = System.Drawing.Color.Blue
        Me.BtNovo.Location = New System.Drawing.Point(452, 2)
        Me.BtNovo.Name = "BtNovo"
        Me.BtNovo.Size = New System.Drawing.Size(23, 25)
        Me.BtNovo.TabIndex = 1
        Me.BtNovo.Text = "+"
        Me.ToolTip1.SetToolTip(Me.BtNovo, "Novo Curso")
        '
        'btDisciplinasMisi
        '
        Me.btDisciplinasMisi.BackColor = System.Drawing.Color.White
        Me.btDisciplinasMisi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btDisciplinasMisi.ForeColor = System.Drawing.Color.Blue
        Me.btDisciplinasMisi.Location = New System.Drawing.Point(429, 2)
        Me.btDisciplinasMisi.Name = "btDisciplinasMisi"
        Me.btDisciplinasMisi.Size = New System.Drawing.Size(23, 25)
        Me.btDisciplinasMisi.TabIndex = 1
        Me.btDisciplinasMisi.Text = "M"
        Me.ToolTip1.SetToolTip(Me.btDisciplinasMisi, "Tabela de Equivalência de Disciplinas do MISI")
        '
        'BtApagar
        '
        Me.BtApagar.BackColor = System.Drawing.Color.White
        Me.BtApagar.CustomTemplate = "BtApagar_Style"
        Me.BtApagar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtApagar.ForeColor = System.Drawing.Color.Blue
        Me.BtApagar.Location = New System.Drawing.Point(474, 2)
        Me.BtApagar.Name = "BtApagar"
        Me.BtApagar.Size = New System.Drawing.Size(23, 25)
        Me.BtApagar.TabIndex = 1
        Me.BtApagar.Text = "X"
        Me.ToolTip1.SetToolTip(Me.BtApagar, "Apagar Curso")
        '
        'btGuardarDisciplinas
        '
        Me.btGuardarDisciplinas.BackColor = System.Drawing.Color.White
        Me.btGuardarDisciplinas.CustomTemplate = "BtGravar_Style"
        Me.btGuardarDisciplinas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGuardarDisciplinas.ForeColor = System.Drawing.Color.Blue
        Me.btGuardarDisciplinas.Location = New System.Drawing.Point(17, 2)
        Me.btGuardarDisciplinas.Name = "btGuardarDisciplinas"
        Me.btGuardarDisciplinas.Size = New System.Drawing.Size(23, 25)
        Me.btGuardarDisciplinas.TabIndex = 1
        Me.btGuardarDisciplinas.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGuardarDisciplinas, "Gravar")
        '
        'btAlineas
        '
        Me.btAlineas.BackColor = System.Drawing.Color.White
        Me.btAlineas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAlineas.ForeColor = System.Drawing.Color.Blue
        Me.btAlineas.Location = New System.Drawing.Point(406, 2)
        Me.btAlineas.Name = "btAlineas"
        Me.btAlineas.Size = New System.Drawing.Size(23, 25)
        Me.btAlineas.TabIndex = 1
        Me.btAlineas.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btAlineas, "Alíneas")
        '
        'btDisciplinas
        '
        Me.btDisciplinas.BackColor = System.Drawing.Color.White
        Me.btDisciplinas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btDisciplinas.ForeColor = System.Drawing.Color.Blue
        Me.btDisciplinas.Location = New System.Drawing.Point(40, 2)
        Me.btDisciplinas.Name = "btDisciplinas"
        Me.btDisciplinas.Size = New System.Drawing.Size(23, 25)
        Me.btDisciplinas.TabIndex = 1
        Me.btDisciplinas.Text = "D"
        Me.ToolTip1.SetToolTip(Me.btDisciplinas, "Config. Disciplinas")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btAlineas)
        Me.Panel1.Controls.Add(Me.BtApagar)
        Me.Panel1.Controls.Add(Me.btDisciplinasMisi)
        Me.Panel1.Controls.Add(Me.BtNovo)
        Me.Panel1.Controls.Add(Me.DGSeleccaoCurso)
        Me.Panel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New Gizmox.WebGUI.Forms.Padding(0, 10, 0, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(497, 368)
        Me.Panel1.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btDisciplinas)
        Me.Panel2.Controls.Add(Me.btGuardarDisciplinas)
        Me.Panel2.Controls.Add(Me.DGSeleccaoDisciplinaAdicionarModulo)
        Me.Panel2.Dock = Gizmox.WebGUI.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(497, 0)
        Me.Panel2.Margin = New Gizmox.WebGUI.Forms.Padding(0, 10, 0, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(503, 368)
        Me.Panel2.TabIndex = 4
        '
        'DGSeleccaoDisciplinaAdicionarModulo
        '
        CType(Me.DGSeleccaoDisciplinaAdicionarModulo, Gizmox.WebGUI.Forms.Component).AllowDrag = False
        Me.DGSeleccaoDisciplinaAdicionarModulo.AllowUserToAddRows = False
        Me.DGSeleccaoDisciplinaAdicionarModulo.AllowUserToDeleteRows = False
        Me.DGSeleccaoDisciplinaAdicionarModulo.AllowUserToResizeColumns = False
        Me.DGSeleccaoDisciplinaAdicionarModulo.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGSeleccaoDisciplinaAdicionarModulo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DGSeleccaoDisciplinaAdicionarModulo.BackgroundColor = System.Drawing.Color.White
        Me.DGSeleccaoDisciplinaAdicionarModulo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.WhiteSmoke)
        Me.DGSeleccaoDisciplinaAdicionarModulo.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.DGSeleccaoDisciplinaAdicionarModulo.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle6.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGSeleccaoDisciplinaAdicionarModulo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DGSeleccaoDisciplinaAdicionarModulo.ColumnHeadersHeight = 26
        Me.DGSeleccaoDisciplinaAdicionarModulo.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.dgt10, Me.dgt11, Me.dgt12, Me.dgtTotal})
        Me.DGSeleccaoDisciplinaAdicionarModulo.DisableNavigation = True
        Me.DGSeleccaoDisciplinaAdicionarModulo.Dock = Gizmox.WebGUI.Forms.DockStyle.Right
        Me.DGSeleccaoDisciplinaAdicionarModulo.Location = New System.Drawing.Point(15, 0)
        Me.DGSeleccaoDisciplinaAdicionarModulo.Name = "DGSeleccaoDisciplinaAdicionarModulo"
        Me.DGSeleccaoDisciplinaAdicionarModulo.RowHeadersVisible = False
        Me.DGSeleccaoDisciplinaAdicionarModulo.RowHeadersWidth = 50
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle7.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGSeleccaoDisciplinaAdicionarModulo.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DGSeleccaoDisciplinaAdicionarModulo.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGSeleccaoDisciplinaAdicionarModulo.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGSeleccaoDisciplinaAdicionarModulo.Size = New System.Drawing.Size(488, 368)
        Me.DGSeleccaoDisciplinaAdicionarModulo.TabIndex = 0
        Me.DGSeleccaoDisciplinaAdicionarModulo.UseInternalPaging = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle8.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle8.Padding = New Gizmox.WebGUI.Forms.Padding(5, 0, 5, 0)
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn2.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DataGridViewTextBoxColumn2.HeaderText = "Disciplina"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 270
        '
        'dgt10
        '
        Me.dgt10.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle9.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgt10.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgt10.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgt10.HeaderText = "10º"
        Me.dgt10.Name = "dgt10"
        Me.dgt10.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgt10.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgt10.Width = 47
        '
        'dgt11
        '
        Me.dgt11.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle10.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgt11.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgt11.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgt11.HeaderText = "11º"
        Me.dgt11.Name = "dgt11"
        Me.dgt11.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgt11.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgt11.Width = 47
        '
        'dgt12
        '
        Me.dgt12.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle11.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgt12.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgt12.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgt12.HeaderText = "12º"
        Me.dgt12.Name = "dgt12"
        Me.dgt12.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgt12.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgt12.Width = 47
        '
        'dgtTotal
        '
        Me.dgtTotal.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle12.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtTotal.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgtTotal.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtTotal.HeaderText = "Total"
        Me.dgtTotal.Name = "dgtTotal"
        Me.dgtTotal.ReadOnly = True
        Me.dgtTotal.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtTotal.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtTotal.Width = 58
        '
        'BarraImpressoes1
        '
        Me.BarraImpressoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.BarraImpressoes1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.BarraImpressoes1.Location = New System.Drawing.Point(0, 368)
        Me.BarraImpressoes1.Name = "BarraImpressoes1"
        Me.BarraImpressoes1.Size = New System.Drawing.Size(1000, 23)
        Me.BarraImpressoes1.TabIndex = 2
        '
        'MenuCursosNew
        '
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.BarraImpressoes1)
        Me.Size = New System.Drawing.Size(1000, 391)
        CType(Me.DGSeleccaoCurso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.DGSeleccaoDisciplinaAdicionarModulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGSeleccaoCurso As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtNovo As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents btDisciplinasMisi As Global.Gizmox.WebGUI.Forms.Button
    Friend WithEvents BtApagar As Global.Gizmox.WebGUI.Forms.Button
    Friend WithEvents Panel1 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents Panel2 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents DGSeleccaoDisciplinaAdicionarModulo As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn2 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgt10 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgt11 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgt12 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtTotal As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btGuardarDisciplinas As Global.Gizmox.WebGUI.Forms.Button
    Friend WithEvents BarraImpressoes1 As Global.TelsaTra.BarraImpressoes
    Friend WithEvents btAlineas As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btDisciplinas As Gizmox.WebGUI.Forms.Button
End Class
