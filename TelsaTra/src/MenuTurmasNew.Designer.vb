<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuTurmasNew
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
        Dim DataGridViewCellStyle11 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.DGSeleccaoTurma = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtTurma = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.BtApagar = New Gizmox.WebGUI.Forms.Button()
        Me.BtNovo = New Gizmox.WebGUI.Forms.Button()
        Me.TabControl1 = New Gizmox.WebGUI.Forms.TabControl()
        Me.tabCurriculo = New Gizmox.WebGUI.Forms.TabPage()
        Me.MenuCurriculosNew1 = New TelsaTra.MenuCurriculosNew()
        Me.tabMatriculas = New Gizmox.WebGUI.Forms.TabPage()
        Me.MenuMatriculasNew1 = New TelsaTra.MenuMatriculasNew()
        Me.tabTurnos = New Gizmox.WebGUI.Forms.TabPage()
        Me.MenuTurnosNew1 = New TelsaTra.MenuTurnosNew()
        Me.tabHorarios = New Gizmox.WebGUI.Forms.TabPage()
        Me.MenuHorariosNew1 = New TelsaTra.MenuHorariosNew()
        Me.tabTempos = New Gizmox.WebGUI.Forms.TabPage()
        Me.MenuTempos1 = New TelsaTra.MenuTempos()
        Me.PANomeCurso = New Gizmox.WebGUI.Forms.Panel()
        Me.lblNomeTurmaCurso = New Gizmox.WebGUI.Forms.Label()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        CType(Me.DGSeleccaoTurma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tabCurriculo.SuspendLayout()
        Me.tabMatriculas.SuspendLayout()
        Me.tabTurnos.SuspendLayout()
        Me.tabHorarios.SuspendLayout()
        Me.tabTempos.SuspendLayout()
        Me.PANomeCurso.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGSeleccaoTurma
        '
        Me.DGSeleccaoTurma.AllowDrag = False
        Me.DGSeleccaoTurma.AllowUserToAddRows = False
        Me.DGSeleccaoTurma.AllowUserToDeleteRows = False
        Me.DGSeleccaoTurma.AllowUserToResizeColumns = False
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle11.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGSeleccaoTurma.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.DGSeleccaoTurma.BackgroundColor = System.Drawing.Color.White
        Me.DGSeleccaoTurma.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGSeleccaoTurma.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.DGSeleccaoTurma.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.SingleVertical
        DataGridViewCellStyle8.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle8.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGSeleccaoTurma.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DGSeleccaoTurma.ColumnHeadersHeight = 26
        Me.DGSeleccaoTurma.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtTurma, Me.DataGridViewTextBoxColumn1})
        Me.DGSeleccaoTurma.DisableNavigation = True
        Me.DGSeleccaoTurma.Dock = Gizmox.WebGUI.Forms.DockStyle.Left
        Me.DGSeleccaoTurma.Location = New System.Drawing.Point(0, 0)
        Me.DGSeleccaoTurma.Name = "DGSeleccaoTurma"
        Me.DGSeleccaoTurma.ReadOnly = True
        Me.DGSeleccaoTurma.RowHeadersVisible = False
        Me.DGSeleccaoTurma.RowHeadersWidthSizeMode = Gizmox.WebGUI.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle9.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGSeleccaoTurma.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DGSeleccaoTurma.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGSeleccaoTurma.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGSeleccaoTurma.SelectionMode = Gizmox.WebGUI.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGSeleccaoTurma.Size = New System.Drawing.Size(118, 391)
        Me.DGSeleccaoTurma.TabIndex = 0
        Me.DGSeleccaoTurma.UseInternalPaging = False
        '
        'dgtTurma
        '
        Me.dgtTurma.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle10.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle10.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle10.Padding = New Gizmox.WebGUI.Forms.Padding(5, 0, 5, 0)
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgtTurma.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgtTurma.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtTurma.HeaderText = "Turma"
        Me.dgtTurma.MinimumWidth = 100
        Me.dgtTurma.Name = "dgtTurma"
        Me.dgtTurma.ReadOnly = True
        Me.dgtTurma.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = " "
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 18
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 18
        '
        'BtApagar
        '
        Me.BtApagar.BackColor = System.Drawing.Color.White
        Me.BtApagar.CustomTemplate = "BtApagar_Style"
        Me.BtApagar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtApagar.ForeColor = System.Drawing.Color.Blue
        Me.BtApagar.Location = New System.Drawing.Point(95, 0)
        Me.BtApagar.Name = "BtApagar"
        Me.BtApagar.Size = New System.Drawing.Size(23, 25)
        Me.BtApagar.TabIndex = 1
        Me.BtApagar.Text = "X"
        Me.ToolTip1.SetToolTip(Me.BtApagar, "Apagar Turma")
        '
        'BtNovo
        '
        Me.BtNovo.BackColor = System.Drawing.Color.White
        Me.BtNovo.CustomTemplate = "BtAdicionar_Style"
        Me.BtNovo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtNovo.ForeColor = System.Drawing.Color.Blue
        Me.BtNovo.Location = New System.Drawing.Point(73, 0)
        Me.BtNovo.Name = "BtNovo"
        Me.BtNovo.Size = New System.Drawing.Size(23, 25)
        Me.BtNovo.TabIndex = 1
        Me.BtNovo.Text = "+"
        Me.ToolTip1.SetToolTip(Me.BtNovo, "Nova Turma")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabCurriculo)
        Me.TabControl1.Controls.Add(Me.tabMatriculas)
        Me.TabControl1.Controls.Add(Me.tabTurnos)
        Me.TabControl1.Controls.Add(Me.tabHorarios)
        Me.TabControl1.Controls.Add(Me.tabTempos)
        Me.TabControl1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(118, 26)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(882, 365)
        Me.TabControl1.TabIndex = 2
        '
        'tabCurriculo
        '
        Me.tabCurriculo.Controls.Add(Me.MenuCurriculosNew1)
        Me.tabCurriculo.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.tabCurriculo.Location = New System.Drawing.Point(4, 22)
        Me.tabCurriculo.Name = "tabCurriculo"
        Me.tabCurriculo.Size = New System.Drawing.Size(874, 339)
        Me.tabCurriculo.TabIndex = 0
        Me.tabCurriculo.Text = "Curriculo"
        '
        'MenuCurriculosNew1
        '
        Me.MenuCurriculosNew1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.Inherit
        Me.MenuCurriculosNew1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MenuCurriculosNew1.Location = New System.Drawing.Point(0, 0)
        Me.MenuCurriculosNew1.Name = "MenuCurriculosNew1"
        Me.MenuCurriculosNew1.Size = New System.Drawing.Size(874, 339)
        Me.MenuCurriculosNew1.TabIndex = 0
        '
        'tabMatriculas
        '
        Me.tabMatriculas.Controls.Add(Me.MenuMatriculasNew1)
        Me.tabMatriculas.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.tabMatriculas.Location = New System.Drawing.Point(4, 22)
        Me.tabMatriculas.Name = "tabMatriculas"
        Me.tabMatriculas.Size = New System.Drawing.Size(874, 339)
        Me.tabMatriculas.TabIndex = 1
        Me.tabMatriculas.Text = "Matriculas"
        '
        'MenuMatriculasNew1
        '
        Me.MenuMatriculasNew1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.Inherit
        Me.MenuMatriculasNew1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MenuMatriculasNew1.Location = New System.Drawing.Point(0, 0)
        Me.MenuMatriculasNew1.Name = "MenuCurriculosNew2"
        Me.MenuMatriculasNew1.Size = New System.Drawing.Size(874, 339)
        Me.MenuMatriculasNew1.TabIndex = 0
        '
        'tabTurnos
        '
        Me.tabTurnos.Controls.Add(Me.MenuTurnosNew1)
        Me.tabTurnos.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.tabTurnos.Location = New System.Drawing.Point(0, 0)
        Me.tabTurnos.Name = "tabTurnos"
        Me.tabTurnos.Size = New System.Drawing.Size(874, 339)
        Me.tabTurnos.TabIndex = 2
        Me.tabTurnos.Text = "Turnos"
        '
        'MenuTurnosNew1
        '
        Me.MenuTurnosNew1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.Inherit
        Me.MenuTurnosNew1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MenuTurnosNew1.Location = New System.Drawing.Point(0, 0)
        Me.MenuTurnosNew1.Name = "MenuTurnos1"
        Me.MenuTurnosNew1.Size = New System.Drawing.Size(874, 339)
        Me.MenuTurnosNew1.TabIndex = 0
        '
        'tabHorarios
        '
        Me.tabHorarios.Controls.Add(Me.MenuHorariosNew1)
        Me.tabHorarios.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.tabHorarios.Location = New System.Drawing.Point(0, 0)
        Me.tabHorarios.Name = "tabHorarios"
        Me.tabHorarios.Size = New System.Drawing.Size(874, 339)
        Me.tabHorarios.TabIndex = 3
        Me.tabHorarios.Text = "Horários"
        '
        'MenuHorariosNew1
        '
        Me.MenuHorariosNew1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.Inherit
        Me.MenuHorariosNew1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MenuHorariosNew1.Location = New System.Drawing.Point(0, 0)
        Me.MenuHorariosNew1.Name = "MenuHorariosNew1"
        Me.MenuHorariosNew1.Size = New System.Drawing.Size(874, 339)
        Me.MenuHorariosNew1.TabIndex = 0
        '
        'tabTempos
        '
        Me.tabTempos.Controls.Add(Me.MenuTempos1)
        Me.tabTempos.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.tabTempos.Location = New System.Drawing.Point(0, 0)
        Me.tabTempos.Name = "tabTempos"
        Me.tabTempos.Size = New System.Drawing.Size(874, 339)
        Me.tabTempos.TabIndex = 4
        Me.tabTempos.Text = "Tempos"
        '
        'MenuTempos1
        '
        Me.MenuTempos1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.Inherit
        Me.MenuTempos1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MenuTempos1.Location = New System.Drawing.Point(0, 0)
        Me.MenuTempos1.Name = "MenuTempos1"
        Me.MenuTempos1.Size = New System.Drawing.Size(874, 339)
        Me.MenuTempos1.TabIndex = 0
        '
        'PANomeCurso
        '
        Me.PANomeCurso.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.PANomeCurso.Controls.Add(Me.lblNomeTurmaCurso)
        Me.PANomeCurso.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.PANomeCurso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PANomeCurso.ForeColor = System.Drawing.Color.White
        Me.PANomeCurso.Location = New System.Drawing.Point(118, 0)
        Me.PANomeCurso.Name = "PANomeCurso"
        Me.PANomeCurso.Size = New System.Drawing.Size(882, 26)
        Me.PANomeCurso.TabIndex = 3
        '
        'lblNomeTurmaCurso
        '
        Me.lblNomeTurmaCurso.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.lblNomeTurmaCurso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeTurmaCurso.ForeColor = System.Drawing.Color.White
        Me.lblNomeTurmaCurso.Location = New System.Drawing.Point(0, 0)
        Me.lblNomeTurmaCurso.Name = "lblNomeTurmaCurso"
        Me.lblNomeTurmaCurso.Size = New System.Drawing.Size(882, 26)
        Me.lblNomeTurmaCurso.TabIndex = 0
        Me.lblNomeTurmaCurso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuTurmasNew
        '
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.BtNovo)
        Me.Controls.Add(Me.BtApagar)
        Me.Controls.Add(Me.PANomeCurso)
        Me.Controls.Add(Me.DGSeleccaoTurma)
        Me.Size = New System.Drawing.Size(1000, 391)
        CType(Me.DGSeleccaoTurma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tabCurriculo.ResumeLayout(False)
        Me.tabMatriculas.ResumeLayout(False)
        Me.tabTurnos.ResumeLayout(False)
        Me.tabHorarios.ResumeLayout(False)
        Me.tabTempos.ResumeLayout(False)
        Me.PANomeCurso.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGSeleccaoTurma As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtTurma As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtApagar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents BtNovo As Gizmox.WebGUI.Forms.Button
    Friend WithEvents TabControl1 As Gizmox.WebGUI.Forms.TabControl
    Friend WithEvents tabCurriculo As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents tabMatriculas As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents PANomeCurso As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents lblNomeTurmaCurso As Gizmox.WebGUI.Forms.Label
    Friend WithEvents tabTurnos As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents tabHorarios As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents tabTempos As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents MenuCurriculosNew1 As TelsaTra.MenuCurriculosNew
    Friend WithEvents MenuMatriculasNew1 As TelsaTra.MenuMatriculasNew
    Friend WithEvents MenuTurnosNew1 As TelsaTra.MenuTurnosNew
    Friend WithEvents MenuHorariosNew1 As TelsaTra.MenuHorariosNew
    Friend WithEvents MenuTempos1 As TelsaTra.MenuTempos
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip

End Class
