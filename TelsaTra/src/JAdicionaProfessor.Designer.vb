<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JAdicionaProfessor
    Inherits GalmelioMais.Core.Web.FormBase

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.PAAdd = New Gizmox.WebGUI.Forms.Panel()
        Me.btGuarda = New Gizmox.WebGUI.Forms.Button()
        Me.cmbDocente = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.dtpFim = New Gizmox.WebGUI.Forms.DateTimePicker()
        Me.ckbAtivo = New Gizmox.WebGUI.Forms.CheckBox()
        Me.Label4 = New Gizmox.WebGUI.Forms.Label()
        Me.cmbTurno = New Gizmox.WebGUI.Forms.ComboBox()
        Me.dtpInicio = New Gizmox.WebGUI.Forms.DateTimePicker()
        Me.Label3 = New Gizmox.WebGUI.Forms.Label()
        Me.Label2 = New Gizmox.WebGUI.Forms.Label()
        Me.DGProfessores = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtNome = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtTurno = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtInicio = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtFim = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtAtivo = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New Gizmox.WebGUI.Forms.Label()
        Me.Label6 = New Gizmox.WebGUI.Forms.Label()
        Me.lblTurma = New Gizmox.WebGUI.Forms.Label()
        Me.lblDisciplina = New Gizmox.WebGUI.Forms.Label()
        Me.btApaga = New Gizmox.WebGUI.Forms.Button()
        Me.btAdiciona = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.PAAdd.SuspendLayout()
        CType(Me.DGProfessores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PAAdd
        '
        Me.PAAdd.Controls.Add(Me.btGuarda)
        Me.PAAdd.Controls.Add(Me.cmbDocente)
        Me.PAAdd.Controls.Add(Me.Label1)
        Me.PAAdd.Controls.Add(Me.dtpFim)
        Me.PAAdd.Controls.Add(Me.ckbAtivo)
        Me.PAAdd.Controls.Add(Me.Label4)
        Me.PAAdd.Controls.Add(Me.cmbTurno)
        Me.PAAdd.Controls.Add(Me.dtpInicio)
        Me.PAAdd.Controls.Add(Me.Label3)
        Me.PAAdd.Controls.Add(Me.Label2)
        Me.PAAdd.Location = New System.Drawing.Point(10, 132)
        Me.PAAdd.Name = "PAAdd"
        Me.PAAdd.Size = New System.Drawing.Size(474, 62)
        Me.PAAdd.TabIndex = 0
        '
        'btGuarda
        '
        Me.btGuarda.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btGuarda.BackColor = System.Drawing.Color.White
        Me.btGuarda.CustomTemplate = "BtGravar_Style"
        Me.btGuarda.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGuarda.ForeColor = System.Drawing.Color.Blue
        Me.btGuarda.Location = New System.Drawing.Point(447, 31)
        Me.btGuarda.Name = "btGuarda"
        Me.btGuarda.Size = New System.Drawing.Size(23, 25)
        Me.btGuarda.TabIndex = 0
        Me.btGuarda.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGuarda, "Gravar")
        '
        'cmbDocente
        '
        Me.cmbDocente.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbDocente.FormattingEnabled = True
        Me.cmbDocente.Location = New System.Drawing.Point(54, 4)
        Me.cmbDocente.Name = "cmbDocente"
        Me.cmbDocente.Size = New System.Drawing.Size(416, 21)
        Me.cmbDocente.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(7, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Docente"
        '
        'dtpFim
        '
        Me.dtpFim.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.dtpFim.CalendarFirstDayOfWeek = Gizmox.WebGUI.Forms.Day.[Default]
        Me.dtpFim.CustomFormat = "dd-MM-yyyy"
        Me.dtpFim.Format = Gizmox.WebGUI.Forms.DateTimePickerFormat.[Custom]
        Me.dtpFim.Location = New System.Drawing.Point(282, 34)
        Me.dtpFim.Name = "dtpFim"
        Me.dtpFim.Size = New System.Drawing.Size(87, 21)
        Me.dtpFim.TabIndex = 4
        '
        'ckbAtivo
        '
        Me.ckbAtivo.AutoSize = True
        Me.ckbAtivo.Checked = True
        Me.ckbAtivo.CheckState = Gizmox.WebGUI.Forms.CheckState.Checked
        Me.ckbAtivo.ForeColor = System.Drawing.Color.Blue
        Me.ckbAtivo.Location = New System.Drawing.Point(383, 36)
        Me.ckbAtivo.Name = "ckbAtivo"
        Me.ckbAtivo.Size = New System.Drawing.Size(51, 17)
        Me.ckbAtivo.TabIndex = 2
        Me.ckbAtivo.Text = "Ativo"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(259, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Fim"
        '
        'cmbTurno
        '
        Me.cmbTurno.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbTurno.FormattingEnabled = True
        Me.cmbTurno.Location = New System.Drawing.Point(54, 34)
        Me.cmbTurno.Name = "cmbTurno"
        Me.cmbTurno.Size = New System.Drawing.Size(52, 21)
        Me.cmbTurno.TabIndex = 1
        '
        'dtpInicio
        '
        Me.dtpInicio.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.dtpInicio.CalendarFirstDayOfWeek = Gizmox.WebGUI.Forms.Day.[Default]
        Me.dtpInicio.CustomFormat = "dd-MM-yyyy"
        Me.dtpInicio.Format = Gizmox.WebGUI.Forms.DateTimePickerFormat.[Custom]
        Me.dtpInicio.Location = New System.Drawing.Point(152, 34)
        Me.dtpInicio.Name = "dtpInicio"
        Me.dtpInicio.Size = New System.Drawing.Size(87, 21)
        Me.dtpInicio.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(120, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Inicio"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(19, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Turno"
        '
        'DGProfessores
        '
        Me.DGProfessores.AllowDrag = False
        Me.DGProfessores.AllowUserToAddRows = False
        Me.DGProfessores.AllowUserToDeleteRows = False
        Me.DGProfessores.AllowUserToResizeColumns = False
        Me.DGProfessores.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGProfessores.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGProfessores.BackgroundColor = System.Drawing.Color.White
        Me.DGProfessores.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.WhiteSmoke)
        Me.DGProfessores.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.DGProfessores.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGProfessores.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGProfessores.ColumnHeadersHeight = 26
        Me.DGProfessores.ColumnHeadersHeightSizeMode = Gizmox.WebGUI.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGProfessores.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtNome, Me.dgtTurno, Me.dgtInicio, Me.dgtFim, Me.dgtAtivo, Me.DataGridViewTextBoxColumn1})
        Me.DGProfessores.Location = New System.Drawing.Point(10, 32)
        Me.DGProfessores.Name = "DGProfessores"
        Me.DGProfessores.ReadOnly = True
        Me.DGProfessores.RowHeadersVisible = False
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGProfessores.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGProfessores.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGProfessores.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGProfessores.SelectionMode = Gizmox.WebGUI.Forms.DataGridViewSelectionMode.FullColumnSelect
        Me.DGProfessores.Size = New System.Drawing.Size(474, 95)
        Me.DGProfessores.TabIndex = 3
        '
        'dgtNome
        '
        Me.dgtNome.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        Me.dgtNome.HeaderText = "Professor"
        Me.dgtNome.Name = "dgtNome"
        Me.dgtNome.ReadOnly = True
        Me.dgtNome.Width = 254
        '
        'dgtTurno
        '
        Me.dgtTurno.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtTurno.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgtTurno.HeaderText = "T"
        Me.dgtTurno.Name = "dgtTurno"
        Me.dgtTurno.ReadOnly = True
        Me.dgtTurno.Width = 30
        '
        'dgtInicio
        '
        Me.dgtInicio.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        Me.dgtInicio.HeaderText = "Inicio"
        Me.dgtInicio.Name = "dgtInicio"
        Me.dgtInicio.ReadOnly = True
        Me.dgtInicio.Width = 70
        '
        'dgtFim
        '
        Me.dgtFim.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        Me.dgtFim.HeaderText = "Fim"
        Me.dgtFim.Name = "dgtFim"
        Me.dgtFim.ReadOnly = True
        Me.dgtFim.Width = 70
        '
        'dgtAtivo
        '
        Me.dgtAtivo.HeaderText = "A"
        Me.dgtAtivo.Name = "dgtAtivo"
        Me.dgtAtivo.ReadOnly = True
        Me.dgtAtivo.Width = 30
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = " "
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 18
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(17, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Turma:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(248, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Disciplina:"
        '
        'lblTurma
        '
        Me.lblTurma.ForeColor = System.Drawing.Color.Blue
        Me.lblTurma.Location = New System.Drawing.Point(64, 13)
        Me.lblTurma.Name = "lblTurma"
        Me.lblTurma.Size = New System.Drawing.Size(174, 19)
        Me.lblTurma.TabIndex = 12
        Me.lblTurma.Text = "Label7"
        '
        'lblDisciplina
        '
        Me.lblDisciplina.ForeColor = System.Drawing.Color.Blue
        Me.lblDisciplina.Location = New System.Drawing.Point(313, 13)
        Me.lblDisciplina.Name = "lblDisciplina"
        Me.lblDisciplina.Size = New System.Drawing.Size(171, 19)
        Me.lblDisciplina.TabIndex = 13
        Me.lblDisciplina.Text = "Label7"
        '
        'btApaga
        '
        Me.btApaga.BackColor = System.Drawing.Color.White
        Me.btApaga.CustomTemplate = "BtApagar_Style"
        Me.btApaga.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btApaga.ForeColor = System.Drawing.Color.Blue
        Me.btApaga.Location = New System.Drawing.Point(236, 32)
        Me.btApaga.Name = "btApaga"
        Me.btApaga.Size = New System.Drawing.Size(23, 25)
        Me.btApaga.TabIndex = 0
        Me.btApaga.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApaga, "Apagar Registo de Professor")
        '
        'btAdiciona
        '
        Me.btAdiciona.BackColor = System.Drawing.Color.White
        Me.btAdiciona.CustomTemplate = "BtAdicionar_Style"
        Me.btAdiciona.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAdiciona.ForeColor = System.Drawing.Color.Blue
        Me.btAdiciona.Location = New System.Drawing.Point(213, 32)
        Me.btAdiciona.Name = "btAdiciona"
        Me.btAdiciona.Size = New System.Drawing.Size(23, 25)
        Me.btAdiciona.TabIndex = 0
        Me.btAdiciona.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btAdiciona, "Novo Registo de Professor")
        '
        'JAdicionaProfessor
        '
        Me.BackColor = System.Drawing.Color.White
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.btAdiciona)
        Me.Controls.Add(Me.btApaga)
        Me.Controls.Add(Me.lblDisciplina)
        Me.Controls.Add(Me.lblTurma)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DGProfessores)
        Me.Controls.Add(Me.PAAdd)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Size = New System.Drawing.Size(493, 198)
        Me.Text = "REGISTO DE PROFESSORES"
        Me.PAAdd.ResumeLayout(False)
        CType(Me.DGProfessores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PAAdd As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents cmbDocente As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents dtpFim As Gizmox.WebGUI.Forms.DateTimePicker
    Friend WithEvents ckbAtivo As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents Label4 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents cmbTurno As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents dtpInicio As Gizmox.WebGUI.Forms.DateTimePicker
    Friend WithEvents Label3 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents Label2 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents DGProfessores As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtNome As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtTurno As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtInicio As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtFim As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label5 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents Label6 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents lblTurma As Gizmox.WebGUI.Forms.Label
    Friend WithEvents lblDisciplina As Gizmox.WebGUI.Forms.Label
    Friend WithEvents btGuarda As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btApaga As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btAdiciona As Gizmox.WebGUI.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtAtivo As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
End Class
