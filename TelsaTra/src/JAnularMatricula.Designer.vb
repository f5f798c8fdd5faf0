<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JAnularMatricula
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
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
        Dim Label2 As Gizmox.WebGUI.Forms.Label
        Dim Label3 As Gizmox.WebGUI.Forms.Label
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.btGravar = New Gizmox.WebGUI.Forms.Button()
        Me.DGMatriculas = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtDisciplina = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.ckbAnulacao = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtCkbEF = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtDataSituacao = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.cmbSituacao = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.mkbDataMatricula = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.mskDataSit = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Label2 = New Gizmox.WebGUI.Forms.Label()
        Label3 = New Gizmox.WebGUI.Forms.Label()
        CType(Me.DGMatriculas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Label2.Location = New System.Drawing.Point(13, 39)
        Label2.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(82, 23)
        Label2.TabIndex = 4
        Label2.Text = "Data da Matríc."
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Label3.Location = New System.Drawing.Point(281, 39)
        Label3.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(65, 23)
        Label3.TabIndex = 4
        Label3.Text = "Data da Sit."
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btGravar
        '
        Me.btGravar.BackColor = System.Drawing.Color.White
        Me.btGravar.CustomTemplate = "BtGravar_Style"
        Me.btGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGravar.ForeColor = System.Drawing.Color.Blue
        Me.btGravar.Location = New System.Drawing.Point(394, 279)
        Me.btGravar.Name = "btGravar"
        Me.btGravar.Size = New System.Drawing.Size(23, 25)
        Me.btGravar.TabIndex = 0
        Me.btGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGravar, "Gravar")
        '
        'DGMatriculas
        '
        Me.DGMatriculas.AllowDrag = False
        Me.DGMatriculas.AllowUserToAddRows = False
        Me.DGMatriculas.AllowUserToDeleteRows = False
        Me.DGMatriculas.AllowUserToResizeColumns = False
        Me.DGMatriculas.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGMatriculas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGMatriculas.BackgroundColor = System.Drawing.Color.White
        Me.DGMatriculas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.WhiteSmoke)
        Me.DGMatriculas.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.None
        Me.DGMatriculas.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGMatriculas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGMatriculas.ColumnHeadersHeight = 26
        Me.DGMatriculas.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtDisciplina, Me.ckbAnulacao, Me.dgtCkbEF, Me.dgtDataSituacao})
        Me.DGMatriculas.Location = New System.Drawing.Point(9, 72)
        Me.DGMatriculas.Name = "DGMatriculas"
        DataGridViewCellStyle5.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGMatriculas.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGMatriculas.RowHeadersVisible = False
        Me.DGMatriculas.RowHeadersWidth = 50
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGMatriculas.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGMatriculas.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGMatriculas.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGMatriculas.Size = New System.Drawing.Size(408, 197)
        Me.DGMatriculas.TabIndex = 3
        '
        'dgtDisciplina
        '
        Me.dgtDisciplina.HeaderText = "Disciplina"
        Me.dgtDisciplina.Name = "dgtDisciplina"
        Me.dgtDisciplina.ReadOnly = True
        Me.dgtDisciplina.Width = 250
        '
        'ckbAnulacao
        '
        Me.ckbAnulacao.HeaderText = "AM"
        Me.ckbAnulacao.Name = "ckbAnulacao"
        Me.ckbAnulacao.Width = 30
        '
        'dgtCkbEF
        '
        Me.dgtCkbEF.HeaderText = "EF"
        Me.dgtCkbEF.Name = "dgtCkbEF"
        Me.dgtCkbEF.Width = 30
        '
        'dgtDataSituacao
        '
        DataGridViewCellStyle3.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtDataSituacao.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgtDataSituacao.HeaderText = "Data"
        Me.dgtDataSituacao.Name = "dgtDataSituacao"
        Me.dgtDataSituacao.ReadOnly = True
        Me.dgtDataSituacao.Width = 80
        '
        'ToolTip1
        '
        '
        'cmbSituacao
        '
        Me.cmbSituacao.AllowDrag = False
        Me.cmbSituacao.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbSituacao.FormattingEnabled = True
        Me.cmbSituacao.Location = New System.Drawing.Point(103, 9)
        Me.cmbSituacao.Name = "cmbSituacao"
        Me.cmbSituacao.Size = New System.Drawing.Size(314, 21)
        Me.cmbSituacao.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(42, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 18)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Situação"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mkbDataMatricula
        '
        Me.mkbDataMatricula.AllowDrag = False
        Me.mkbDataMatricula.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.mkbDataMatricula.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.mkbDataMatricula.CustomStyle = "Masked"
        Me.mkbDataMatricula.ForeColor = System.Drawing.Color.DimGray
        Me.mkbDataMatricula.Location = New System.Drawing.Point(103, 39)
        Me.mkbDataMatricula.Mask = "##-##-####"
        Me.mkbDataMatricula.Name = "mkbDataMatricula"
        Me.mkbDataMatricula.Size = New System.Drawing.Size(63, 20)
        Me.mkbDataMatricula.TabIndex = 5
        Me.mkbDataMatricula.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'mskDataSit
        '
        Me.mskDataSit.AllowDrag = False
        Me.mskDataSit.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.mskDataSit.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.mskDataSit.CustomStyle = "Masked"
        Me.mskDataSit.ForeColor = System.Drawing.Color.DimGray
        Me.mskDataSit.Location = New System.Drawing.Point(354, 39)
        Me.mskDataSit.Mask = "##-##-####"
        Me.mskDataSit.Name = "mskDataSit"
        Me.mskDataSit.Size = New System.Drawing.Size(63, 20)
        Me.mskDataSit.TabIndex = 5
        Me.mskDataSit.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'JAnularMatricula
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.mskDataSit)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.mkbDataMatricula)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbSituacao)
        Me.Controls.Add(Me.btGravar)
        Me.Controls.Add(Me.DGMatriculas)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(428, 314)
        Me.Text = "Configuração da Matricula"
        CType(Me.DGMatriculas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents DGMatriculas As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtDisciplina As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ckbAnulacao As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgtDataSituacao As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtCkbEF As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents cmbSituacao As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents mkbDataMatricula As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents mskDataSit As Gizmox.WebGUI.Forms.MaskedTextBox
End Class
