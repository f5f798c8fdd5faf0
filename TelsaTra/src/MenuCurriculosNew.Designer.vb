<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuCurriculosNew
    Inherits Gizmox.WebGUI.Forms.UserControl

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
        Dim DataGridViewUnificarTurmas_Cell_Style As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewUnificarTurmas_ColumnHeader_Style As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewUnificarTurmas_Cell_Style1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewUnificarTurmas_Cell_style2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewUnificarTurmas_Cell_style3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewUnificarTurmas_Cell_s_Style As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewTextBoxColumn7 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
        Dim Label3 As Gizmox.WebGUI.Forms.Label
        Dim Label5 As Gizmox.WebGUI.Forms.Label
        Me.DGSeleccaoDisciplinaAdicionarProfessor = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtDisciplina = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtTempos = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtTurnos = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtProfessor = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtEdProf = New Gizmox.WebGUI.Forms.DataGridViewImageColumn()
        Me.Panel1 = New Gizmox.WebGUI.Forms.Panel()
        Me.BtGravar = New Gizmox.WebGUI.Forms.Button()
        Me.GroupBox1 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.CmbDiaAtendimento = New Gizmox.WebGUI.Forms.ComboBox()
        Me.CmbTempoAtendimento = New Gizmox.WebGUI.Forms.ComboBox()
        Me.CmbDirectorTurma = New Gizmox.WebGUI.Forms.ComboBox()
        Me.BtNovo = New Gizmox.WebGUI.Forms.Button()
        Me.BtApagar = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.BarraImpressoes1 = New TelsaTra.BarraImpressoes()
        DataGridViewTextBoxColumn7 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Label3 = New Gizmox.WebGUI.Forms.Label()
        Label5 = New Gizmox.WebGUI.Forms.Label()
        CType(Me.DGSeleccaoDisciplinaAdicionarProfessor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewTextBoxColumn7.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        DataGridViewTextBoxColumn7.HeaderText = " "
        DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        DataGridViewTextBoxColumn7.ReadOnly = True
        DataGridViewTextBoxColumn7.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn7.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn7.Width = 20
        '
        'Label3
        '
        Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(17, 22)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(59, 23)
        Label3.TabIndex = 0
        Label3.Text = "D. Turma"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.Color.Blue
        Label5.Location = New System.Drawing.Point(139, 14)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(27, 23)
        Label5.TabIndex = 0
        Label5.Text = "das"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DGSeleccaoDisciplinaAdicionarProfessor
        '
        Me.DGSeleccaoDisciplinaAdicionarProfessor.AllowDrag = False
        Me.DGSeleccaoDisciplinaAdicionarProfessor.AllowUserToAddRows = False
        Me.DGSeleccaoDisciplinaAdicionarProfessor.AllowUserToDeleteRows = False
        Me.DGSeleccaoDisciplinaAdicionarProfessor.AllowUserToResizeRows = False
        DataGridViewUnificarTurmas_Cell_Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewUnificarTurmas_Cell_Style.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGSeleccaoDisciplinaAdicionarProfessor.AlternatingRowsDefaultCellStyle = DataGridViewUnificarTurmas_Cell_Style
        Me.DGSeleccaoDisciplinaAdicionarProfessor.BackgroundColor = System.Drawing.Color.White
        Me.DGSeleccaoDisciplinaAdicionarProfessor.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGSeleccaoDisciplinaAdicionarProfessor.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.DGSeleccaoDisciplinaAdicionarProfessor.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewUnificarTurmas_ColumnHeader_Style.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewUnificarTurmas_ColumnHeader_Style.BackColor = System.Drawing.SystemColors.Control
        DataGridViewUnificarTurmas_ColumnHeader_Style.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewUnificarTurmas_ColumnHeader_Style.ForeColor = System.Drawing.Color.Blue
        DataGridViewUnificarTurmas_ColumnHeader_Style.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewUnificarTurmas_ColumnHeader_Style.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewUnificarTurmas_ColumnHeader_Style.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewUnificarTurmas_ColumnHeader_Style.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGSeleccaoDisciplinaAdicionarProfessor.ColumnHeadersDefaultCellStyle = DataGridViewUnificarTurmas_ColumnHeader_Style
        Me.DGSeleccaoDisciplinaAdicionarProfessor.ColumnHeadersHeight = 26
        Me.DGSeleccaoDisciplinaAdicionarProfessor.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtDisciplina, Me.dgtTempos, Me.dgtTurnos, Me.dgtProfessor, Me.dgtEdProf, DataGridViewTextBoxColumn7})
        Me.DGSeleccaoDisciplinaAdicionarProfessor.DisableNavigation = True
        Me.DGSeleccaoDisciplinaAdicionarProfessor.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.DGSeleccaoDisciplinaAdicionarProfessor.Location = New System.Drawing.Point(0, 62)
        Me.DGSeleccaoDisciplinaAdicionarProfessor.Name = "DGSeleccaoDisciplinaAdicionarProfessor"
        Me.DGSeleccaoDisciplinaAdicionarProfessor.RowHeadersVisible = False
        Me.DGSeleccaoDisciplinaAdicionarProfessor.RowHeadersWidth = 50
        DataGridViewUnificarTurmas_Cell_s_Style.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewUnificarTurmas_Cell_s_Style.ForeColor = System.Drawing.Color.DimGray
        DataGridViewUnificarTurmas_Cell_s_Style.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewUnificarTurmas_Cell_s_Style.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewUnificarTurmas_Cell_s_Style.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGSeleccaoDisciplinaAdicionarProfessor.RowsDefaultCellStyle = DataGridViewUnificarTurmas_Cell_s_Style
        Me.DGSeleccaoDisciplinaAdicionarProfessor.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGSeleccaoDisciplinaAdicionarProfessor.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGSeleccaoDisciplinaAdicionarProfessor.SelectionMode = Gizmox.WebGUI.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGSeleccaoDisciplinaAdicionarProfessor.Size = New System.Drawing.Size(874, 254)
        Me.DGSeleccaoDisciplinaAdicionarProfessor.TabIndex = 0
        Me.DGSeleccaoDisciplinaAdicionarProfessor.UseInternalPaging = False
        '
        'dgtDisciplina
        '
        Me.dgtDisciplina.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewUnificarTurmas_Cell_Style1.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewUnificarTurmas_Cell_Style1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewUnificarTurmas_Cell_Style1.Padding = New Gizmox.WebGUI.Forms.Padding(5, 0, 5, 0)
        Me.dgtDisciplina.DefaultCellStyle = DataGridViewUnificarTurmas_Cell_Style1
        Me.dgtDisciplina.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtDisciplina.HeaderText = "Disciplina"
        Me.dgtDisciplina.Name = "dgtDisciplina"
        Me.dgtDisciplina.ReadOnly = True
        Me.dgtDisciplina.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtDisciplina.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtDisciplina.Width = 398
        '
        'dgtTempos
        '
        Me.dgtTempos.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewUnificarTurmas_Cell_style2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewUnificarTurmas_Cell_style2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtTempos.DefaultCellStyle = DataGridViewUnificarTurmas_Cell_style2
        Me.dgtTempos.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtTempos.HeaderText = "Tempos"
        Me.dgtTempos.Name = "dgtTempos"
        Me.dgtTempos.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtTempos.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtTempos.Width = 58
        '
        'dgtTurnos
        '
        Me.dgtTurnos.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewUnificarTurmas_Cell_style3.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewUnificarTurmas_Cell_style3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtTurnos.DefaultCellStyle = DataGridViewUnificarTurmas_Cell_style3
        Me.dgtTurnos.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtTurnos.HeaderText = "Turnos"
        Me.dgtTurnos.Name = "dgtTurnos"
        Me.dgtTurnos.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtTurnos.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtTurnos.Width = 53
        '
        'dgtProfessor
        '
        Me.dgtProfessor.HeaderText = "Professor"
        Me.dgtProfessor.Name = "dgtProfessor"
        Me.dgtProfessor.ReadOnly = True
        Me.dgtProfessor.Width = 324
        '
        'dgtEdProf
        '
        Me.dgtEdProf.HeaderText = " "
        Me.dgtEdProf.Name = "dgtEdProf"
        Me.dgtEdProf.Width = 25
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtGravar)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.CmbDirectorTurma)
        Me.Panel1.Controls.Add(Label3)
        Me.Panel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(874, 62)
        Me.Panel1.TabIndex = 2
        '
        'BtGravar
        '
        Me.BtGravar.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.BtGravar.BackColor = System.Drawing.Color.White
        Me.BtGravar.CustomTemplate = "BtGravar_Style"
        Me.BtGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtGravar.ForeColor = System.Drawing.Color.Blue
        Me.BtGravar.Location = New System.Drawing.Point(845, 20)
        Me.BtGravar.Name = "BtGravar"
        Me.BtGravar.Size = New System.Drawing.Size(23, 25)
        Me.BtGravar.TabIndex = 0
        Me.BtGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.BtGravar, "Gravar Dados DT e DC")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmbDiaAtendimento)
        Me.GroupBox1.Controls.Add(Label5)
        Me.GroupBox1.Controls.Add(Me.CmbTempoAtendimento)
        Me.GroupBox1.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(538, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(302, 49)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Atendimento"
        '
        'CmbDiaAtendimento
        '
        Me.CmbDiaAtendimento.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.CmbDiaAtendimento.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbDiaAtendimento.ForeColor = System.Drawing.Color.DimGray
        Me.CmbDiaAtendimento.Location = New System.Drawing.Point(9, 17)
        Me.CmbDiaAtendimento.Margin = New Gizmox.WebGUI.Forms.Padding(0, 0, 2, 0)
        Me.CmbDiaAtendimento.Name = "CmbDiaAtendimento"
        Me.CmbDiaAtendimento.Size = New System.Drawing.Size(128, 21)
        Me.CmbDiaAtendimento.TabIndex = 0
        '
        'CmbTempoAtendimento
        '
        Me.CmbTempoAtendimento.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.CmbTempoAtendimento.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbTempoAtendimento.ForeColor = System.Drawing.Color.DimGray
        Me.CmbTempoAtendimento.Location = New System.Drawing.Point(166, 16)
        Me.CmbTempoAtendimento.Name = "CmbTempoAtendimento"
        Me.CmbTempoAtendimento.Size = New System.Drawing.Size(128, 21)
        Me.CmbTempoAtendimento.TabIndex = 0
        '
        'CmbDirectorTurma
        '
        Me.CmbDirectorTurma.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left) _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.CmbDirectorTurma.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.CmbDirectorTurma.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbDirectorTurma.ForeColor = System.Drawing.Color.DimGray
        Me.CmbDirectorTurma.Location = New System.Drawing.Point(89, 24)
        Me.CmbDirectorTurma.Name = "CmbDirectorTurma"
        Me.CmbDirectorTurma.Size = New System.Drawing.Size(436, 21)
        Me.CmbDirectorTurma.TabIndex = 0
        '
        'BtNovo
        '
        Me.BtNovo.BackColor = System.Drawing.Color.White
        Me.BtNovo.CustomTemplate = "BtAdicionar_Style"
        Me.BtNovo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtNovo.ForeColor = System.Drawing.Color.Blue
        Me.BtNovo.Location = New System.Drawing.Point(829, 62)
        Me.BtNovo.Name = "BtNovo"
        Me.BtNovo.Size = New System.Drawing.Size(23, 25)
        Me.BtNovo.TabIndex = 1
        Me.BtNovo.Text = "+"
        Me.ToolTip1.SetToolTip(Me.BtNovo, "Adicionar Disciplina")
        '
        'BtApagar
        '
        Me.BtApagar.BackColor = System.Drawing.Color.White
        Me.BtApagar.CustomTemplate = "BtApagar_Style"
        Me.BtApagar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtApagar.ForeColor = System.Drawing.Color.Blue
        Me.BtApagar.Location = New System.Drawing.Point(851, 62)
        Me.BtApagar.Name = "BtApagar"
        Me.BtApagar.Size = New System.Drawing.Size(23, 25)
        Me.BtApagar.TabIndex = 1
        Me.BtApagar.Text = "X"
        Me.ToolTip1.SetToolTip(Me.BtApagar, "Remover Disciplina")
        '
        'BarraImpressoes1
        '
        Me.BarraImpressoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.BarraImpressoes1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.BarraImpressoes1.Location = New System.Drawing.Point(0, 316)
        Me.BarraImpressoes1.Name = "BarraImpressoes1"
        Me.BarraImpressoes1.Size = New System.Drawing.Size(874, 23)
        Me.BarraImpressoes1.TabIndex = 3
        '
        'MenuCurriculosNew
        '
        Me.Controls.Add(Me.BtApagar)
        Me.Controls.Add(Me.BtNovo)
        Me.Controls.Add(Me.DGSeleccaoDisciplinaAdicionarProfessor)
        Me.Controls.Add(Me.BarraImpressoes1)
        Me.Controls.Add(Me.Panel1)
        Me.Size = New System.Drawing.Size(874, 339)
        CType(Me.DGSeleccaoDisciplinaAdicionarProfessor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGSeleccaoDisciplinaAdicionarProfessor As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtDisciplina As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtTempos As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtTurnos As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents CmbTempoAtendimento As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents CmbDiaAtendimento As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents CmbDirectorTurma As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents GroupBox1 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents BtGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents BtNovo As Gizmox.WebGUI.Forms.Button
    Friend WithEvents BtApagar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents dgtProfessor As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BarraImpressoes1 As TelsaTra.BarraImpressoes
    Friend WithEvents dgtEdProf As Gizmox.WebGUI.Forms.DataGridViewImageColumn

End Class
