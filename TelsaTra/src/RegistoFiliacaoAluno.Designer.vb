<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.Reflection.Obfuscation(Exclude:=True)> _
Partial Class RegistoFiliacaoAluno
    Inherits Gizmox.WebGUI.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
Me.grpPai = New Gizmox.WebGUI.Forms.GroupBox
Me.pnlPai = New Gizmox.WebGUI.Forms.Panel
Me.FlowLayoutPanel13 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
Me.msktxtNasciPai = New Gizmox.WebGUI.Forms.Label
Me.rbtSexoFemininoPai = New Gizmox.WebGUI.Forms.RadioButton
Me.rbtSexoMasculinoPai = New Gizmox.WebGUI.Forms.RadioButton
Me.cmbTipoIdentPai = New Gizmox.WebGUI.Forms.ComboBox
Me.txtDocIdentPai = New Gizmox.WebGUI.Forms.TextBox
Me.FlowLayoutPanel1 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
Me.ckbPaiFalecidoDesconhecido = New Gizmox.WebGUI.Forms.CheckBox
Me.FlowLayoutPanel6 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
Me.txtCorreioElectronicoPai = New Gizmox.WebGUI.Forms.TextBox
Me.txtCorreioElectronicoPaiInst = New Gizmox.WebGUI.Forms.TextBox
Me.FlowLayoutPanel2 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
Me.txtNomePai = New Gizmox.WebGUI.Forms.TextBox
Me.txtTelefonePai = New Gizmox.WebGUI.Forms.TextBox
Me.txtTelemovelPai = New Gizmox.WebGUI.Forms.TextBox
Me.FlowLayoutPanel5 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
Me.cmbProfissaoPai = New Gizmox.WebGUI.Forms.ComboBox
Me.btProcurarProfissao = New Gizmox.WebGUI.Forms.Button
Me.cmbSituacaoEmpregoPai = New Gizmox.WebGUI.Forms.ComboBox
Me.FlowLayoutPanel3 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
Me.cmbNaturalidadePai = New Gizmox.WebGUI.Forms.ComboBox
Me.cmbNacionalidadePai = New Gizmox.WebGUI.Forms.ComboBox
Me.FlowLayoutPanel4 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
Me.txtNIFPai = New Gizmox.WebGUI.Forms.TextBox
Me.cmbFormacaoAcademicaPai = New Gizmox.WebGUI.Forms.ComboBox
Me.grpMae = New Gizmox.WebGUI.Forms.GroupBox
Me.pnlMae = New Gizmox.WebGUI.Forms.Panel
Me.FlowLayoutPanel14 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
Me.msktxtNasciMae = New Gizmox.WebGUI.Forms.Label
Me.rbtSexoFemininoMae = New Gizmox.WebGUI.Forms.RadioButton
Me.rbtSexoMasculinoMae = New Gizmox.WebGUI.Forms.RadioButton
Me.cmbTipoIdentMae = New Gizmox.WebGUI.Forms.ComboBox
Me.txtDocIdentMae = New Gizmox.WebGUI.Forms.TextBox
Me.FlowLayoutPanel12 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
Me.ckbMaeFalecidaDesconhecida = New Gizmox.WebGUI.Forms.CheckBox
Me.FlowLayoutPanel7 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
Me.txtCorreioElectronicoMae = New Gizmox.WebGUI.Forms.TextBox
Me.txtCorreioElectronicoMaeInst = New Gizmox.WebGUI.Forms.TextBox
Me.FlowLayoutPanel11 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
Me.txtNomeMae = New Gizmox.WebGUI.Forms.TextBox
Me.txtTelefoneMae = New Gizmox.WebGUI.Forms.TextBox
Me.txtTelemovelMae = New Gizmox.WebGUI.Forms.TextBox
Me.FlowLayoutPanel8 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
Me.cmbProfissaoMae = New Gizmox.WebGUI.Forms.ComboBox
Me.btProcurarProfissaoMae = New Gizmox.WebGUI.Forms.Button
Me.cmbSituacaoEmpregoMae = New Gizmox.WebGUI.Forms.ComboBox
Me.FlowLayoutPanel10 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
Me.cmbNaturalidadeMae = New Gizmox.WebGUI.Forms.ComboBox
Me.cmbNacionalidadeMae = New Gizmox.WebGUI.Forms.ComboBox
Me.FlowLayoutPanel9 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
Me.txtNIFMae = New Gizmox.WebGUI.Forms.TextBox
Me.cmbFormacaoAcademicaMae = New Gizmox.WebGUI.Forms.ComboBox
Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip
Dim Label1 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label2 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label3 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label4 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label5 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label6 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label7 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label8 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label9 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label10 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label11 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label12 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label13 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label14 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label15 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label16 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label17 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label18 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label19 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label20 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label25 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label41 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label39 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label21 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label23 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label24 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label22 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Dim Label26 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
Me.grpPai.SuspendLayout()
Me.pnlPai.SuspendLayout()
Me.FlowLayoutPanel13.SuspendLayout()
Me.FlowLayoutPanel1.SuspendLayout()
Me.FlowLayoutPanel6.SuspendLayout()
Me.FlowLayoutPanel2.SuspendLayout()
Me.FlowLayoutPanel5.SuspendLayout()
Me.FlowLayoutPanel3.SuspendLayout()
Me.FlowLayoutPanel4.SuspendLayout()
Me.grpMae.SuspendLayout()
Me.pnlMae.SuspendLayout()
Me.FlowLayoutPanel14.SuspendLayout()
Me.FlowLayoutPanel12.SuspendLayout()
Me.FlowLayoutPanel7.SuspendLayout()
Me.FlowLayoutPanel11.SuspendLayout()
Me.FlowLayoutPanel8.SuspendLayout()
Me.FlowLayoutPanel10.SuspendLayout()
Me.FlowLayoutPanel9.SuspendLayout()
Me.SuspendLayout()
'
'Label1
'
Label1.ForeColor = System.Drawing.Color.Blue
Label1.Location = New System.Drawing.Point(3, 0)
Label1.Name = "Label1"
Label1.Size = New System.Drawing.Size(42, 23)
Label1.TabIndex = 0
Label1.Text = "Nome"
Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label2
'
Label2.ForeColor = System.Drawing.Color.Blue
Label2.Location = New System.Drawing.Point(559, 0)
Label2.Margin = New Gizmox.WebGUI.Forms.Padding(25, 0, 0, 0)
Label2.Name = "Label2"
Label2.Size = New System.Drawing.Size(64, 23)
Label2.TabIndex = 0
Label2.Text = "Telefone"
Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label3
'
Label3.ForeColor = System.Drawing.Color.Blue
Label3.Location = New System.Drawing.Point(735, 0)
Label3.Margin = New Gizmox.WebGUI.Forms.Padding(25, 0, 0, 0)
Label3.Name = "Label3"
Label3.Size = New System.Drawing.Size(64, 23)
Label3.TabIndex = 0
Label3.Text = "Telemóvel"
Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label4
'
Label4.ForeColor = System.Drawing.Color.Blue
Label4.Location = New System.Drawing.Point(3, 0)
Label4.Name = "Label4"
Label4.Size = New System.Drawing.Size(77, 23)
Label4.TabIndex = 0
Label4.Text = "Naturalidade"
Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label5
'
Label5.ForeColor = System.Drawing.Color.Blue
Label5.Location = New System.Drawing.Point(399, 0)
Label5.Margin = New Gizmox.WebGUI.Forms.Padding(140, 0, 0, 0)
Label5.Name = "Label5"
Label5.Size = New System.Drawing.Size(90, 23)
Label5.TabIndex = 0
Label5.Text = "Nacionalidade"
Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label6
'
Label6.ForeColor = System.Drawing.Color.Blue
Label6.Location = New System.Drawing.Point(3, 0)
Label6.Name = "Label6"
Label6.Size = New System.Drawing.Size(42, 23)
Label6.TabIndex = 0
Label6.Text = "NIF"
Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label7
'
Label7.ForeColor = System.Drawing.Color.Blue
Label7.Location = New System.Drawing.Point(157, 0)
Label7.Margin = New Gizmox.WebGUI.Forms.Padding(78, 0, 0, 0)
Label7.Name = "Label7"
Label7.Size = New System.Drawing.Size(121, 23)
Label7.TabIndex = 0
Label7.Text = "Formação Académica"
Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label8
'
Label8.ForeColor = System.Drawing.Color.Blue
Label8.Location = New System.Drawing.Point(3, 0)
Label8.Name = "Label8"
Label8.Size = New System.Drawing.Size(77, 23)
Label8.TabIndex = 0
Label8.Text = "Profissão"
Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label9
'
Label9.ForeColor = System.Drawing.Color.Blue
Label9.Location = New System.Drawing.Point(558, 0)
Label9.Margin = New Gizmox.WebGUI.Forms.Padding(34, 0, 0, 0)
Label9.Name = "Label9"
Label9.Size = New System.Drawing.Size(75, 23)
Label9.TabIndex = 0
Label9.Text = "Sit. Emprego"
Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label10
'
Label10.ForeColor = System.Drawing.Color.Blue
Label10.Location = New System.Drawing.Point(0, 0)
Label10.Name = "Label10"
Label10.Size = New System.Drawing.Size(145, 23)
Label10.TabIndex = 0
Label10.Text = "Correio eletrónico pessoal"
Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label11
'
Label11.ForeColor = System.Drawing.Color.Blue
Label11.Location = New System.Drawing.Point(0, 0)
Label11.Name = "Label11"
Label11.Size = New System.Drawing.Size(144, 23)
Label11.TabIndex = 0
Label11.Text = "Correio eletrónico pessoal"
Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label12
'
Label12.ForeColor = System.Drawing.Color.Blue
Label12.Location = New System.Drawing.Point(3, 0)
Label12.Name = "Label12"
Label12.Size = New System.Drawing.Size(77, 23)
Label12.TabIndex = 0
Label12.Text = "Profissão"
Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label13
'
Label13.ForeColor = System.Drawing.Color.Blue
Label13.Location = New System.Drawing.Point(558, 0)
Label13.Margin = New Gizmox.WebGUI.Forms.Padding(34, 0, 0, 0)
Label13.Name = "Label13"
Label13.Size = New System.Drawing.Size(75, 23)
Label13.TabIndex = 0
Label13.Text = "Sit. Emprego"
Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label14
'
Label14.ForeColor = System.Drawing.Color.Blue
Label14.Location = New System.Drawing.Point(3, 0)
Label14.Name = "Label14"
Label14.Size = New System.Drawing.Size(42, 23)
Label14.TabIndex = 0
Label14.Text = "NIF"
Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label15
'
Label15.ForeColor = System.Drawing.Color.Blue
Label15.Location = New System.Drawing.Point(157, 0)
Label15.Margin = New Gizmox.WebGUI.Forms.Padding(78, 0, 0, 0)
Label15.Name = "Label15"
Label15.Size = New System.Drawing.Size(121, 23)
Label15.TabIndex = 0
Label15.Text = "Formação Académica"
Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label16
'
Label16.ForeColor = System.Drawing.Color.Blue
Label16.Location = New System.Drawing.Point(3, 0)
Label16.Name = "Label16"
Label16.Size = New System.Drawing.Size(77, 23)
Label16.TabIndex = 0
Label16.Text = "Naturalidade"
Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label17
'
Label17.ForeColor = System.Drawing.Color.Blue
Label17.Location = New System.Drawing.Point(399, 0)
Label17.Margin = New Gizmox.WebGUI.Forms.Padding(140, 0, 0, 0)
Label17.Name = "Label17"
Label17.Size = New System.Drawing.Size(90, 23)
Label17.TabIndex = 0
Label17.Text = "Nacionalidade"
Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label18
'
Label18.ForeColor = System.Drawing.Color.Blue
Label18.Location = New System.Drawing.Point(3, 0)
Label18.Name = "Label18"
Label18.Size = New System.Drawing.Size(42, 23)
Label18.TabIndex = 0
Label18.Text = "Nome"
Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label19
'
Label19.ForeColor = System.Drawing.Color.Blue
Label19.Location = New System.Drawing.Point(559, 0)
Label19.Margin = New Gizmox.WebGUI.Forms.Padding(25, 0, 0, 0)
Label19.Name = "Label19"
Label19.Size = New System.Drawing.Size(64, 23)
Label19.TabIndex = 0
Label19.Text = "Telefone"
Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label20
'
Label20.ForeColor = System.Drawing.Color.Blue
Label20.Location = New System.Drawing.Point(735, 0)
Label20.Margin = New Gizmox.WebGUI.Forms.Padding(25, 0, 0, 0)
Label20.Name = "Label20"
Label20.Size = New System.Drawing.Size(64, 23)
Label20.TabIndex = 0
Label20.Text = "Telemóvel"
Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label25
'
Label25.CustomTemplate = "TemporarioLegendas"
Label25.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Label25.ForeColor = System.Drawing.Color.Blue
Label25.Location = New System.Drawing.Point(219, 0)
Label25.Margin = New Gizmox.WebGUI.Forms.Padding(25, 0, 0, 0)
Label25.Name = "Label25"
Label25.Size = New System.Drawing.Size(35, 23)
Label25.TabIndex = 0
Label25.Text = "Sexo"
Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label41
'
Label41.CustomTemplate = "TemporarioLegendas"
Label41.ForeColor = System.Drawing.Color.Blue
Label41.Location = New System.Drawing.Point(451, 0)
Label41.Margin = New Gizmox.WebGUI.Forms.Padding(25, 0, 0, 0)
Label41.Name = "Label41"
Label41.Size = New System.Drawing.Size(96, 23)
Label41.TabIndex = 0
Label41.Text = "Tipo identificação"
Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label39
'
Label39.CustomTemplate = "TemporarioLegendas"
Label39.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Label39.ForeColor = System.Drawing.Color.Blue
Label39.Location = New System.Drawing.Point(0, 0)
Label39.Name = "Label39"
Label39.Size = New System.Drawing.Size(108, 23)
Label39.TabIndex = 0
Label39.Text = "Data de nascimento"
Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label21
'
Label21.CustomTemplate = "TemporarioLegendas"
Label21.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Label21.ForeColor = System.Drawing.Color.Blue
Label21.Location = New System.Drawing.Point(0, 0)
Label21.Name = "Label21"
Label21.Size = New System.Drawing.Size(108, 23)
Label21.TabIndex = 0
Label21.Text = "Data de nascimento"
Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label23
'
Label23.CustomTemplate = "TemporarioLegendas"
Label23.ForeColor = System.Drawing.Color.Blue
Label23.Location = New System.Drawing.Point(451, 0)
Label23.Margin = New Gizmox.WebGUI.Forms.Padding(25, 0, 0, 0)
Label23.Name = "Label23"
Label23.Size = New System.Drawing.Size(96, 23)
Label23.TabIndex = 0
Label23.Text = "Tipo identificação"
Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label24
'
Label24.CustomTemplate = "TemporarioLegendas"
Label24.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Label24.ForeColor = System.Drawing.Color.Blue
Label24.Location = New System.Drawing.Point(219, 0)
Label24.Margin = New Gizmox.WebGUI.Forms.Padding(25, 0, 0, 0)
Label24.Name = "Label24"
Label24.Size = New System.Drawing.Size(35, 23)
Label24.TabIndex = 0
Label24.Text = "Sexo"
Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label22
'
Label22.ForeColor = System.Drawing.Color.Blue
Label22.Location = New System.Drawing.Point(462, 0)
Label22.Margin = New Gizmox.WebGUI.Forms.Padding(20, 0, 0, 0)
Label22.Name = "Label22"
Label22.Size = New System.Drawing.Size(163, 23)
Label22.TabIndex = 0
Label22.Text = "Correio eletrónico institucional"
Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Label26
'
Label26.ForeColor = System.Drawing.Color.Blue
Label26.Location = New System.Drawing.Point(461, 0)
Label26.Margin = New Gizmox.WebGUI.Forms.Padding(20, 0, 0, 0)
Label26.Name = "Label26"
Label26.Size = New System.Drawing.Size(156, 23)
Label26.TabIndex = 0
Label26.Text = "Correio eletrónico institucional"
Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'grpPai
'
Me.grpPai.Controls.Add(Me.pnlPai)
Me.grpPai.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
Me.grpPai.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
Me.grpPai.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.grpPai.ForeColor = System.Drawing.Color.Blue
Me.grpPai.Location = New System.Drawing.Point(0, 0)
Me.grpPai.Name = "grpPai"
Me.grpPai.Size = New System.Drawing.Size(950, 242)
Me.grpPai.TabIndex = 0
Me.grpPai.TabStop = False
Me.grpPai.Text = " Pai"
'
'pnlPai
'
Me.pnlPai.Controls.Add(Me.FlowLayoutPanel13)
Me.pnlPai.Controls.Add(Me.FlowLayoutPanel1)
Me.pnlPai.Controls.Add(Me.FlowLayoutPanel6)
Me.pnlPai.Controls.Add(Me.FlowLayoutPanel2)
Me.pnlPai.Controls.Add(Me.FlowLayoutPanel5)
Me.pnlPai.Controls.Add(Me.FlowLayoutPanel3)
Me.pnlPai.Controls.Add(Me.FlowLayoutPanel4)
Me.pnlPai.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
Me.pnlPai.Location = New System.Drawing.Point(3, 17)
Me.pnlPai.Name = "pnlPai"
Me.pnlPai.Size = New System.Drawing.Size(944, 222)
Me.pnlPai.TabIndex = 6
'
'FlowLayoutPanel13
'
Me.FlowLayoutPanel13.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dashed
Me.FlowLayoutPanel13.Controls.Add(Label39)
Me.FlowLayoutPanel13.Controls.Add(Me.msktxtNasciPai)
Me.FlowLayoutPanel13.Controls.Add(Label25)
Me.FlowLayoutPanel13.Controls.Add(Me.rbtSexoFemininoPai)
Me.FlowLayoutPanel13.Controls.Add(Me.rbtSexoMasculinoPai)
Me.FlowLayoutPanel13.Controls.Add(Label41)
Me.FlowLayoutPanel13.Controls.Add(Me.cmbTipoIdentPai)
Me.FlowLayoutPanel13.Controls.Add(Me.txtDocIdentPai)
Me.FlowLayoutPanel13.Location = New System.Drawing.Point(8, 190)
Me.FlowLayoutPanel13.Name = "FlowLayoutPanel13"
Me.FlowLayoutPanel13.Size = New System.Drawing.Size(922, 25)
Me.FlowLayoutPanel13.TabIndex = 0
Me.FlowLayoutPanel13.WrapContents = False
'
'msktxtNasciPai
'
Me.msktxtNasciPai.BackColor = System.Drawing.Color.White
Me.msktxtNasciPai.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.DarkGray)
Me.msktxtNasciPai.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
Me.msktxtNasciPai.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
Me.msktxtNasciPai.CustomTemplate = "TemporarioMaskedTextBox"
Me.msktxtNasciPai.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.msktxtNasciPai.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(122, Byte), Integer))
Me.msktxtNasciPai.Location = New System.Drawing.Point(113, 0)
Me.msktxtNasciPai.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
Me.msktxtNasciPai.Name = "msktxtNasciPai"
Me.msktxtNasciPai.Size = New System.Drawing.Size(81, 21)
Me.msktxtNasciPai.TabIndex = 14
Me.msktxtNasciPai.Text = "__-__-____"
Me.msktxtNasciPai.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
'
'rbtSexoFemininoPai
'
Me.rbtSexoFemininoPai.CustomTemplate = "TemporarioRadioButtonStyler"
Me.rbtSexoFemininoPai.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.rbtSexoFemininoPai.ForeColor = System.Drawing.Color.DimGray
Me.rbtSexoFemininoPai.Location = New System.Drawing.Point(259, 0)
Me.rbtSexoFemininoPai.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
Me.rbtSexoFemininoPai.Name = "rbtSexoFemininoPai"
Me.rbtSexoFemininoPai.Size = New System.Drawing.Size(83, 24)
Me.rbtSexoFemininoPai.TabIndex = 5
Me.rbtSexoFemininoPai.Text = "Feminino"
'
'rbtSexoMasculinoPai
'
Me.rbtSexoMasculinoPai.CustomTemplate = "TemporarioRadioButtonStyler"
Me.rbtSexoMasculinoPai.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.rbtSexoMasculinoPai.ForeColor = System.Drawing.Color.DimGray
Me.rbtSexoMasculinoPai.Location = New System.Drawing.Point(342, 0)
Me.rbtSexoMasculinoPai.Name = "rbtSexoMasculinoPai"
Me.rbtSexoMasculinoPai.Size = New System.Drawing.Size(84, 24)
Me.rbtSexoMasculinoPai.TabIndex = 6
Me.rbtSexoMasculinoPai.Text = "Masculino"
'
'cmbTipoIdentPai
'
Me.cmbTipoIdentPai.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.cmbTipoIdentPai.CustomTemplate = "TemporarioComboBox"
Me.cmbTipoIdentPai.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
Me.cmbTipoIdentPai.ForeColor = System.Drawing.Color.DimGray
Me.cmbTipoIdentPai.Location = New System.Drawing.Point(552, 3)
Me.cmbTipoIdentPai.Margin = New Gizmox.WebGUI.Forms.Padding(5, 3, 0, 0)
Me.cmbTipoIdentPai.Name = "cmbTipoIdentPai"
Me.cmbTipoIdentPai.Size = New System.Drawing.Size(162, 21)
Me.cmbTipoIdentPai.TabIndex = 8
'
'txtDocIdentPai
'
Me.txtDocIdentPai.AllowDrag = False
Me.txtDocIdentPai.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.txtDocIdentPai.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
Me.txtDocIdentPai.CustomTemplate = "TemporarioTextBox"
Me.txtDocIdentPai.ForeColor = System.Drawing.Color.DimGray
Me.txtDocIdentPai.Location = New System.Drawing.Point(719, 3)
Me.txtDocIdentPai.Margin = New Gizmox.WebGUI.Forms.Padding(5, 3, 3, 3)
Me.txtDocIdentPai.MaxLength = 32
Me.txtDocIdentPai.Name = "txtDocIdentPai"
Me.txtDocIdentPai.Size = New System.Drawing.Size(158, 20)
Me.txtDocIdentPai.TabIndex = 15
'
'FlowLayoutPanel1
'
Me.FlowLayoutPanel1.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dashed
Me.FlowLayoutPanel1.Controls.Add(Me.ckbPaiFalecidoDesconhecido)
Me.FlowLayoutPanel1.Location = New System.Drawing.Point(8, 11)
Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
Me.FlowLayoutPanel1.Size = New System.Drawing.Size(922, 22)
Me.FlowLayoutPanel1.TabIndex = 0
Me.FlowLayoutPanel1.WrapContents = False
'
'ckbPaiFalecidoDesconhecido
'
Me.ckbPaiFalecidoDesconhecido.ForeColor = System.Drawing.Color.DimGray
Me.ckbPaiFalecidoDesconhecido.Location = New System.Drawing.Point(3, 3)
Me.ckbPaiFalecidoDesconhecido.Margin = New Gizmox.WebGUI.Forms.Padding(791, 0, 0, 0)
Me.ckbPaiFalecidoDesconhecido.Name = "ckbPaiFalecidoDesconhecido"
Me.ckbPaiFalecidoDesconhecido.Size = New System.Drawing.Size(139, 24)
Me.ckbPaiFalecidoDesconhecido.TabIndex = 0
Me.ckbPaiFalecidoDesconhecido.Text = "Faleceu / Desconhecido"
'
'FlowLayoutPanel6
'
Me.FlowLayoutPanel6.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dashed
Me.FlowLayoutPanel6.Controls.Add(Label10)
Me.FlowLayoutPanel6.Controls.Add(Me.txtCorreioElectronicoPai)
Me.FlowLayoutPanel6.Controls.Add(Label22)
Me.FlowLayoutPanel6.Controls.Add(Me.txtCorreioElectronicoPaiInst)
Me.FlowLayoutPanel6.Location = New System.Drawing.Point(8, 160)
Me.FlowLayoutPanel6.Name = "FlowLayoutPanel6"
Me.FlowLayoutPanel6.Size = New System.Drawing.Size(922, 22)
Me.FlowLayoutPanel6.TabIndex = 5
Me.FlowLayoutPanel6.WrapContents = False
'
'txtCorreioElectronicoPai
'
Me.txtCorreioElectronicoPai.AllowDrag = False
Me.txtCorreioElectronicoPai.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.txtCorreioElectronicoPai.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
Me.txtCorreioElectronicoPai.ForeColor = System.Drawing.Color.DimGray
Me.txtCorreioElectronicoPai.Location = New System.Drawing.Point(148, 3)
Me.txtCorreioElectronicoPai.Name = "txtCorreioElectronicoPai"
Me.txtCorreioElectronicoPai.Size = New System.Drawing.Size(291, 21)
Me.txtCorreioElectronicoPai.TabIndex = 0
'
'txtCorreioElectronicoPaiInst
'
Me.txtCorreioElectronicoPaiInst.AllowDrag = False
Me.txtCorreioElectronicoPaiInst.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.txtCorreioElectronicoPaiInst.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
Me.txtCorreioElectronicoPaiInst.ForeColor = System.Drawing.Color.DimGray
Me.txtCorreioElectronicoPaiInst.Location = New System.Drawing.Point(628, 3)
Me.txtCorreioElectronicoPaiInst.Name = "txtCorreioElectronicoPaiInst"
Me.txtCorreioElectronicoPaiInst.Size = New System.Drawing.Size(291, 21)
Me.txtCorreioElectronicoPaiInst.TabIndex = 0
'
'FlowLayoutPanel2
'
Me.FlowLayoutPanel2.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dashed
Me.FlowLayoutPanel2.Controls.Add(Label1)
Me.FlowLayoutPanel2.Controls.Add(Me.txtNomePai)
Me.FlowLayoutPanel2.Controls.Add(Label2)
Me.FlowLayoutPanel2.Controls.Add(Me.txtTelefonePai)
Me.FlowLayoutPanel2.Controls.Add(Label3)
Me.FlowLayoutPanel2.Controls.Add(Me.txtTelemovelPai)
Me.FlowLayoutPanel2.Location = New System.Drawing.Point(8, 40)
Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
Me.FlowLayoutPanel2.Size = New System.Drawing.Size(922, 22)
Me.FlowLayoutPanel2.TabIndex = 1
Me.FlowLayoutPanel2.WrapContents = False
'
'txtNomePai
'
Me.txtNomePai.AllowDrag = False
Me.txtNomePai.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.txtNomePai.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
Me.txtNomePai.ForeColor = System.Drawing.Color.DimGray
Me.txtNomePai.Location = New System.Drawing.Point(51, 3)
Me.txtNomePai.Name = "txtNomePai"
Me.txtNomePai.Size = New System.Drawing.Size(502, 21)
Me.txtNomePai.TabIndex = 0
'
'txtTelefonePai
'
Me.txtTelefonePai.AllowDrag = False
Me.txtTelefonePai.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.txtTelefonePai.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
Me.txtTelefonePai.ForeColor = System.Drawing.Color.DimGray
Me.txtTelefonePai.Location = New System.Drawing.Point(629, 3)
Me.txtTelefonePai.Name = "txtTelefonePai"
Me.txtTelefonePai.Size = New System.Drawing.Size(100, 21)
Me.txtTelefonePai.TabIndex = 0
Me.txtTelefonePai.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
'
'txtTelemovelPai
'
Me.txtTelemovelPai.AllowDrag = False
Me.txtTelemovelPai.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.txtTelemovelPai.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
Me.txtTelemovelPai.ForeColor = System.Drawing.Color.DimGray
Me.txtTelemovelPai.Location = New System.Drawing.Point(805, 3)
Me.txtTelemovelPai.Name = "txtTelemovelPai"
Me.txtTelemovelPai.Size = New System.Drawing.Size(100, 21)
Me.txtTelemovelPai.TabIndex = 0
Me.txtTelemovelPai.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
'
'FlowLayoutPanel5
'
Me.FlowLayoutPanel5.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dashed
Me.FlowLayoutPanel5.Controls.Add(Label8)
Me.FlowLayoutPanel5.Controls.Add(Me.cmbProfissaoPai)
Me.FlowLayoutPanel5.Controls.Add(Me.btProcurarProfissao)
Me.FlowLayoutPanel5.Controls.Add(Label9)
Me.FlowLayoutPanel5.Controls.Add(Me.cmbSituacaoEmpregoPai)
Me.FlowLayoutPanel5.Location = New System.Drawing.Point(8, 130)
Me.FlowLayoutPanel5.Name = "FlowLayoutPanel5"
Me.FlowLayoutPanel5.Size = New System.Drawing.Size(922, 22)
Me.FlowLayoutPanel5.TabIndex = 4
Me.FlowLayoutPanel5.WrapContents = False
'
'cmbProfissaoPai
'
Me.cmbProfissaoPai.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.cmbProfissaoPai.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
Me.cmbProfissaoPai.ForeColor = System.Drawing.Color.DimGray
Me.cmbProfissaoPai.Location = New System.Drawing.Point(86, 3)
Me.cmbProfissaoPai.Name = "cmbProfissaoPai"
Me.cmbProfissaoPai.Size = New System.Drawing.Size(437, 21)
Me.cmbProfissaoPai.TabIndex = 0
'
'btProcurarProfissao
'
Me.btProcurarProfissao.BackColor = System.Drawing.Color.White
Me.btProcurarProfissao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.btProcurarProfissao.ForeColor = System.Drawing.Color.Blue
Me.btProcurarProfissao.Location = New System.Drawing.Point(529, 3)
Me.btProcurarProfissao.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
Me.btProcurarProfissao.Name = "btProcurarProfissao"
Me.btProcurarProfissao.Size = New System.Drawing.Size(23, 21)
Me.btProcurarProfissao.TabIndex = 0
Me.btProcurarProfissao.Text = "?"
Me.ToolTip1.SetToolTip(Me.btProcurarProfissao, "Seleccionar Profissão")
'
'cmbSituacaoEmpregoPai
'
Me.cmbSituacaoEmpregoPai.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.cmbSituacaoEmpregoPai.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
Me.cmbSituacaoEmpregoPai.ForeColor = System.Drawing.Color.DimGray
Me.cmbSituacaoEmpregoPai.Location = New System.Drawing.Point(639, 3)
Me.cmbSituacaoEmpregoPai.Name = "cmbSituacaoEmpregoPai"
Me.cmbSituacaoEmpregoPai.Size = New System.Drawing.Size(271, 21)
Me.cmbSituacaoEmpregoPai.TabIndex = 0
'
'FlowLayoutPanel3
'
Me.FlowLayoutPanel3.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dashed
Me.FlowLayoutPanel3.Controls.Add(Label4)
Me.FlowLayoutPanel3.Controls.Add(Me.cmbNaturalidadePai)
Me.FlowLayoutPanel3.Controls.Add(Label5)
Me.FlowLayoutPanel3.Controls.Add(Me.cmbNacionalidadePai)
Me.FlowLayoutPanel3.Location = New System.Drawing.Point(8, 70)
Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
Me.FlowLayoutPanel3.Size = New System.Drawing.Size(922, 22)
Me.FlowLayoutPanel3.TabIndex = 2
Me.FlowLayoutPanel3.WrapContents = False
'
'cmbNaturalidadePai
'
Me.cmbNaturalidadePai.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.cmbNaturalidadePai.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
Me.cmbNaturalidadePai.ForeColor = System.Drawing.Color.DimGray
Me.cmbNaturalidadePai.Location = New System.Drawing.Point(86, 3)
Me.cmbNaturalidadePai.Name = "cmbNaturalidadePai"
Me.cmbNaturalidadePai.Size = New System.Drawing.Size(307, 21)
Me.cmbNaturalidadePai.TabIndex = 0
'
'cmbNacionalidadePai
'
Me.cmbNacionalidadePai.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.cmbNacionalidadePai.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
Me.cmbNacionalidadePai.ForeColor = System.Drawing.Color.DimGray
Me.cmbNacionalidadePai.Location = New System.Drawing.Point(495, 3)
Me.cmbNacionalidadePai.Name = "cmbNacionalidadePai"
Me.cmbNacionalidadePai.Size = New System.Drawing.Size(308, 21)
Me.cmbNacionalidadePai.TabIndex = 0
'
'FlowLayoutPanel4
'
Me.FlowLayoutPanel4.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dashed
Me.FlowLayoutPanel4.Controls.Add(Label6)
Me.FlowLayoutPanel4.Controls.Add(Me.txtNIFPai)
Me.FlowLayoutPanel4.Controls.Add(Label7)
Me.FlowLayoutPanel4.Controls.Add(Me.cmbFormacaoAcademicaPai)
Me.FlowLayoutPanel4.Location = New System.Drawing.Point(8, 100)
Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
Me.FlowLayoutPanel4.Size = New System.Drawing.Size(922, 22)
Me.FlowLayoutPanel4.TabIndex = 3
Me.FlowLayoutPanel4.WrapContents = False
'
'txtNIFPai
'
Me.txtNIFPai.AllowDrag = False
Me.txtNIFPai.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.txtNIFPai.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
Me.txtNIFPai.ForeColor = System.Drawing.Color.DimGray
Me.txtNIFPai.Location = New System.Drawing.Point(51, 3)
Me.txtNIFPai.Name = "txtNIFPai"
Me.txtNIFPai.Size = New System.Drawing.Size(100, 21)
Me.txtNIFPai.TabIndex = 0
Me.txtNIFPai.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
'
'cmbFormacaoAcademicaPai
'
Me.cmbFormacaoAcademicaPai.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.cmbFormacaoAcademicaPai.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
Me.cmbFormacaoAcademicaPai.ForeColor = System.Drawing.Color.DimGray
Me.cmbFormacaoAcademicaPai.Location = New System.Drawing.Point(284, 3)
Me.cmbFormacaoAcademicaPai.Name = "cmbFormacaoAcademicaPai"
Me.cmbFormacaoAcademicaPai.Size = New System.Drawing.Size(581, 21)
Me.cmbFormacaoAcademicaPai.TabIndex = 0
'
'grpMae
'
Me.grpMae.Controls.Add(Me.pnlMae)
Me.grpMae.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
Me.grpMae.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
Me.grpMae.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.grpMae.ForeColor = System.Drawing.Color.Blue
Me.grpMae.Location = New System.Drawing.Point(0, 242)
Me.grpMae.Name = "grpMae"
Me.grpMae.Size = New System.Drawing.Size(950, 245)
Me.grpMae.TabIndex = 0
Me.grpMae.TabStop = False
Me.grpMae.Text = "Mãe"
'
'pnlMae
'
Me.pnlMae.Controls.Add(Me.FlowLayoutPanel14)
Me.pnlMae.Controls.Add(Me.FlowLayoutPanel12)
Me.pnlMae.Controls.Add(Me.FlowLayoutPanel7)
Me.pnlMae.Controls.Add(Me.FlowLayoutPanel11)
Me.pnlMae.Controls.Add(Me.FlowLayoutPanel8)
Me.pnlMae.Controls.Add(Me.FlowLayoutPanel10)
Me.pnlMae.Controls.Add(Me.FlowLayoutPanel9)
Me.pnlMae.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
Me.pnlMae.Location = New System.Drawing.Point(3, 17)
Me.pnlMae.Name = "pnlMae"
Me.pnlMae.Size = New System.Drawing.Size(944, 225)
Me.pnlMae.TabIndex = 6
'
'FlowLayoutPanel14
'
Me.FlowLayoutPanel14.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dashed
Me.FlowLayoutPanel14.Controls.Add(Label21)
Me.FlowLayoutPanel14.Controls.Add(Me.msktxtNasciMae)
Me.FlowLayoutPanel14.Controls.Add(Label24)
Me.FlowLayoutPanel14.Controls.Add(Me.rbtSexoFemininoMae)
Me.FlowLayoutPanel14.Controls.Add(Me.rbtSexoMasculinoMae)
Me.FlowLayoutPanel14.Controls.Add(Label23)
Me.FlowLayoutPanel14.Controls.Add(Me.cmbTipoIdentMae)
Me.FlowLayoutPanel14.Controls.Add(Me.txtDocIdentMae)
Me.FlowLayoutPanel14.Location = New System.Drawing.Point(9, 194)
Me.FlowLayoutPanel14.Name = "FlowLayoutPanel14"
Me.FlowLayoutPanel14.Size = New System.Drawing.Size(922, 25)
Me.FlowLayoutPanel14.TabIndex = 0
Me.FlowLayoutPanel14.WrapContents = False
'
'msktxtNasciMae
'
Me.msktxtNasciMae.BackColor = System.Drawing.Color.White
Me.msktxtNasciMae.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.DarkGray)
Me.msktxtNasciMae.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
Me.msktxtNasciMae.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
Me.msktxtNasciMae.CustomTemplate = "TemporarioMaskedTextBox"
Me.msktxtNasciMae.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.msktxtNasciMae.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(122, Byte), Integer))
Me.msktxtNasciMae.Location = New System.Drawing.Point(113, 0)
Me.msktxtNasciMae.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
Me.msktxtNasciMae.Name = "msktxtNasciMae"
Me.msktxtNasciMae.Size = New System.Drawing.Size(81, 21)
Me.msktxtNasciMae.TabIndex = 14
Me.msktxtNasciMae.Text = "__-__-____"
Me.msktxtNasciMae.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
'
'rbtSexoFemininoMae
'
Me.rbtSexoFemininoMae.CustomTemplate = "TemporarioRadioButtonStyler"
Me.rbtSexoFemininoMae.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.rbtSexoFemininoMae.ForeColor = System.Drawing.Color.DimGray
Me.rbtSexoFemininoMae.Location = New System.Drawing.Point(259, 0)
Me.rbtSexoFemininoMae.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
Me.rbtSexoFemininoMae.Name = "rbtSexoFemininoMae"
Me.rbtSexoFemininoMae.Size = New System.Drawing.Size(83, 24)
Me.rbtSexoFemininoMae.TabIndex = 5
Me.rbtSexoFemininoMae.Text = "Feminino"
'
'rbtSexoMasculinoMae
'
Me.rbtSexoMasculinoMae.CustomTemplate = "TemporarioRadioButtonStyler"
Me.rbtSexoMasculinoMae.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.rbtSexoMasculinoMae.ForeColor = System.Drawing.Color.DimGray
Me.rbtSexoMasculinoMae.Location = New System.Drawing.Point(342, 0)
Me.rbtSexoMasculinoMae.Name = "rbtSexoMasculinoMae"
Me.rbtSexoMasculinoMae.Size = New System.Drawing.Size(84, 24)
Me.rbtSexoMasculinoMae.TabIndex = 6
Me.rbtSexoMasculinoMae.Text = "Masculino"
'
'cmbTipoIdentMae
'
Me.cmbTipoIdentMae.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.cmbTipoIdentMae.CustomTemplate = "TemporarioComboBox"
Me.cmbTipoIdentMae.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
Me.cmbTipoIdentMae.ForeColor = System.Drawing.Color.DimGray
Me.cmbTipoIdentMae.Location = New System.Drawing.Point(552, 3)
Me.cmbTipoIdentMae.Margin = New Gizmox.WebGUI.Forms.Padding(5, 3, 0, 0)
Me.cmbTipoIdentMae.Name = "cmbTipoIdentMae"
Me.cmbTipoIdentMae.Size = New System.Drawing.Size(159, 21)
Me.cmbTipoIdentMae.TabIndex = 8
'
'txtDocIdentMae
'
Me.txtDocIdentMae.AllowDrag = False
Me.txtDocIdentMae.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.txtDocIdentMae.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
Me.txtDocIdentMae.CustomTemplate = "TemporarioTextBox"
Me.txtDocIdentMae.ForeColor = System.Drawing.Color.DimGray
Me.txtDocIdentMae.Location = New System.Drawing.Point(716, 3)
Me.txtDocIdentMae.Margin = New Gizmox.WebGUI.Forms.Padding(5, 3, 3, 3)
Me.txtDocIdentMae.MaxLength = 32
Me.txtDocIdentMae.Name = "txtDocIdentMae"
Me.txtDocIdentMae.Size = New System.Drawing.Size(158, 20)
Me.txtDocIdentMae.TabIndex = 15
'
'FlowLayoutPanel12
'
Me.FlowLayoutPanel12.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dashed
Me.FlowLayoutPanel12.Controls.Add(Me.ckbMaeFalecidaDesconhecida)
Me.FlowLayoutPanel12.Location = New System.Drawing.Point(9, 12)
Me.FlowLayoutPanel12.Name = "FlowLayoutPanel12"
Me.FlowLayoutPanel12.Size = New System.Drawing.Size(922, 22)
Me.FlowLayoutPanel12.TabIndex = 0
Me.FlowLayoutPanel12.WrapContents = False
'
'ckbMaeFalecidaDesconhecida
'
Me.ckbMaeFalecidaDesconhecida.ForeColor = System.Drawing.Color.DimGray
Me.ckbMaeFalecidaDesconhecida.Location = New System.Drawing.Point(3, 3)
Me.ckbMaeFalecidaDesconhecida.Margin = New Gizmox.WebGUI.Forms.Padding(791, 0, 0, 0)
Me.ckbMaeFalecidaDesconhecida.Name = "ckbMaeFalecidaDesconhecida"
Me.ckbMaeFalecidaDesconhecida.Size = New System.Drawing.Size(139, 24)
Me.ckbMaeFalecidaDesconhecida.TabIndex = 0
Me.ckbMaeFalecidaDesconhecida.Text = "Faleceu / Desconhecido"
'
'FlowLayoutPanel7
'
Me.FlowLayoutPanel7.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dashed
Me.FlowLayoutPanel7.Controls.Add(Label11)
Me.FlowLayoutPanel7.Controls.Add(Me.txtCorreioElectronicoMae)
Me.FlowLayoutPanel7.Controls.Add(Label26)
Me.FlowLayoutPanel7.Controls.Add(Me.txtCorreioElectronicoMaeInst)
Me.FlowLayoutPanel7.Location = New System.Drawing.Point(9, 161)
Me.FlowLayoutPanel7.Name = "FlowLayoutPanel7"
Me.FlowLayoutPanel7.Size = New System.Drawing.Size(922, 22)
Me.FlowLayoutPanel7.TabIndex = 5
Me.FlowLayoutPanel7.WrapContents = False
'
'txtCorreioElectronicoMae
'
Me.txtCorreioElectronicoMae.AllowDrag = False
Me.txtCorreioElectronicoMae.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.txtCorreioElectronicoMae.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
Me.txtCorreioElectronicoMae.ForeColor = System.Drawing.Color.DimGray
Me.txtCorreioElectronicoMae.Location = New System.Drawing.Point(147, 3)
Me.txtCorreioElectronicoMae.Name = "txtCorreioElectronicoMae"
Me.txtCorreioElectronicoMae.Size = New System.Drawing.Size(291, 21)
Me.txtCorreioElectronicoMae.TabIndex = 0
'
'txtCorreioElectronicoMaeInst
'
Me.txtCorreioElectronicoMaeInst.AllowDrag = False
Me.txtCorreioElectronicoMaeInst.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.txtCorreioElectronicoMaeInst.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
Me.txtCorreioElectronicoMaeInst.ForeColor = System.Drawing.Color.DimGray
Me.txtCorreioElectronicoMaeInst.Location = New System.Drawing.Point(620, 3)
Me.txtCorreioElectronicoMaeInst.Name = "txtCorreioElectronicoMaeInst"
Me.txtCorreioElectronicoMaeInst.Size = New System.Drawing.Size(291, 21)
Me.txtCorreioElectronicoMaeInst.TabIndex = 0
'
'FlowLayoutPanel11
'
Me.FlowLayoutPanel11.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dashed
Me.FlowLayoutPanel11.Controls.Add(Label18)
Me.FlowLayoutPanel11.Controls.Add(Me.txtNomeMae)
Me.FlowLayoutPanel11.Controls.Add(Label19)
Me.FlowLayoutPanel11.Controls.Add(Me.txtTelefoneMae)
Me.FlowLayoutPanel11.Controls.Add(Label20)
Me.FlowLayoutPanel11.Controls.Add(Me.txtTelemovelMae)
Me.FlowLayoutPanel11.Location = New System.Drawing.Point(9, 41)
Me.FlowLayoutPanel11.Name = "FlowLayoutPanel11"
Me.FlowLayoutPanel11.Size = New System.Drawing.Size(922, 22)
Me.FlowLayoutPanel11.TabIndex = 1
Me.FlowLayoutPanel11.WrapContents = False
'
'txtNomeMae
'
Me.txtNomeMae.AllowDrag = False
Me.txtNomeMae.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.txtNomeMae.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
Me.txtNomeMae.ForeColor = System.Drawing.Color.DimGray
Me.txtNomeMae.Location = New System.Drawing.Point(51, 3)
Me.txtNomeMae.Name = "txtNomeMae"
Me.txtNomeMae.Size = New System.Drawing.Size(502, 21)
Me.txtNomeMae.TabIndex = 0
'
'txtTelefoneMae
'
Me.txtTelefoneMae.AllowDrag = False
Me.txtTelefoneMae.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.txtTelefoneMae.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
Me.txtTelefoneMae.ForeColor = System.Drawing.Color.DimGray
Me.txtTelefoneMae.Location = New System.Drawing.Point(629, 3)
Me.txtTelefoneMae.Name = "txtTelefoneMae"
Me.txtTelefoneMae.Size = New System.Drawing.Size(100, 21)
Me.txtTelefoneMae.TabIndex = 0
Me.txtTelefoneMae.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
'
'txtTelemovelMae
'
Me.txtTelemovelMae.AllowDrag = False
Me.txtTelemovelMae.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.txtTelemovelMae.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
Me.txtTelemovelMae.ForeColor = System.Drawing.Color.DimGray
Me.txtTelemovelMae.Location = New System.Drawing.Point(805, 3)
Me.txtTelemovelMae.Name = "txtTelemovelMae"
Me.txtTelemovelMae.Size = New System.Drawing.Size(100, 21)
Me.txtTelemovelMae.TabIndex = 0
Me.txtTelemovelMae.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
'
'FlowLayoutPanel8
'
Me.FlowLayoutPanel8.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dashed
Me.FlowLayoutPanel8.Controls.Add(Label12)
Me.FlowLayoutPanel8.Controls.Add(Me.cmbProfissaoMae)
Me.FlowLayoutPanel8.Controls.Add(Me.btProcurarProfissaoMae)
Me.FlowLayoutPanel8.Controls.Add(Label13)
Me.FlowLayoutPanel8.Controls.Add(Me.cmbSituacaoEmpregoMae)
Me.FlowLayoutPanel8.Location = New System.Drawing.Point(9, 131)
Me.FlowLayoutPanel8.Name = "FlowLayoutPanel8"
Me.FlowLayoutPanel8.Size = New System.Drawing.Size(922, 22)
Me.FlowLayoutPanel8.TabIndex = 4
Me.FlowLayoutPanel8.WrapContents = False
'
'cmbProfissaoMae
'
Me.cmbProfissaoMae.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.cmbProfissaoMae.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
Me.cmbProfissaoMae.ForeColor = System.Drawing.Color.DimGray
Me.cmbProfissaoMae.Location = New System.Drawing.Point(86, 3)
Me.cmbProfissaoMae.Name = "cmbProfissaoMae"
Me.cmbProfissaoMae.Size = New System.Drawing.Size(437, 21)
Me.cmbProfissaoMae.TabIndex = 0
'
'btProcurarProfissaoMae
'
Me.btProcurarProfissaoMae.BackColor = System.Drawing.Color.White
Me.btProcurarProfissaoMae.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.btProcurarProfissaoMae.ForeColor = System.Drawing.Color.Blue
Me.btProcurarProfissaoMae.Location = New System.Drawing.Point(529, 3)
Me.btProcurarProfissaoMae.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
Me.btProcurarProfissaoMae.Name = "btProcurarProfissaoMae"
Me.btProcurarProfissaoMae.Size = New System.Drawing.Size(23, 21)
Me.btProcurarProfissaoMae.TabIndex = 0
Me.btProcurarProfissaoMae.Text = "?"
Me.ToolTip1.SetToolTip(Me.btProcurarProfissaoMae, "Seleccionar Profissão")
'
'cmbSituacaoEmpregoMae
'
Me.cmbSituacaoEmpregoMae.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.cmbSituacaoEmpregoMae.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
Me.cmbSituacaoEmpregoMae.ForeColor = System.Drawing.Color.DimGray
Me.cmbSituacaoEmpregoMae.Location = New System.Drawing.Point(639, 3)
Me.cmbSituacaoEmpregoMae.Name = "cmbSituacaoEmpregoMae"
Me.cmbSituacaoEmpregoMae.Size = New System.Drawing.Size(271, 21)
Me.cmbSituacaoEmpregoMae.TabIndex = 0
'
'FlowLayoutPanel10
'
Me.FlowLayoutPanel10.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dashed
Me.FlowLayoutPanel10.Controls.Add(Label16)
Me.FlowLayoutPanel10.Controls.Add(Me.cmbNaturalidadeMae)
Me.FlowLayoutPanel10.Controls.Add(Label17)
Me.FlowLayoutPanel10.Controls.Add(Me.cmbNacionalidadeMae)
Me.FlowLayoutPanel10.Location = New System.Drawing.Point(9, 71)
Me.FlowLayoutPanel10.Name = "FlowLayoutPanel10"
Me.FlowLayoutPanel10.Size = New System.Drawing.Size(922, 22)
Me.FlowLayoutPanel10.TabIndex = 2
Me.FlowLayoutPanel10.WrapContents = False
'
'cmbNaturalidadeMae
'
Me.cmbNaturalidadeMae.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.cmbNaturalidadeMae.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
Me.cmbNaturalidadeMae.ForeColor = System.Drawing.Color.DimGray
Me.cmbNaturalidadeMae.Location = New System.Drawing.Point(86, 3)
Me.cmbNaturalidadeMae.Name = "cmbNaturalidadeMae"
Me.cmbNaturalidadeMae.Size = New System.Drawing.Size(307, 21)
Me.cmbNaturalidadeMae.TabIndex = 0
'
'cmbNacionalidadeMae
'
Me.cmbNacionalidadeMae.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.cmbNacionalidadeMae.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
Me.cmbNacionalidadeMae.ForeColor = System.Drawing.Color.DimGray
Me.cmbNacionalidadeMae.Location = New System.Drawing.Point(495, 3)
Me.cmbNacionalidadeMae.Name = "cmbNacionalidadeMae"
Me.cmbNacionalidadeMae.Size = New System.Drawing.Size(308, 21)
Me.cmbNacionalidadeMae.TabIndex = 0
'
'FlowLayoutPanel9
'
Me.FlowLayoutPanel9.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dashed
Me.FlowLayoutPanel9.Controls.Add(Label14)
Me.FlowLayoutPanel9.Controls.Add(Me.txtNIFMae)
Me.FlowLayoutPanel9.Controls.Add(Label15)
Me.FlowLayoutPanel9.Controls.Add(Me.cmbFormacaoAcademicaMae)
Me.FlowLayoutPanel9.Location = New System.Drawing.Point(9, 101)
Me.FlowLayoutPanel9.Name = "FlowLayoutPanel9"
Me.FlowLayoutPanel9.Size = New System.Drawing.Size(922, 22)
Me.FlowLayoutPanel9.TabIndex = 3
Me.FlowLayoutPanel9.WrapContents = False
'
'txtNIFMae
'
Me.txtNIFMae.AllowDrag = False
Me.txtNIFMae.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.txtNIFMae.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
Me.txtNIFMae.ForeColor = System.Drawing.Color.DimGray
Me.txtNIFMae.Location = New System.Drawing.Point(51, 3)
Me.txtNIFMae.Name = "txtNIFMae"
Me.txtNIFMae.Size = New System.Drawing.Size(100, 21)
Me.txtNIFMae.TabIndex = 0
Me.txtNIFMae.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
'
'cmbFormacaoAcademicaMae
'
Me.cmbFormacaoAcademicaMae.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
Me.cmbFormacaoAcademicaMae.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
Me.cmbFormacaoAcademicaMae.ForeColor = System.Drawing.Color.DimGray
Me.cmbFormacaoAcademicaMae.Location = New System.Drawing.Point(284, 3)
Me.cmbFormacaoAcademicaMae.Name = "cmbFormacaoAcademicaMae"
Me.cmbFormacaoAcademicaMae.Size = New System.Drawing.Size(581, 21)
Me.cmbFormacaoAcademicaMae.TabIndex = 0
'
'RegistoFiliacaoAluno
'
Me.Controls.Add(Me.grpMae)
Me.Controls.Add(Me.grpPai)
Me.Size = New System.Drawing.Size(950, 543)
Me.grpPai.ResumeLayout(False)
Me.pnlPai.ResumeLayout(False)
Me.FlowLayoutPanel13.ResumeLayout(False)
Me.FlowLayoutPanel1.ResumeLayout(False)
Me.FlowLayoutPanel6.ResumeLayout(False)
Me.FlowLayoutPanel2.ResumeLayout(False)
Me.FlowLayoutPanel5.ResumeLayout(False)
Me.FlowLayoutPanel3.ResumeLayout(False)
Me.FlowLayoutPanel4.ResumeLayout(False)
Me.grpMae.ResumeLayout(False)
Me.pnlMae.ResumeLayout(False)
Me.FlowLayoutPanel14.ResumeLayout(False)
Me.FlowLayoutPanel12.ResumeLayout(False)
Me.FlowLayoutPanel7.ResumeLayout(False)
Me.FlowLayoutPanel11.ResumeLayout(False)
Me.FlowLayoutPanel8.ResumeLayout(False)
Me.FlowLayoutPanel10.ResumeLayout(False)
Me.FlowLayoutPanel9.ResumeLayout(False)
Me.ResumeLayout(False)

