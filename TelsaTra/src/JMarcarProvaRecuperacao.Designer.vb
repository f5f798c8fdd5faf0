<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JMarcarProvaRecuperacao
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
        Dim Label1 As Gizmox.WebGUI.Forms.Label
        Dim Label2 As Gizmox.WebGUI.Forms.Label
        Dim Label3 As Gizmox.WebGUI.Forms.Label
        Dim Label6 As Gizmox.WebGUI.Forms.Label
        Dim Label7 As Gizmox.WebGUI.Forms.Label
        Dim GroupBox1 As Gizmox.WebGUI.Forms.GroupBox
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.btAddProf = New Gizmox.WebGUI.Forms.Button()
        Me.cmbProfessor = New Gizmox.WebGUI.Forms.ComboBox()
        Me.btAdd = New Gizmox.WebGUI.Forms.Button()
        Me.btApagar = New Gizmox.WebGUI.Forms.Button()
        Me.DGProfessores = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtProfessor = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.BtGravar = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.btSalas = New Gizmox.WebGUI.Forms.Button()
        Me.lbNomeModulo = New Gizmox.WebGUI.Forms.Label()
        Me.msktxtData = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.msmtxtHora = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.txtSalaOral = New Gizmox.WebGUI.Forms.TextBox()
        Me.mskHoraOral = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.mskDataOral = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.GroupBox2 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.GroupBox3 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.ckbSujeitoExame = New Gizmox.WebGUI.Forms.CheckBox()
        Me.lblWarning = New Gizmox.WebGUI.Forms.Label()
        Label1 = New Gizmox.WebGUI.Forms.Label()
        Label2 = New Gizmox.WebGUI.Forms.Label()
        Label3 = New Gizmox.WebGUI.Forms.Label()
        Label6 = New Gizmox.WebGUI.Forms.Label()
        Label7 = New Gizmox.WebGUI.Forms.Label()
        GroupBox1 = New Gizmox.WebGUI.Forms.GroupBox()
        GroupBox1.SuspendLayout()
        CType(Me.DGProfessores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(9, 17)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(34, 23)
        Label1.TabIndex = 3
        Label1.Text = "Data"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(136, 17)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(34, 23)
        Label2.TabIndex = 4
        Label2.Text = "Hora"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(227, 20)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(34, 23)
        Label3.TabIndex = 4
        Label3.Text = "Sala"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Label6.ForeColor = System.Drawing.Color.Blue
        Label6.Location = New System.Drawing.Point(136, 20)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(34, 23)
        Label6.TabIndex = 4
        Label6.Text = "Hora"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Label7.ForeColor = System.Drawing.Color.Blue
        Label7.Location = New System.Drawing.Point(9, 20)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(34, 23)
        Label7.TabIndex = 3
        Label7.Text = "Data"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        GroupBox1.Controls.Add(Me.btAddProf)
        GroupBox1.Controls.Add(Me.cmbProfessor)
        GroupBox1.Controls.Add(Me.btAdd)
        GroupBox1.Controls.Add(Me.btApagar)
        GroupBox1.Controls.Add(Me.DGProfessores)
        GroupBox1.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        GroupBox1.Location = New System.Drawing.Point(10, 150)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New System.Drawing.Size(365, 226)
        GroupBox1.TabIndex = 10
        GroupBox1.TabStop = False
        GroupBox1.Text = "Professor"
        '
        'btAddProf
        '
        Me.btAddProf.BackColor = System.Drawing.Color.White
        Me.btAddProf.CustomTemplate = "BtGravar_Style"
        Me.btAddProf.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAddProf.ForeColor = System.Drawing.Color.Blue
        Me.btAddProf.Location = New System.Drawing.Point(333, 189)
        Me.btAddProf.Name = "btAddProf"
        Me.btAddProf.Size = New System.Drawing.Size(23, 25)
        Me.btAddProf.TabIndex = 0
        Me.btAddProf.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btAddProf, "Guardar Professor")
        '
        'cmbProfessor
        '
        Me.cmbProfessor.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.cmbProfessor.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.cmbProfessor.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbProfessor.ForeColor = System.Drawing.Color.DimGray
        Me.cmbProfessor.Location = New System.Drawing.Point(8, 192)
        Me.cmbProfessor.Name = "cmbProfessor"
        Me.cmbProfessor.Size = New System.Drawing.Size(319, 29)
        Me.cmbProfessor.TabIndex = 7
        '
        'btAdd
        '
        Me.btAdd.BackColor = System.Drawing.Color.White
        Me.btAdd.CustomTemplate = "BtAdicionar_Style"
        Me.btAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAdd.ForeColor = System.Drawing.Color.Blue
        Me.btAdd.Location = New System.Drawing.Point(310, 24)
        Me.btAdd.Name = "btAdd"
        Me.btAdd.Size = New System.Drawing.Size(23, 25)
        Me.btAdd.TabIndex = 0
        Me.btAdd.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btAdd, "Adicionar Professor")
        '
        'btApagar
        '
        Me.btApagar.BackColor = System.Drawing.Color.White
        Me.btApagar.CustomTemplate = "BtApagar_Style"
        Me.btApagar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btApagar.ForeColor = System.Drawing.Color.Blue
        Me.btApagar.Location = New System.Drawing.Point(333, 24)
        Me.btApagar.Name = "btApagar"
        Me.btApagar.Size = New System.Drawing.Size(23, 25)
        Me.btApagar.TabIndex = 0
        Me.btApagar.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagar, "Apagar Professor")
        '
        'DGProfessores
        '
        Me.DGProfessores.AllowDrag = False
        Me.DGProfessores.AllowUserToAddRows = False
        Me.DGProfessores.AllowUserToDeleteRows = False
        Me.DGProfessores.AllowUserToOrderColumns = True
        Me.DGProfessores.AllowUserToResizeColumns = False
        Me.DGProfessores.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGProfessores.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGProfessores.BackgroundColor = System.Drawing.Color.White
        Me.DGProfessores.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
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
        Me.DGProfessores.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtProfessor})
        Me.DGProfessores.Location = New System.Drawing.Point(8, 24)
        Me.DGProfessores.Name = "DGProfessores"
        Me.DGProfessores.ReadOnly = True
        Me.DGProfessores.RowHeadersVisible = False
        Me.DGProfessores.RowHeadersWidth = 50
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGProfessores.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGProfessores.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGProfessores.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGProfessores.Size = New System.Drawing.Size(348, 157)
        Me.DGProfessores.TabIndex = 0
        Me.DGProfessores.UseInternalPaging = False
        '
        'dgtProfessor
        '
        Me.dgtProfessor.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle4.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 20, 0)
        Me.dgtProfessor.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgtProfessor.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtProfessor.HeaderText = "Professor"
        Me.dgtProfessor.Name = "dgtProfessor"
        Me.dgtProfessor.ReadOnly = True
        Me.dgtProfessor.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtProfessor.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtProfessor.Width = 348
        '
        'BtGravar
        '
        Me.BtGravar.BackColor = System.Drawing.Color.White
        Me.BtGravar.CustomTemplate = "BtGravar_Style"
        Me.BtGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtGravar.ForeColor = System.Drawing.Color.Blue
        Me.BtGravar.Location = New System.Drawing.Point(352, 387)
        Me.BtGravar.Name = "BtGravar"
        Me.BtGravar.Size = New System.Drawing.Size(23, 25)
        Me.BtGravar.TabIndex = 0
        Me.BtGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.BtGravar, "Gravar")
        '
        'btSalas
        '
        Me.btSalas.BackColor = System.Drawing.Color.White
        Me.btSalas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSalas.ForeColor = System.Drawing.Color.Blue
        Me.btSalas.Location = New System.Drawing.Point(264, 16)
        Me.btSalas.Name = "btSalas"
        Me.btSalas.Size = New System.Drawing.Size(49, 25)
        Me.btSalas.TabIndex = 0
        Me.btSalas.Text = "Salas"
        Me.ToolTip1.SetToolTip(Me.btSalas, "Salas do exame")
        '
        'lbNomeModulo
        '
        Me.lbNomeModulo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNomeModulo.ForeColor = System.Drawing.Color.Blue
        Me.lbNomeModulo.Location = New System.Drawing.Point(13, 6)
        Me.lbNomeModulo.Name = "lbNomeModulo"
        Me.lbNomeModulo.Size = New System.Drawing.Size(349, 21)
        Me.lbNomeModulo.TabIndex = 6
        Me.lbNomeModulo.Text = "Nome do Módulo"
        Me.lbNomeModulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'msktxtData
        '
        Me.msktxtData.AllowDrag = False
        Me.msktxtData.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.msktxtData.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.msktxtData.CustomStyle = "Masked"
        Me.msktxtData.ForeColor = System.Drawing.Color.DimGray
        Me.msktxtData.Location = New System.Drawing.Point(46, 18)
        Me.msktxtData.Mask = "##-##-####"
        Me.msktxtData.Name = "msktxtData"
        Me.msktxtData.Size = New System.Drawing.Size(74, 20)
        Me.msktxtData.TabIndex = 8
        Me.msktxtData.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'msmtxtHora
        '
        Me.msmtxtHora.AllowDrag = False
        Me.msmtxtHora.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.msmtxtHora.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.msmtxtHora.CustomStyle = "Masked"
        Me.msmtxtHora.ForeColor = System.Drawing.Color.DimGray
        Me.msmtxtHora.Location = New System.Drawing.Point(173, 18)
        Me.msmtxtHora.Mask = "##:##"
        Me.msmtxtHora.Name = "msmtxtHora"
        Me.msmtxtHora.Size = New System.Drawing.Size(41, 20)
        Me.msmtxtHora.TabIndex = 9
        Me.msmtxtHora.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtSalaOral
        '
        Me.txtSalaOral.AllowDrag = False
        Me.txtSalaOral.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtSalaOral.ForeColor = System.Drawing.Color.DimGray
        Me.txtSalaOral.Location = New System.Drawing.Point(264, 20)
        Me.txtSalaOral.MaxLength = 50
        Me.txtSalaOral.Name = "txtSalaOral"
        Me.txtSalaOral.Size = New System.Drawing.Size(89, 20)
        Me.txtSalaOral.TabIndex = 0
        Me.txtSalaOral.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'mskHoraOral
        '
        Me.mskHoraOral.AllowDrag = False
        Me.mskHoraOral.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.mskHoraOral.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.mskHoraOral.CustomStyle = "Masked"
        Me.mskHoraOral.ForeColor = System.Drawing.Color.DimGray
        Me.mskHoraOral.Location = New System.Drawing.Point(173, 21)
        Me.mskHoraOral.Mask = "##:##"
        Me.mskHoraOral.Name = "mskHoraOral"
        Me.mskHoraOral.Size = New System.Drawing.Size(41, 20)
        Me.mskHoraOral.TabIndex = 9
        Me.mskHoraOral.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'mskDataOral
        '
        Me.mskDataOral.AllowDrag = False
        Me.mskDataOral.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.mskDataOral.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.mskDataOral.CustomStyle = "Masked"
        Me.mskDataOral.ForeColor = System.Drawing.Color.DimGray
        Me.mskDataOral.Location = New System.Drawing.Point(46, 21)
        Me.mskDataOral.Mask = "##-##-####"
        Me.mskDataOral.Name = "mskDataOral"
        Me.mskDataOral.Size = New System.Drawing.Size(74, 20)
        Me.mskDataOral.TabIndex = 8
        Me.mskDataOral.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btSalas)
        Me.GroupBox2.Controls.Add(Label1)
        Me.GroupBox2.Controls.Add(Label2)
        Me.GroupBox2.Controls.Add(Me.msktxtData)
        Me.GroupBox2.Controls.Add(Me.msmtxtHora)
        Me.GroupBox2.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox2.Location = New System.Drawing.Point(10, 28)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(365, 48)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Escrita"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtSalaOral)
        Me.GroupBox3.Controls.Add(Label3)
        Me.GroupBox3.Controls.Add(Label7)
        Me.GroupBox3.Controls.Add(Me.mskHoraOral)
        Me.GroupBox3.Controls.Add(Label6)
        Me.GroupBox3.Controls.Add(Me.mskDataOral)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox3.Location = New System.Drawing.Point(10, 86)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(365, 52)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        '
        'ckbSujeitoExame
        '
        Me.ckbSujeitoExame.BackColor = System.Drawing.Color.White
        Me.ckbSujeitoExame.ForeColor = System.Drawing.Color.Blue
        Me.ckbSujeitoExame.Location = New System.Drawing.Point(15, 85)
        Me.ckbSujeitoExame.Name = "ckbSujeitoExame"
        Me.ckbSujeitoExame.Size = New System.Drawing.Size(81, 17)
        Me.ckbSujeitoExame.TabIndex = 13
        Me.ckbSujeitoExame.Text = "Exame Oral"
        '
        'lblWarning
        '
        Me.lblWarning.ForeColor = System.Drawing.Color.Red
        Me.lblWarning.Location = New System.Drawing.Point(15, 381)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(327, 30)
        Me.lblWarning.TabIndex = 13
        Me.lblWarning.Text = "Atenção: Esta disciplina prevê a realização de prova escrita e prova oral."
        Me.lblWarning.Visible = False
        '
        'JMarcarProvaRecuperacao
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.ckbSujeitoExame)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.BtGravar)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(GroupBox1)
        Me.Controls.Add(Me.lbNomeModulo)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Size = New System.Drawing.Size(384, 421)
        Me.Text = "MARCAR/EDITAR PROVA DE RECUPERAÇÃO"
        GroupBox1.ResumeLayout(False)
        CType(Me.DGProfessores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents lbNomeModulo As Gizmox.WebGUI.Forms.Label
    Friend WithEvents cmbProfessor As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents msktxtData As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents msmtxtHora As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents DGProfessores As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtProfessor As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btAddProf As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btApagar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btAdd As Gizmox.WebGUI.Forms.Button
    Friend WithEvents txtSalaOral As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents mskHoraOral As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents mskDataOral As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents GroupBox2 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents GroupBox3 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents ckbSujeitoExame As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents btSalas As Gizmox.WebGUI.Forms.Button
    Friend WithEvents lblWarning As Gizmox.WebGUI.Forms.Label
End Class
