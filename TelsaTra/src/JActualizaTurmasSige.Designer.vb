<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JActualizaTurmasSige
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the WebGUI Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the WebGUI Form Designer
    'It can be modified using the WebGUI Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Label2 As Gizmox.WebGUI.Forms.Label
        Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle
        Me.cmdAnulaTurmas = New Gizmox.WebGUI.Forms.Button
        Me.cmdGo = New Gizmox.WebGUI.Forms.Button
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip
        Me.chkTodos = New Gizmox.WebGUI.Forms.CheckBox
        Me.btEquivalencias = New Gizmox.WebGUI.Forms.Button
        Me.chkEscaloesSase = New Gizmox.WebGUI.Forms.CheckBox
        Me.DGTurmas = New Gizmox.WebGUI.Forms.DataGridView
        Me.dgtAno = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
        Me.dgtTurma = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
        Me.dgtCurso = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
        Me.dgtInicioFim = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
        Me.dgtSeleccionar = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
        Me.ckbFotoAluno = New Gizmox.WebGUI.Forms.CheckBox
        Label2 = New Gizmox.WebGUI.Forms.Label
        CType(Me.DGTurmas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(4, 244)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(560, 21)
        Label2.TabIndex = 2
        Label2.Text = "(se o servidor for lento aconselhamos que façam a exportação Turma a Turma para " & _
            "evitar problemas de Time-Out)"
        '
        'cmdAnulaTurmas
        '
        Me.cmdAnulaTurmas.BackColor = System.Drawing.Color.White
        Me.cmdAnulaTurmas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnulaTurmas.ForeColor = System.Drawing.Color.Blue
        Me.cmdAnulaTurmas.Location = New System.Drawing.Point(13, 271)
        Me.cmdAnulaTurmas.Name = "cmdAnulaTurmas"
        Me.cmdAnulaTurmas.Size = New System.Drawing.Size(286, 25)
        Me.cmdAnulaTurmas.TabIndex = 2
        Me.cmdAnulaTurmas.Text = "Colocar Todos os alunos sem Turma (no S.I.G.E.)"
        '
        'cmdGo
        '
        Me.cmdGo.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.cmdGo.BackColor = System.Drawing.Color.White
        Me.cmdGo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.ForeColor = System.Drawing.Color.Blue
        Me.cmdGo.Location = New System.Drawing.Point(520, 271)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(31, 25)
        Me.cmdGo.TabIndex = 2
        Me.cmdGo.Text = "OK"
        '
        'chkTodos
        '
        Me.chkTodos.Location = New System.Drawing.Point(513, 13)
        Me.chkTodos.Name = "chkTodos"
        Me.chkTodos.Size = New System.Drawing.Size(41, 19)
        Me.chkTodos.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.chkTodos, "Seleccionar Todas as Escolas")
        '
        'btEquivalencias
        '
        Me.btEquivalencias.BackColor = System.Drawing.Color.White
        Me.btEquivalencias.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btEquivalencias.ForeColor = System.Drawing.Color.Blue
        Me.btEquivalencias.Location = New System.Drawing.Point(168, 7)
        Me.btEquivalencias.Name = "btEquivalencias"
        Me.btEquivalencias.Size = New System.Drawing.Size(23, 25)
        Me.btEquivalencias.TabIndex = 2
        Me.btEquivalencias.Text = "E"
        Me.ToolTip1.SetToolTip(Me.btEquivalencias, "Equivalências de Escalões")
        '
        'chkEscaloesSase
        '
        Me.chkEscaloesSase.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEscaloesSase.ForeColor = System.Drawing.Color.Blue
        Me.chkEscaloesSase.Location = New System.Drawing.Point(13, 11)
        Me.chkEscaloesSase.Name = "chkEscaloesSase"
        Me.chkEscaloesSase.Size = New System.Drawing.Size(156, 19)
        Me.chkEscaloesSase.TabIndex = 2
        Me.chkEscaloesSase.Text = "Exportar Escalões ASE"
        Me.ToolTip1.SetToolTip(Me.chkEscaloesSase, "Exportar escalões do ASE")
        '
        'DGTurmas
        '
        Me.DGTurmas.AllowDrag = False
        Me.DGTurmas.AllowUserToAddRows = False
        Me.DGTurmas.AllowUserToDeleteRows = False
        Me.DGTurmas.AllowUserToResizeColumns = False
        Me.DGTurmas.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGTurmas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGTurmas.BackgroundColor = System.Drawing.Color.White
        Me.DGTurmas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.WhiteSmoke)
        Me.DGTurmas.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.DGTurmas.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle6.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGTurmas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DGTurmas.ColumnHeadersHeight = 26
        Me.DGTurmas.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtAno, Me.dgtTurma, Me.dgtCurso, Me.dgtInicioFim, Me.dgtSeleccionar})
        Me.DGTurmas.Location = New System.Drawing.Point(13, 35)
        Me.DGTurmas.Name = "DGTurmas"
        DataGridViewCellStyle1.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGTurmas.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGTurmas.RowHeadersVisible = False
        Me.DGTurmas.RowHeadersWidth = 50
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGTurmas.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGTurmas.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGTurmas.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGTurmas.SelectionMode = Gizmox.WebGUI.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGTurmas.Size = New System.Drawing.Size(538, 204)
        Me.DGTurmas.TabIndex = 1
        '
        'dgtAno
        '
        Me.dgtAno.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtAno.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgtAno.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtAno.HeaderText = "Ano"
        Me.dgtAno.Name = "dgtAno"
        Me.dgtAno.ReadOnly = True
        Me.dgtAno.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtAno.Width = 40
        '
        'dgtTurma
        '
        Me.dgtTurma.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtTurma.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgtTurma.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtTurma.HeaderText = "Turma"
        Me.dgtTurma.Name = "dgtTurma"
        Me.dgtTurma.ReadOnly = True
        Me.dgtTurma.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtTurma.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtTurma.Width = 90
        '
        'dgtCurso
        '
        Me.dgtCurso.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle8.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle8.Padding = New Gizmox.WebGUI.Forms.Padding(2, 0, 0, 0)
        Me.dgtCurso.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgtCurso.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtCurso.HeaderText = "Curso"
        Me.dgtCurso.Name = "dgtCurso"
        Me.dgtCurso.ReadOnly = True
        Me.dgtCurso.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtCurso.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtCurso.Width = 275
        '
        'dgtInicioFim
        '
        Me.dgtInicioFim.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtInicioFim.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgtInicioFim.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtInicioFim.HeaderText = "Inicio/Fim"
        Me.dgtInicioFim.Name = "dgtInicioFim"
        Me.dgtInicioFim.ReadOnly = True
        Me.dgtInicioFim.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtInicioFim.Width = 70
        '
        'dgtSeleccionar
        '
        Me.dgtSeleccionar.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        Me.dgtSeleccionar.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtSeleccionar.HeaderText = "Selec."
        Me.dgtSeleccionar.Name = "dgtSeleccionar"
        Me.dgtSeleccionar.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtSeleccionar.Width = 65
        '
        'ckbFotoAluno
        '
        Me.ckbFotoAluno.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbFotoAluno.ForeColor = System.Drawing.Color.Blue
        Me.ckbFotoAluno.Location = New System.Drawing.Point(207, 11)
        Me.ckbFotoAluno.Name = "ckbFotoAluno"
        Me.ckbFotoAluno.Size = New System.Drawing.Size(236, 19)
        Me.ckbFotoAluno.TabIndex = 2
        Me.ckbFotoAluno.Text = "Atualizar a foto do aluno"
        Me.ToolTip1.SetToolTip(Me.ckbFotoAluno, "Exportar escalões do ASE")
        '
        'JActualizaTurmasSige
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(CType(3, Short))
        Me.Controls.Add(Me.ckbFotoAluno)
        Me.Controls.Add(Me.cmdAnulaTurmas)
        Me.Controls.Add(Me.btEquivalencias)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.chkEscaloesSase)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.chkTodos)
        Me.Controls.Add(Me.DGTurmas)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(563, 306)
        Me.Text = "ACTUALIZAR DADOS DOS ALUNOS/TURMAS NO PROGRAMA S.I.G.E."
        CType(Me.DGTurmas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdGo As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents cmdAnulaTurmas As Gizmox.WebGUI.Forms.Button
    Friend WithEvents DGTurmas As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtCurso As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtTurma As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtSeleccionar As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents chkTodos As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents dgtInicioFim As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtAno As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btEquivalencias As Gizmox.WebGUI.Forms.Button
    Friend WithEvents chkEscaloesSase As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents ckbFotoAluno As Gizmox.WebGUI.Forms.CheckBox
End Class
