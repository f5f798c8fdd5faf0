<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JAddDisciplina
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Form Designer
    'It can be modified using the Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.btGravar = New Gizmox.WebGUI.Forms.Button()
        Me.DGDisciplinas = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtDisciplina = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.ckbAdicionar = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.DGCurso = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtDisciplinaCurso = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.ckbUsa = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.cmbCurriculos = New Gizmox.WebGUI.Forms.ComboBox()
        Me.GroupBox1 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.GroupBox2 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.Panel1 = New Gizmox.WebGUI.Forms.Panel()
        CType(Me.DGDisciplinas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGCurso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btGravar
        '
        Me.btGravar.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btGravar.BackColor = System.Drawing.Color.White
        Me.btGravar.CustomTemplate = "BtGravar_Style"
        Me.btGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGravar.ForeColor = System.Drawing.Color.Blue
        Me.btGravar.Location = New System.Drawing.Point(740, 5)
        Me.btGravar.Name = "btGravar"
        Me.btGravar.Size = New System.Drawing.Size(23, 25)
        Me.btGravar.TabIndex = 0
        Me.btGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGravar, "Gravar")
        '
        'DGDisciplinas
        '
        Me.DGDisciplinas.AllowDrag = False
        Me.DGDisciplinas.AllowUserToAddRows = False
        Me.DGDisciplinas.AllowUserToDeleteRows = False
        Me.DGDisciplinas.AllowUserToOrderColumns = True
        Me.DGDisciplinas.AllowUserToResizeColumns = False
        Me.DGDisciplinas.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGDisciplinas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGDisciplinas.BackgroundColor = System.Drawing.Color.White
        Me.DGDisciplinas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGDisciplinas.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.DGDisciplinas.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGDisciplinas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGDisciplinas.ColumnHeadersHeight = 26
        Me.DGDisciplinas.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtDisciplina, Me.ckbAdicionar})
        Me.DGDisciplinas.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGDisciplinas.Location = New System.Drawing.Point(3, 17)
        Me.DGDisciplinas.Name = "DGDisciplinas"
        DataGridViewCellStyle3.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGDisciplinas.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGDisciplinas.RowHeadersVisible = False
        Me.DGDisciplinas.RowHeadersWidth = 50
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGDisciplinas.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGDisciplinas.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGDisciplinas.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGDisciplinas.Size = New System.Drawing.Size(377, 314)
        Me.DGDisciplinas.TabIndex = 0
        Me.DGDisciplinas.UseInternalPaging = False
        '
        'dgtDisciplina
        '
        Me.dgtDisciplina.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle5.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle5.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 3, 0)
        Me.dgtDisciplina.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgtDisciplina.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtDisciplina.HeaderText = "Disciplina"
        Me.dgtDisciplina.Name = "dgtDisciplina"
        Me.dgtDisciplina.ReadOnly = True
        Me.dgtDisciplina.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtDisciplina.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ckbAdicionar
        '
        Me.ckbAdicionar.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ckbAdicionar.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.ckbAdicionar.HeaderText = " "
        Me.ckbAdicionar.Name = "ckbAdicionar"
        Me.ckbAdicionar.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.ckbAdicionar.Width = 30
        '
        'DGCurso
        '
        Me.DGCurso.AllowDrag = False
        Me.DGCurso.AllowUserToAddRows = False
        Me.DGCurso.AllowUserToDeleteRows = False
        Me.DGCurso.AllowUserToOrderColumns = True
        Me.DGCurso.AllowUserToResizeColumns = False
        Me.DGCurso.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGCurso.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DGCurso.BackgroundColor = System.Drawing.Color.White
        Me.DGCurso.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGCurso.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.DGCurso.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle7.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle7.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGCurso.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DGCurso.ColumnHeadersHeight = 26
        Me.DGCurso.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtDisciplinaCurso, Me.ckbUsa})
        Me.DGCurso.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGCurso.Location = New System.Drawing.Point(3, 38)
        Me.DGCurso.Name = "DGCurso"
        DataGridViewCellStyle8.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle8.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGCurso.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DGCurso.RowHeadersVisible = False
        Me.DGCurso.RowHeadersWidth = 50
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle9.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGCurso.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DGCurso.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGCurso.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGCurso.Size = New System.Drawing.Size(377, 293)
        Me.DGCurso.TabIndex = 0
        Me.DGCurso.UseInternalPaging = False
        '
        'dgtDisciplinaCurso
        '
        Me.dgtDisciplinaCurso.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle10.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle10.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 3, 0)
        Me.dgtDisciplinaCurso.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgtDisciplinaCurso.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtDisciplinaCurso.HeaderText = "Disciplina"
        Me.dgtDisciplinaCurso.Name = "dgtDisciplinaCurso"
        Me.dgtDisciplinaCurso.ReadOnly = True
        '
        'ckbUsa
        '
        Me.ckbUsa.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ckbUsa.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.ckbUsa.HeaderText = " "
        Me.ckbUsa.Name = "ckbUsa"
        Me.ckbUsa.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.ckbUsa.Width = 30
        '
        'cmbCurriculos
        '
        Me.cmbCurriculos.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.cmbCurriculos.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbCurriculos.FormattingEnabled = True
        Me.cmbCurriculos.Location = New System.Drawing.Point(3, 17)
        Me.cmbCurriculos.Name = "cmbCurriculos"
        Me.cmbCurriculos.Size = New System.Drawing.Size(377, 21)
        Me.cmbCurriculos.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DGCurso)
        Me.GroupBox1.Controls.Add(Me.cmbCurriculos)
        Me.GroupBox1.Dock = Gizmox.WebGUI.Forms.DockStyle.Left
        Me.GroupBox1.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(383, 334)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Disciplinas de outro curso"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DGDisciplinas)
        Me.GroupBox2.Dock = Gizmox.WebGUI.Forms.DockStyle.Left
        Me.GroupBox2.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox2.Location = New System.Drawing.Point(383, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(383, 334)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Disciplinas do curso"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btGravar)
        Me.Panel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 334)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(766, 35)
        Me.Panel1.TabIndex = 5
        '
        'JAddDisciplina
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(766, 369)
        Me.Text = "ESCOLHE DISCIPLINAS DO CURSO"
        CType(Me.DGDisciplinas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGCurso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents DGDisciplinas As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtDisciplina As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ckbAdicionar As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents DGCurso As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtDisciplinaCurso As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ckbUsa As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cmbCurriculos As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents GroupBox1 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents GroupBox2 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents Panel1 As Gizmox.WebGUI.Forms.Panel
End Class
