<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DadosConfiguracoes
    Inherits Gizmox.WebGUI.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim Label1 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label3 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label4 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label9 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label8 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label7 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label10 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label13 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label14 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label15 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label16 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label2 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Me.GroupBox2 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.TableLayoutPanel3 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.rbtSumarioObrigatorio_Nao = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtSumarioObrigatorio_Sim = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtProfessorApagaFaltas_Nao = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtProfessorApagaFaltas_Sim = New Gizmox.WebGUI.Forms.RadioButton()
        Me.GroupBox3 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.TableLayoutPanel4 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.Panel4 = New Gizmox.WebGUI.Forms.Panel()
        Me.txtDiasSumarioMaximo = New Gizmox.WebGUI.Forms.TextBox()
        Me.btGamaIPs = New Gizmox.WebGUI.Forms.Button()
        Me.rbtIPSumarioSim = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtProfessorApagaSumarios_Sim = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtSumHorarioSim = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtSumHorarioNao = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtProfessorApagaSumarios_Nao = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtIPSumarioNao = New Gizmox.WebGUI.Forms.RadioButton()
        Me.GroupBox7 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.TableLayoutPanel8 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.txtPasswordSMTP = New Gizmox.WebGUI.Forms.TextBox()
        Me.ckbSSL = New Gizmox.WebGUI.Forms.CheckBox()
        Me.txtLoginSMTP = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtPorta = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtServidorSMTP = New Gizmox.WebGUI.Forms.TextBox()
        Me.GroupBox6 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.TableLayoutPanel6 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.ckbUsoGestRecP = New Gizmox.WebGUI.Forms.CheckBox()
        Me.ckbUsoGestRec = New Gizmox.WebGUI.Forms.CheckBox()
        Me.GroupBox10 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.TableLayoutPanel7 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.FlowLayoutPanel18 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Me.chkSige3 = New Gizmox.WebGUI.Forms.CheckBox()
        Me.txtWebServiceSIGE = New Gizmox.WebGUI.Forms.TextBox()
        Me.chkSige2 = New Gizmox.WebGUI.Forms.CheckBox()
        Me.GroupBox1 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.TableLayoutPanel2 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.ckbOrdenarPautasAlfabeticamente = New Gizmox.WebGUI.Forms.CheckBox()
        Me.rbtNumeroPauta_NumeroNaTurma = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtNumeroPauta_Processo = New Gizmox.WebGUI.Forms.RadioButton()
        Me.btGravar = New Gizmox.WebGUI.Forms.Button()
        Me.GroupBox4 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.TableLayoutPanel5 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.ckbNotasExames = New Gizmox.WebGUI.Forms.CheckBox()
        Me.ckbAvalNegativas = New Gizmox.WebGUI.Forms.CheckBox()
        Me.FlowLayoutPanel2 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.FlowLayoutPanel1 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Me.Panel2 = New Gizmox.WebGUI.Forms.Panel()
        Me.TableLayoutPanel10 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.TableLayoutPanel12 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.TableLayoutPanel13 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.TableLayoutPanel14 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.TableLayoutPanel9 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.FlowLayoutPanel18.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(0, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(275, 25)
        Label1.TabIndex = 0
        Label1.Text = "O número nas pautas deve ser:"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Label3.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(0, 44)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(275, 25)
        Label3.TabIndex = 0
        Label3.Text = "Sumário obrigatório?"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Label4.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Label4.ForeColor = System.Drawing.Color.DimGray
        Label4.Location = New System.Drawing.Point(27, 0)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(160, 25)
        Label4.TabIndex = 0
        Label4.Text = "(0 - sem limite de dias)"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Label9.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Label9.ForeColor = System.Drawing.Color.Blue
        Label9.Location = New System.Drawing.Point(0, 100)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(317, 25)
        Label9.TabIndex = 0
        Label9.Text = "Password SMTP"
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Label8.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Label8.ForeColor = System.Drawing.Color.Blue
        Label8.Location = New System.Drawing.Point(0, 50)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(317, 25)
        Label8.TabIndex = 0
        Label8.Text = "Login SMTP"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Label7.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Label7.ForeColor = System.Drawing.Color.Blue
        Label7.Location = New System.Drawing.Point(0, 0)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(317, 25)
        Label7.TabIndex = 0
        Label7.Text = "Servidor de SMTP"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Label10.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Label10.ForeColor = System.Drawing.Color.Blue
        Label10.Location = New System.Drawing.Point(0, 25)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(272, 25)
        Label10.TabIndex = 0
        Label10.Text = "O professor apaga sumários?"
        Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Label13.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Label13.ForeColor = System.Drawing.Color.Blue
        Label13.Location = New System.Drawing.Point(0, 0)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(272, 25)
        Label13.TabIndex = 0
        Label13.Text = "Limite máximo de dias para poder fazer sumários :"
        Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Label14.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Label14.ForeColor = System.Drawing.Color.Blue
        Label14.Location = New System.Drawing.Point(0, 50)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(272, 25)
        Label14.TabIndex = 0
        Label14.Text = "Validar IP's para sumários?"
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Label15.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Label15.ForeColor = System.Drawing.Color.Blue
        Label15.Location = New System.Drawing.Point(0, 75)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(272, 25)
        Label15.TabIndex = 0
        Label15.Text = "Sumários pelo Horário?"
        Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Label16.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Label16.ForeColor = System.Drawing.Color.Blue
        Label16.Location = New System.Drawing.Point(0, 0)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(275, 25)
        Label16.TabIndex = 0
        Label16.Text = "O professor apaga faltas?"
        Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Label2.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(327, 0)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(137, 25)
        Label2.TabIndex = 0
        Label2.Text = "Porta"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox2.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(0, 86)
        Me.GroupBox2.Margin = New Gizmox.WebGUI.Forms.Padding(0, 0, 0, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(470, 76)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Faltas  "
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel14, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel1, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Label3, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Label16, 0, 0)
        Me.TableLayoutPanel3.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(464, 50)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'rbtSumarioObrigatorio_Nao
        '
        Me.rbtSumarioObrigatorio_Nao.Anchor = CType((((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom) Or Gizmox.WebGUI.Forms.AnchorStyles.Left) Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.rbtSumarioObrigatorio_Nao.Checked = True
        Me.rbtSumarioObrigatorio_Nao.ForeColor = System.Drawing.Color.DimGray
        Me.rbtSumarioObrigatorio_Nao.Location = New System.Drawing.Point(94, 0)
        Me.rbtSumarioObrigatorio_Nao.Name = "rbtSumarioObrigatorio_Nao"
        Me.rbtSumarioObrigatorio_Nao.Size = New System.Drawing.Size(90, 25)
        Me.rbtSumarioObrigatorio_Nao.TabIndex = 0
        Me.rbtSumarioObrigatorio_Nao.Text = "Não"
        '
        'rbtSumarioObrigatorio_Sim
        '
        Me.rbtSumarioObrigatorio_Sim.Anchor = CType((((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom) Or Gizmox.WebGUI.Forms.AnchorStyles.Left) Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.rbtSumarioObrigatorio_Sim.ForeColor = System.Drawing.Color.DimGray
        Me.rbtSumarioObrigatorio_Sim.Location = New System.Drawing.Point(0, 0)
        Me.rbtSumarioObrigatorio_Sim.Name = "rbtSumarioObrigatorio_Sim"
        Me.rbtSumarioObrigatorio_Sim.Size = New System.Drawing.Size(89, 25)
        Me.rbtSumarioObrigatorio_Sim.TabIndex = 0
        Me.rbtSumarioObrigatorio_Sim.Text = "Sim"
        '
        'rbtProfessorApagaFaltas_Nao
        '
        Me.rbtProfessorApagaFaltas_Nao.Anchor = CType((((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom) Or Gizmox.WebGUI.Forms.AnchorStyles.Left) Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.rbtProfessorApagaFaltas_Nao.ForeColor = System.Drawing.Color.DimGray
        Me.rbtProfessorApagaFaltas_Nao.Location = New System.Drawing.Point(94, 0)
        Me.rbtProfessorApagaFaltas_Nao.Name = "rbtProfessorApagaFaltas_Nao"
        Me.rbtProfessorApagaFaltas_Nao.Size = New System.Drawing.Size(90, 25)
        Me.rbtProfessorApagaFaltas_Nao.TabIndex = 0
        Me.rbtProfessorApagaFaltas_Nao.Text = "Não"
        '
        'rbtProfessorApagaFaltas_Sim
        '
        Me.rbtProfessorApagaFaltas_Sim.Anchor = CType((((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom) Or Gizmox.WebGUI.Forms.AnchorStyles.Left) Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.rbtProfessorApagaFaltas_Sim.ForeColor = System.Drawing.Color.DimGray
        Me.rbtProfessorApagaFaltas_Sim.Location = New System.Drawing.Point(0, 0)
        Me.rbtProfessorApagaFaltas_Sim.Name = "rbtProfessorApagaFaltas_Sim"
        Me.rbtProfessorApagaFaltas_Sim.Size = New System.Drawing.Size(89, 25)
        Me.rbtProfessorApagaFaltas_Sim.TabIndex = 0
        Me.rbtProfessorApagaFaltas_Sim.Text = "Sim"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBox3.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(0, 172)
        Me.GroupBox3.Margin = New Gizmox.WebGUI.Forms.Padding(0, 0, 0, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(470, 126)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Sumários  "
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel10, 2, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel12, 2, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel13, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel4, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Label15, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Label14, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Label10, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Label13, 0, 0)
        Me.TableLayoutPanel4.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 4
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(464, 100)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtDiasSumarioMaximo)
        Me.Panel4.Controls.Add(Label4)
        Me.Panel4.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(277, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(187, 25)
        Me.Panel4.TabIndex = 2
        '
        'txtDiasSumarioMaximo
        '
        Me.txtDiasSumarioMaximo.AllowDrag = False
        Me.txtDiasSumarioMaximo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtDiasSumarioMaximo.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtDiasSumarioMaximo.ForeColor = System.Drawing.Color.DimGray
        Me.txtDiasSumarioMaximo.Location = New System.Drawing.Point(0, 2)
        Me.txtDiasSumarioMaximo.Margin = New Gizmox.WebGUI.Forms.Padding(0)
        Me.txtDiasSumarioMaximo.MaxLength = 2
        Me.txtDiasSumarioMaximo.Name = "txtDiasSumarioMaximo"
        Me.txtDiasSumarioMaximo.Size = New System.Drawing.Size(22, 19)
        Me.txtDiasSumarioMaximo.TabIndex = 0
        Me.txtDiasSumarioMaximo.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'btGamaIPs
        '
        Me.btGamaIPs.BackColor = System.Drawing.Color.White
        Me.btGamaIPs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGamaIPs.ForeColor = System.Drawing.Color.Blue
        Me.btGamaIPs.Location = New System.Drawing.Point(54, 0)
        Me.btGamaIPs.Name = "btGamaIPs"
        Me.btGamaIPs.Size = New System.Drawing.Size(20, 20)
        Me.btGamaIPs.TabIndex = 0
        Me.btGamaIPs.Text = "Ip"
        Me.ToolTip1.SetToolTip(Me.btGamaIPs, "Configurar Gama de IP's")
        '
        'rbtIPSumarioSim
        '
        Me.rbtIPSumarioSim.Anchor = CType((((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom) Or Gizmox.WebGUI.Forms.AnchorStyles.Left) Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.rbtIPSumarioSim.ForeColor = System.Drawing.Color.DimGray
        Me.rbtIPSumarioSim.Location = New System.Drawing.Point(0, 0)
        Me.rbtIPSumarioSim.Name = "rbtIPSumarioSim"
        Me.rbtIPSumarioSim.Size = New System.Drawing.Size(54, 25)
        Me.rbtIPSumarioSim.TabIndex = 0
        Me.rbtIPSumarioSim.Text = "Sim"
        '
        'rbtProfessorApagaSumarios_Sim
        '
        Me.rbtProfessorApagaSumarios_Sim.Anchor = CType((((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom) Or Gizmox.WebGUI.Forms.AnchorStyles.Left) Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.rbtProfessorApagaSumarios_Sim.ForeColor = System.Drawing.Color.DimGray
        Me.rbtProfessorApagaSumarios_Sim.Location = New System.Drawing.Point(0, 0)
        Me.rbtProfessorApagaSumarios_Sim.Name = "rbtProfessorApagaSumarios_Sim"
        Me.rbtProfessorApagaSumarios_Sim.Size = New System.Drawing.Size(91, 25)
        Me.rbtProfessorApagaSumarios_Sim.TabIndex = 0
        Me.rbtProfessorApagaSumarios_Sim.Text = "Sim"
        '
        'rbtSumHorarioSim
        '
        Me.rbtSumHorarioSim.Anchor = CType((((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom) Or Gizmox.WebGUI.Forms.AnchorStyles.Left) Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.rbtSumHorarioSim.ForeColor = System.Drawing.Color.DimGray
        Me.rbtSumHorarioSim.Location = New System.Drawing.Point(0, 0)
        Me.rbtSumHorarioSim.Name = "rbtSumHorarioSim"
        Me.rbtSumHorarioSim.Size = New System.Drawing.Size(91, 25)
        Me.rbtSumHorarioSim.TabIndex = 0
        Me.rbtSumHorarioSim.Text = "Sim"
        '
        'rbtSumHorarioNao
        '
        Me.rbtSumHorarioNao.Anchor = CType((((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom) Or Gizmox.WebGUI.Forms.AnchorStyles.Left) Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.rbtSumHorarioNao.Checked = True
        Me.rbtSumHorarioNao.ForeColor = System.Drawing.Color.DimGray
        Me.rbtSumHorarioNao.Location = New System.Drawing.Point(96, 0)
        Me.rbtSumHorarioNao.Name = "rbtSumHorarioNao"
        Me.rbtSumHorarioNao.Size = New System.Drawing.Size(91, 25)
        Me.rbtSumHorarioNao.TabIndex = 0
        Me.rbtSumHorarioNao.Text = "Não"
        '
        'rbtProfessorApagaSumarios_Nao
        '
        Me.rbtProfessorApagaSumarios_Nao.Anchor = CType((((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom) Or Gizmox.WebGUI.Forms.AnchorStyles.Left) Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.rbtProfessorApagaSumarios_Nao.ForeColor = System.Drawing.Color.DimGray
        Me.rbtProfessorApagaSumarios_Nao.Location = New System.Drawing.Point(96, 0)
        Me.rbtProfessorApagaSumarios_Nao.Name = "rbtProfessorApagaSumarios_Nao"
        Me.rbtProfessorApagaSumarios_Nao.Size = New System.Drawing.Size(91, 25)
        Me.rbtProfessorApagaSumarios_Nao.TabIndex = 0
        Me.rbtProfessorApagaSumarios_Nao.Text = "Não"
        '
        'rbtIPSumarioNao
        '
        Me.rbtIPSumarioNao.Anchor = CType((((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom) Or Gizmox.WebGUI.Forms.AnchorStyles.Left) Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.rbtIPSumarioNao.ForeColor = System.Drawing.Color.DimGray
        Me.rbtIPSumarioNao.Location = New System.Drawing.Point(95, 0)
        Me.rbtIPSumarioNao.Name = "rbtIPSumarioNao"
        Me.rbtIPSumarioNao.Size = New System.Drawing.Size(92, 25)
        Me.rbtIPSumarioNao.TabIndex = 0
        Me.rbtIPSumarioNao.Text = "Não"
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.GroupBox7.Controls.Add(Me.TableLayoutPanel8)
        Me.GroupBox7.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(0, 566)
        Me.GroupBox7.Margin = New Gizmox.WebGUI.Forms.Padding(0, 0, 0, 10)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(470, 176)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = " Conta de Email  "
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TableLayoutPanel8.ColumnCount = 3
        Me.TableLayoutPanel8.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.txtPasswordSMTP, 0, 5)
        Me.TableLayoutPanel8.Controls.Add(Label9, 0, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.ckbSSL, 2, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.txtLoginSMTP, 0, 3)
        Me.TableLayoutPanel8.Controls.Add(Label8, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.txtPorta, 2, 1)
        Me.TableLayoutPanel8.Controls.Add(Label2, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.txtServidorSMTP, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Label7, 0, 0)
        Me.TableLayoutPanel8.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 6
        Me.TableLayoutPanel8.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(464, 150)
        Me.TableLayoutPanel8.TabIndex = 1
        '
        'txtPasswordSMTP
        '
        Me.txtPasswordSMTP.AllowDrag = False
        Me.txtPasswordSMTP.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.txtPasswordSMTP.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtPasswordSMTP.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtPasswordSMTP.ForeColor = System.Drawing.Color.DimGray
        Me.txtPasswordSMTP.Location = New System.Drawing.Point(0, 125)
        Me.txtPasswordSMTP.Margin = New Gizmox.WebGUI.Forms.Padding(0)
        Me.txtPasswordSMTP.Name = "txtPasswordSMTP"
        Me.txtPasswordSMTP.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordSMTP.Size = New System.Drawing.Size(317, 20)
        Me.txtPasswordSMTP.TabIndex = 0
        '
        'ckbSSL
        '
        Me.ckbSSL.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.ckbSSL.Location = New System.Drawing.Point(327, 75)
        Me.ckbSSL.Name = "ckbSSL"
        Me.ckbSSL.Size = New System.Drawing.Size(137, 25)
        Me.ckbSSL.TabIndex = 0
        Me.ckbSSL.Text = "SSL"
        '
        'txtLoginSMTP
        '
        Me.txtLoginSMTP.AllowDrag = False
        Me.txtLoginSMTP.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.txtLoginSMTP.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtLoginSMTP.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtLoginSMTP.ForeColor = System.Drawing.Color.DimGray
        Me.txtLoginSMTP.Location = New System.Drawing.Point(0, 75)
        Me.txtLoginSMTP.Margin = New Gizmox.WebGUI.Forms.Padding(0)
        Me.txtLoginSMTP.Name = "txtLoginSMTP"
        Me.txtLoginSMTP.Size = New System.Drawing.Size(317, 20)
        Me.txtLoginSMTP.TabIndex = 0
        '
        'txtPorta
        '
        Me.txtPorta.AllowDrag = False
        Me.txtPorta.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.txtPorta.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtPorta.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtPorta.ForeColor = System.Drawing.Color.DimGray
        Me.txtPorta.Location = New System.Drawing.Point(327, 25)
        Me.txtPorta.Margin = New Gizmox.WebGUI.Forms.Padding(0)
        Me.txtPorta.Name = "txtPorta"
        Me.txtPorta.Size = New System.Drawing.Size(137, 20)
        Me.txtPorta.TabIndex = 0
        '
        'txtServidorSMTP
        '
        Me.txtServidorSMTP.AllowDrag = False
        Me.txtServidorSMTP.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.txtServidorSMTP.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtServidorSMTP.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtServidorSMTP.ForeColor = System.Drawing.Color.DimGray
        Me.txtServidorSMTP.Location = New System.Drawing.Point(0, 25)
        Me.txtServidorSMTP.Margin = New Gizmox.WebGUI.Forms.Padding(0)
        Me.txtServidorSMTP.Name = "txtServidorSMTP"
        Me.txtServidorSMTP.Size = New System.Drawing.Size(317, 20)
        Me.txtServidorSMTP.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TableLayoutPanel6)
        Me.GroupBox6.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(0, 394)
        Me.GroupBox6.Margin = New Gizmox.WebGUI.Forms.Padding(0, 0, 0, 10)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(470, 76)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = " Programa GestRec/GestRecP  "
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.ckbUsoGestRecP, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.ckbUsoGestRec, 0, 0)
        Me.TableLayoutPanel6.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(464, 50)
        Me.TableLayoutPanel6.TabIndex = 1
        '
        'ckbUsoGestRecP
        '
        Me.ckbUsoGestRecP.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.ckbUsoGestRecP.ForeColor = System.Drawing.Color.DimGray
        Me.ckbUsoGestRecP.Location = New System.Drawing.Point(0, 50)
        Me.ckbUsoGestRecP.Name = "ckbUsoGestRecP"
        Me.ckbUsoGestRecP.Size = New System.Drawing.Size(464, 25)
        Me.ckbUsoGestRecP.TabIndex = 0
        Me.ckbUsoGestRecP.Text = "Utiliza GestRecP/Inovar Pessoal"
        '
        'ckbUsoGestRec
        '
        Me.ckbUsoGestRec.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.ckbUsoGestRec.ForeColor = System.Drawing.Color.DimGray
        Me.ckbUsoGestRec.Location = New System.Drawing.Point(0, 0)
        Me.ckbUsoGestRec.Name = "ckbUsoGestRec"
        Me.ckbUsoGestRec.Size = New System.Drawing.Size(464, 25)
        Me.ckbUsoGestRec.TabIndex = 0
        Me.ckbUsoGestRec.Text = "Utiliza GestRec"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.TableLayoutPanel7)
        Me.GroupBox10.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox10.Location = New System.Drawing.Point(0, 480)
        Me.GroupBox10.Margin = New Gizmox.WebGUI.Forms.Padding(0, 0, 0, 10)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(470, 76)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = " Programa S.I.G.E.  "
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.FlowLayoutPanel18, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.chkSige2, 0, 0)
        Me.TableLayoutPanel7.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(464, 50)
        Me.TableLayoutPanel7.TabIndex = 1
        '
        'FlowLayoutPanel18
        '
        Me.FlowLayoutPanel18.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel18.Controls.Add(Me.chkSige3)
        Me.FlowLayoutPanel18.Controls.Add(Me.txtWebServiceSIGE)
        Me.FlowLayoutPanel18.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.FlowLayoutPanel18.Location = New System.Drawing.Point(0, 81)
        Me.FlowLayoutPanel18.Name = "FlowLayoutPanel18"
        Me.FlowLayoutPanel18.Size = New System.Drawing.Size(464, 25)
        Me.FlowLayoutPanel18.TabIndex = 0
        Me.FlowLayoutPanel18.WrapContents = False
        '
        'chkSige3
        '
        Me.chkSige3.ForeColor = System.Drawing.Color.DimGray
        Me.chkSige3.Location = New System.Drawing.Point(0, 2)
        Me.chkSige3.Margin = New Gizmox.WebGUI.Forms.Padding(0, 2, 0, 0)
        Me.chkSige3.Name = "chkSige3"
        Me.chkSige3.Size = New System.Drawing.Size(74, 18)
        Me.chkSige3.TabIndex = 0
        Me.chkSige3.Text = "V 3.0"
        '
        'txtWebServiceSIGE
        '
        Me.txtWebServiceSIGE.AllowDrag = False
        Me.txtWebServiceSIGE.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtWebServiceSIGE.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtWebServiceSIGE.ForeColor = System.Drawing.Color.DimGray
        Me.txtWebServiceSIGE.Location = New System.Drawing.Point(77, 3)
        Me.txtWebServiceSIGE.MaxLength = 255
        Me.txtWebServiceSIGE.Name = "txtWebServiceSIGE"
        Me.txtWebServiceSIGE.Size = New System.Drawing.Size(312, 20)
        Me.txtWebServiceSIGE.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtWebServiceSIGE, "Endereço do WebService do SIGE 3.0")
        Me.txtWebServiceSIGE.Visible = False
        '
        'chkSige2
        '
        Me.chkSige2.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.chkSige2.ForeColor = System.Drawing.Color.DimGray
        Me.chkSige2.Location = New System.Drawing.Point(0, 2)
        Me.chkSige2.Margin = New Gizmox.WebGUI.Forms.Padding(0, 2, 0, 0)
        Me.chkSige2.Name = "chkSige2"
        Me.chkSige2.Size = New System.Drawing.Size(464, 23)
        Me.chkSige2.TabIndex = 0
        Me.chkSige2.Text = "V 2.0"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox1.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New Gizmox.WebGUI.Forms.Padding(0, 0, 0, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(470, 76)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Turmas  "
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel9, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ckbOrdenarPautasAlfabeticamente, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Label1, 0, 0)
        Me.TableLayoutPanel2.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(464, 50)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'ckbOrdenarPautasAlfabeticamente
        '
        Me.ckbOrdenarPautasAlfabeticamente.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.ckbOrdenarPautasAlfabeticamente.ForeColor = System.Drawing.Color.DimGray
        Me.ckbOrdenarPautasAlfabeticamente.Location = New System.Drawing.Point(280, 25)
        Me.ckbOrdenarPautasAlfabeticamente.Name = "ckbOrdenarPautasAlfabeticamente"
        Me.ckbOrdenarPautasAlfabeticamente.Size = New System.Drawing.Size(184, 25)
        Me.ckbOrdenarPautasAlfabeticamente.TabIndex = 0
        Me.ckbOrdenarPautasAlfabeticamente.Text = "Ordenar Pautas Alfabeticamente"
        '
        'rbtNumeroPauta_NumeroNaTurma
        '
        Me.rbtNumeroPauta_NumeroNaTurma.Anchor = CType((((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom) Or Gizmox.WebGUI.Forms.AnchorStyles.Left) Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.rbtNumeroPauta_NumeroNaTurma.ForeColor = System.Drawing.Color.DimGray
        Me.rbtNumeroPauta_NumeroNaTurma.Location = New System.Drawing.Point(94, 0)
        Me.rbtNumeroPauta_NumeroNaTurma.Name = "rbtNumeroPauta_NumeroNaTurma"
        Me.rbtNumeroPauta_NumeroNaTurma.Size = New System.Drawing.Size(90, 25)
        Me.rbtNumeroPauta_NumeroNaTurma.TabIndex = 0
        Me.rbtNumeroPauta_NumeroNaTurma.Text = "Número"
        '
        'rbtNumeroPauta_Processo
        '
        Me.rbtNumeroPauta_Processo.Anchor = CType((((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom) Or Gizmox.WebGUI.Forms.AnchorStyles.Left) Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.rbtNumeroPauta_Processo.ForeColor = System.Drawing.Color.DimGray
        Me.rbtNumeroPauta_Processo.Location = New System.Drawing.Point(0, 0)
        Me.rbtNumeroPauta_Processo.Name = "rbtNumeroPauta_Processo"
        Me.rbtNumeroPauta_Processo.Size = New System.Drawing.Size(89, 25)
        Me.rbtNumeroPauta_Processo.TabIndex = 0
        Me.rbtNumeroPauta_Processo.Text = "Processo"
        '
        'btGravar
        '
        Me.btGravar.BackColor = System.Drawing.Color.White
        Me.btGravar.CustomTemplate = "BtGravar_Style"
        Me.btGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGravar.ForeColor = System.Drawing.Color.Blue
        Me.btGravar.Location = New System.Drawing.Point(447, 5)
        Me.btGravar.Name = "btGravar"
        Me.btGravar.Size = New System.Drawing.Size(23, 25)
        Me.btGravar.TabIndex = 0
        Me.btGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGravar, "Gravar Configurações")
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel5)
        Me.GroupBox4.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(0, 308)
        Me.GroupBox4.Margin = New Gizmox.WebGUI.Forms.Padding(0, 0, 0, 10)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(470, 76)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Avaliações"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.ckbNotasExames, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.ckbAvalNegativas, 0, 0)
        Me.TableLayoutPanel5.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(464, 50)
        Me.TableLayoutPanel5.TabIndex = 1
        '
        'ckbNotasExames
        '
        Me.ckbNotasExames.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.ckbNotasExames.ForeColor = System.Drawing.Color.Blue
        Me.ckbNotasExames.Location = New System.Drawing.Point(0, 25)
        Me.ckbNotasExames.Name = "ckbNotasExames"
        Me.ckbNotasExames.Size = New System.Drawing.Size(464, 25)
        Me.ckbNotasExames.TabIndex = 0
        Me.ckbNotasExames.Text = "Permitir aos docentes atribuidos ao exame o lançamento de notas"
        '
        'ckbAvalNegativas
        '
        Me.ckbAvalNegativas.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.ckbAvalNegativas.ForeColor = System.Drawing.Color.Blue
        Me.ckbAvalNegativas.Location = New System.Drawing.Point(0, 0)
        Me.ckbAvalNegativas.Name = "ckbAvalNegativas"
        Me.ckbAvalNegativas.Size = New System.Drawing.Size(464, 25)
        Me.ckbAvalNegativas.TabIndex = 0
        Me.ckbAvalNegativas.Text = "Permitir lançamento de avaliações negativas"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(13, 14)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(441, 18)
        Me.FlowLayoutPanel2.TabIndex = 0
        Me.FlowLayoutPanel2.WrapContents = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox1)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox2)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox3)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox4)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox6)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox10)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox7)
        Me.FlowLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 35)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(494, 1124)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btGravar)
        Me.Panel2.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(494, 35)
        Me.Panel2.TabIndex = 2
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TableLayoutPanel10.ColumnCount = 3
        Me.TableLayoutPanel10.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.rbtSumHorarioSim, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.rbtSumHorarioNao, 2, 0)
        Me.TableLayoutPanel10.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(277, 75)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(187, 25)
        Me.TableLayoutPanel10.TabIndex = 0
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TableLayoutPanel12.ColumnCount = 4
        Me.TableLayoutPanel12.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.btGamaIPs, 1, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.rbtIPSumarioSim, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.rbtIPSumarioNao, 3, 0)
        Me.TableLayoutPanel12.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(277, 50)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 1
        Me.TableLayoutPanel12.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(187, 25)
        Me.TableLayoutPanel12.TabIndex = 0
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TableLayoutPanel13.ColumnCount = 3
        Me.TableLayoutPanel13.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.rbtProfessorApagaSumarios_Sim, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.rbtProfessorApagaSumarios_Nao, 2, 0)
        Me.TableLayoutPanel13.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(277, 25)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 1
        Me.TableLayoutPanel13.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(187, 25)
        Me.TableLayoutPanel13.TabIndex = 0
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TableLayoutPanel14.ColumnCount = 3
        Me.TableLayoutPanel14.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.rbtSumarioObrigatorio_Sim, 0, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.rbtSumarioObrigatorio_Nao, 2, 0)
        Me.TableLayoutPanel14.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(280, 25)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 1
        Me.TableLayoutPanel14.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(184, 25)
        Me.TableLayoutPanel14.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.rbtProfessorApagaFaltas_Sim, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.rbtProfessorApagaFaltas_Nao, 2, 0)
        Me.TableLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(280, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(184, 25)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TableLayoutPanel9.ColumnCount = 3
        Me.TableLayoutPanel9.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.rbtNumeroPauta_Processo, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.rbtNumeroPauta_NumeroNaTurma, 2, 0)
        Me.TableLayoutPanel9.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(280, 0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(184, 25)
        Me.TableLayoutPanel9.TabIndex = 0
        '
        'DadosConfiguracoes
        '
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Panel2)
        Me.Location = New System.Drawing.Point(0, -214)
        Me.Size = New System.Drawing.Size(494, 1159)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.FlowLayoutPanel18.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents rbtNumeroPauta_Processo As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtNumeroPauta_NumeroNaTurma As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents GroupBox2 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel2 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox3 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents GroupBox6 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents GroupBox7 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents rbtSumarioObrigatorio_Sim As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtSumarioObrigatorio_Nao As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents ckbUsoGestRec As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents ckbUsoGestRecP As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents txtPasswordSMTP As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtLoginSMTP As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtServidorSMTP As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents ckbOrdenarPautasAlfabeticamente As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents rbtProfessorApagaSumarios_Sim As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtProfessorApagaSumarios_Nao As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents btGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents txtDiasSumarioMaximo As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents rbtIPSumarioSim As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtIPSumarioNao As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents btGamaIPs As Gizmox.WebGUI.Forms.Button
    Friend WithEvents rbtSumHorarioSim As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtSumHorarioNao As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtProfessorApagaFaltas_Sim As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtProfessorApagaFaltas_Nao As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents GroupBox10 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel18 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents chkSige2 As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents chkSige3 As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents txtWebServiceSIGE As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents GroupBox4 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents ckbAvalNegativas As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents ckbSSL As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents txtPorta As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents ckbNotasExames As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents TableLayoutPanel2 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents Panel4 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents TableLayoutPanel8 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel7 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents FlowLayoutPanel1 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents Panel2 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents TableLayoutPanel14 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel13 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel12 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel10 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel9 As Gizmox.WebGUI.Forms.TableLayoutPanel
End Class
