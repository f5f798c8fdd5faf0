<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JAddDisciplinaCurso
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents DGDisciplinas As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn2 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ckbUsa As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    'Required by the Web Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Web Form Designer
    'It can be modified using the Web Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle9 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle8 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle7 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle5 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
    Me.BtGravar = New Gizmox.WebGUI.Forms.Button()
    Me.DGDisciplinas = New Gizmox.WebGUI.Forms.DataGridView()
    Me.DataGridViewTextBoxColumn2 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
    Me.ckbUsa = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
    Me.GroupBox1 = New Gizmox.WebGUI.Forms.GroupBox()
    Me.DGDisciplinasCurso = New Gizmox.WebGUI.Forms.DataGridView()
    Me.dgtDisciplinaCurso = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
    Me.dgtAddCurso = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
    Me.GroupBox2 = New Gizmox.WebGUI.Forms.GroupBox()
    Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
    CType(Me.DGDisciplinas, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox1.SuspendLayout()
    CType(Me.DGDisciplinasCurso, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox2.SuspendLayout()
    Me.SuspendLayout()
    '
    'BtGravar
    '
    Me.BtGravar.BackColor = System.Drawing.Color.White
    Me.BtGravar.CustomTemplate = "BtGravar_Style"
    Me.BtGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtGravar.ForeColor = System.Drawing.Color.Blue
    Me.BtGravar.Location = New System.Drawing.Point(333, 499)
    Me.BtGravar.Name = "BtGravar"
    Me.BtGravar.Size = New System.Drawing.Size(23, 25)
    Me.BtGravar.TabIndex = 0
    Me.BtGravar.Text = "G"
    Me.ToolTip1.SetToolTip(Me.BtGravar, "Gravar")
    '
    'DGDisciplinas
    '
    Me.DGDisciplinas.AllowDrag = False
    Me.DGDisciplinas.AllowUserToAddRows = False
    Me.DGDisciplinas.AllowUserToDeleteRows = False
    Me.DGDisciplinas.AllowUserToResizeColumns = False
    Me.DGDisciplinas.AllowUserToResizeRows = False
    DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
    DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
    Me.DGDisciplinas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
    Me.DGDisciplinas.BackgroundColor = System.Drawing.Color.White
    Me.DGDisciplinas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.WhiteSmoke)
    Me.DGDisciplinas.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
    Me.DGDisciplinas.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
    DataGridViewCellStyle9.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Blue
    DataGridViewCellStyle9.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
    DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle9.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
    Me.DGDisciplinas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
    Me.DGDisciplinas.ColumnHeadersHeight = 26
    Me.DGDisciplinas.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.ckbUsa})
    Me.DGDisciplinas.DisableNavigation = True
    Me.DGDisciplinas.Location = New System.Drawing.Point(8, 18)
    Me.DGDisciplinas.Name = "DGDisciplinas"
    Me.DGDisciplinas.RowHeadersVisible = False
    Me.DGDisciplinas.RowHeadersWidth = 50
    DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle3.ForeColor = System.Drawing.Color.DimGray
    DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
    DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
    DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.DimGray
    Me.DGDisciplinas.RowsDefaultCellStyle = DataGridViewCellStyle3
    Me.DGDisciplinas.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
    Me.DGDisciplinas.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
    Me.DGDisciplinas.Size = New System.Drawing.Size(330, 240)
    Me.DGDisciplinas.TabIndex = 0
    '
    'DataGridViewTextBoxColumn2
    '
    Me.DataGridViewTextBoxColumn2.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
    DataGridViewCellStyle4.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
    DataGridViewCellStyle4.Padding = New Gizmox.WebGUI.Forms.Padding(5, 0, 5, 0)
    Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle4
    Me.DataGridViewTextBoxColumn2.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
    Me.DataGridViewTextBoxColumn2.HeaderText = "Disciplina"
    Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
    Me.DataGridViewTextBoxColumn2.ReadOnly = True
    Me.DataGridViewTextBoxColumn2.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn2.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn2.Width = 270
    '
    'ckbUsa
    '
    Me.ckbUsa.HeaderText = "Adic."
    Me.ckbUsa.Name = "ckbUsa"
    Me.ckbUsa.Width = 40
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.DGDisciplinasCurso)
    Me.GroupBox1.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
    Me.GroupBox1.Location = New System.Drawing.Point(9, 9)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(347, 212)
    Me.GroupBox1.TabIndex = 3
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Do Curriculo"
    '
    'DGDisciplinasCurso
    '
    Me.DGDisciplinasCurso.AllowDrag = False
    Me.DGDisciplinasCurso.AllowUserToAddRows = False
    Me.DGDisciplinasCurso.AllowUserToDeleteRows = False
    Me.DGDisciplinasCurso.AllowUserToResizeColumns = False
    Me.DGDisciplinasCurso.AllowUserToResizeRows = False
    DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
    DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
    Me.DGDisciplinasCurso.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
    Me.DGDisciplinasCurso.BackgroundColor = System.Drawing.Color.White
    Me.DGDisciplinasCurso.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.WhiteSmoke)
    Me.DGDisciplinasCurso.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
    Me.DGDisciplinasCurso.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
    DataGridViewCellStyle7.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Blue
    DataGridViewCellStyle7.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
    DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle7.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
    Me.DGDisciplinasCurso.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
    Me.DGDisciplinasCurso.ColumnHeadersHeight = 26
    Me.DGDisciplinasCurso.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtDisciplinaCurso, Me.dgtAddCurso})
    Me.DGDisciplinasCurso.DisableNavigation = True
    Me.DGDisciplinasCurso.Location = New System.Drawing.Point(8, 19)
    Me.DGDisciplinasCurso.Name = "DGDisciplinasCurso"
    Me.DGDisciplinasCurso.RowHeadersVisible = False
    Me.DGDisciplinasCurso.RowHeadersWidth = 50
    DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle5.ForeColor = System.Drawing.Color.DimGray
    DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
    DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
    DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.DimGray
    Me.DGDisciplinasCurso.RowsDefaultCellStyle = DataGridViewCellStyle5
    Me.DGDisciplinasCurso.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
    Me.DGDisciplinasCurso.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
    Me.DGDisciplinasCurso.Size = New System.Drawing.Size(330, 183)
    Me.DGDisciplinasCurso.TabIndex = 0
    Me.DGDisciplinasCurso.UseInternalPaging = False
    '
    'dgtDisciplinaCurso
    '
    Me.dgtDisciplinaCurso.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
    DataGridViewCellStyle8.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle8.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
    DataGridViewCellStyle8.Padding = New Gizmox.WebGUI.Forms.Padding(5, 0, 5, 0)
    Me.dgtDisciplinaCurso.DefaultCellStyle = DataGridViewCellStyle8
    Me.dgtDisciplinaCurso.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
    Me.dgtDisciplinaCurso.HeaderText = "Disciplina"
    Me.dgtDisciplinaCurso.Name = "dgtDisciplinaCurso"
    Me.dgtDisciplinaCurso.ReadOnly = True
    Me.dgtDisciplinaCurso.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
    Me.dgtDisciplinaCurso.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
    Me.dgtDisciplinaCurso.Width = 270
    '
    'dgtAddCurso
    '
    Me.dgtAddCurso.HeaderText = "Adic."
    Me.dgtAddCurso.Name = "dgtAddCurso"
    Me.dgtAddCurso.Width = 40
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.DGDisciplinas)
    Me.GroupBox2.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
    Me.GroupBox2.Location = New System.Drawing.Point(9, 226)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(347, 268)
    Me.GroupBox2.TabIndex = 4
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Fora do Curso"
    '
    'JAddDisciplinaCurso
    '
    Me.BackColor = System.Drawing.Color.White
    Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
    Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
    Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
    Me.Controls.Add(Me.BtGravar)
    Me.Controls.Add(Me.GroupBox2)
    Me.Controls.Add(Me.GroupBox1)
    Me.CustomTemplate = "PopUpMove"
    Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
    Me.Size = New System.Drawing.Size(365, 534)
    Me.Text = "ADICIONA DISCIPLINAS"
    CType(Me.DGDisciplinas, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox1.ResumeLayout(False)
    CType(Me.DGDisciplinasCurso, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox2.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents GroupBox1 As Gizmox.WebGUI.Forms.GroupBox
  Friend WithEvents DGDisciplinasCurso As Gizmox.WebGUI.Forms.DataGridView
  Friend WithEvents dgtDisciplinaCurso As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
  Friend WithEvents dgtAddCurso As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents GroupBox2 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
End Class