End Sub
    Friend WithEvents grpPai As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel1 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel6 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel5 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel4 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel3 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel2 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents txtNIFPai As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents cmbFormacaoAcademicaPai As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents cmbNaturalidadePai As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents cmbNacionalidadePai As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents txtNomePai As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtTelefonePai As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtTelemovelPai As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents ckbPaiFalecidoDesconhecido As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents txtCorreioElectronicoPai As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents cmbProfissaoPai As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents btProcurarProfissao As Gizmox.WebGUI.Forms.Button
    Friend WithEvents cmbSituacaoEmpregoPai As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents grpMae As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel7 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents txtCorreioElectronicoMae As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents FlowLayoutPanel8 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents cmbProfissaoMae As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents btProcurarProfissaoMae As Gizmox.WebGUI.Forms.Button
    Friend WithEvents cmbSituacaoEmpregoMae As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents FlowLayoutPanel9 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents txtNIFMae As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents cmbFormacaoAcademicaMae As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents FlowLayoutPanel10 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents cmbNaturalidadeMae As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents cmbNacionalidadeMae As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents FlowLayoutPanel11 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents txtNomeMae As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtTelefoneMae As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtTelemovelMae As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents FlowLayoutPanel12 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents ckbMaeFalecidaDesconhecida As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents pnlPai As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents pnlMae As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents FlowLayoutPanel13 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel14 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents cmbTipoIdentPai As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents cmbTipoIdentMae As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents msktxtNasciPai As Gizmox.WebGUI.Forms.Label
    Friend WithEvents txtDocIdentPai As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents rbtSexoFemininoPai As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtSexoMasculinoPai As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents msktxtNasciMae As Gizmox.WebGUI.Forms.Label
    Friend WithEvents txtDocIdentMae As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents rbtSexoFemininoMae As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtSexoMasculinoMae As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents txtCorreioElectronicoPaiInst As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtCorreioElectronicoMaeInst As Gizmox.WebGUI.Forms.TextBox
End Class
