<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JAulasConjuntas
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
        Dim DataGridViewCellStyle14 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.lblNome = New Gizmox.WebGUI.Forms.Label()
        Me.btGravar = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.Panel3 = New Gizmox.WebGUI.Forms.Panel()
        Me.DGVAulasConjuntas = New Gizmox.WebGUI.Forms.DataGridView()
        Me.txtEscolaTurmaColumn = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.txtDisciplinaColumn = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.txtGrupoColumn = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.Panel3.SuspendLayout()
        CType(Me.DGVAulasConjuntas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblNome
        '
        Me.lblNome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.ForeColor = System.Drawing.Color.Blue
        Me.lblNome.Location = New System.Drawing.Point(15, 9)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(724, 23)
        Me.lblNome.TabIndex = 0
        Me.lblNome.Text = "Docente"
        Me.lblNome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btGravar
        '
        Me.btGravar.BackColor = System.Drawing.Color.White
        Me.btGravar.CustomTemplate = "BtGravar_Style"
        Me.btGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGravar.ForeColor = System.Drawing.Color.Blue
        Me.btGravar.Location = New System.Drawing.Point(710, 270)
        Me.btGravar.Name = "btGravar"
        Me.btGravar.Size = New System.Drawing.Size(23, 25)
        Me.btGravar.TabIndex = 0
        Me.btGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGravar, "Gravar")
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.Panel3.Controls.Add(Me.DGVAulasConjuntas)
        Me.Panel3.Location = New System.Drawing.Point(9, 37)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(724, 228)
        Me.Panel3.TabIndex = 3
        '
        'DGVAulasConjuntas
        '
        Me.DGVAulasConjuntas.AllowDrag = False
        Me.DGVAulasConjuntas.AllowUserToAddRows = False
        Me.DGVAulasConjuntas.AllowUserToDeleteRows = False
        Me.DGVAulasConjuntas.AllowUserToResizeColumns = False
        Me.DGVAulasConjuntas.AllowUserToResizeRows = False
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle14.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGVAulasConjuntas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle14
        Me.DGVAulasConjuntas.BackgroundColor = System.Drawing.Color.White
        Me.DGVAulasConjuntas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGVAulasConjuntas.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.DGVAulasConjuntas.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle15.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle15.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGVAulasConjuntas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.DGVAulasConjuntas.ColumnHeadersHeight = 26
        Me.DGVAulasConjuntas.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.txtEscolaTurmaColumn, Me.txtDisciplinaColumn, Me.txtGrupoColumn})
        Me.DGVAulasConjuntas.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.DGVAulasConjuntas.Location = New System.Drawing.Point(0, 0)
        Me.DGVAulasConjuntas.Name = "DGVAulasConjuntas"
        DataGridViewCellStyle16.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle16.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGVAulasConjuntas.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.DGVAulasConjuntas.RowHeadersVisible = False
        Me.DGVAulasConjuntas.RowHeadersWidth = 50
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle17.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGVAulasConjuntas.RowsDefaultCellStyle = DataGridViewCellStyle17
        Me.DGVAulasConjuntas.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGVAulasConjuntas.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGVAulasConjuntas.SelectionMode = Gizmox.WebGUI.Forms.DataGridViewSelectionMode.FullColumnSelect
        Me.DGVAulasConjuntas.Size = New System.Drawing.Size(724, 228)
        Me.DGVAulasConjuntas.TabIndex = 0
        Me.DGVAulasConjuntas.UseInternalPaging = False
        '
        'txtEscolaTurmaColumn
        '
        Me.txtEscolaTurmaColumn.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle18.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.txtEscolaTurmaColumn.DefaultCellStyle = DataGridViewCellStyle18
        Me.txtEscolaTurmaColumn.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.txtEscolaTurmaColumn.HeaderText = "Turma"
        Me.txtEscolaTurmaColumn.Name = "txtEscolaTurmaColumn"
        Me.txtEscolaTurmaColumn.ReadOnly = True
        Me.txtEscolaTurmaColumn.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.txtEscolaTurmaColumn.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.txtEscolaTurmaColumn.Width = 456
        '
        'txtDisciplinaColumn
        '
        Me.txtDisciplinaColumn.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.txtDisciplinaColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.txtDisciplinaColumn.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.txtDisciplinaColumn.HeaderText = "Disciplina"
        Me.txtDisciplinaColumn.Name = "txtDisciplinaColumn"
        Me.txtDisciplinaColumn.ReadOnly = True
        Me.txtDisciplinaColumn.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.txtDisciplinaColumn.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.txtDisciplinaColumn.Width = 211
        '
        'txtGrupoColumn
        '
        Me.txtGrupoColumn.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle5.Padding = New Gizmox.WebGUI.Forms.Padding(0, 0, 20, 0)
        Me.txtGrupoColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.txtGrupoColumn.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.txtGrupoColumn.HeaderText = "Grupo"
        Me.txtGrupoColumn.Name = "txtGrupoColumn"
        Me.txtGrupoColumn.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.txtGrupoColumn.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.txtGrupoColumn.Width = 56
        '
        'JAulasConjuntas
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.btGravar)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.lblNome)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Size = New System.Drawing.Size(744, 305)
        Me.Text = "AULAS CONJUNTAS"
        Me.Panel3.ResumeLayout(False)
        CType(Me.DGVAulasConjuntas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents lbNome As Gizmox.WebGUI.Forms.Label
    Friend WithEvents Panel3 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents DGVAulasConjuntas As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents txtEscolaTurmaColumn As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtDisciplinaColumn As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtGrupoColumn As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblNome As Gizmox.WebGUI.Forms.Label
End Class
