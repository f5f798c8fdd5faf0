<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DadosEscola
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
    'Do not modify using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New Gizmox.WebGUI.Forms.TableLayoutPanel
        Me.GroupBox1 = New Gizmox.WebGUI.Forms.GroupBox
        Me.FlowLayoutPanel9 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
        Me.cmbNatureza = New Gizmox.WebGUI.Forms.ComboBox
        Me.txtNISS = New Gizmox.WebGUI.Forms.TextBox
        Me.txtCGA = New Gizmox.WebGUI.Forms.TextBox
        Me.FlowLayoutPanel8 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
        Me.txtNIF = New Gizmox.WebGUI.Forms.TextBox
        Me.mkbNIB = New Gizmox.WebGUI.Forms.MaskedTextBox
        Me.txtAlvara = New Gizmox.WebGUI.Forms.TextBox
        Me.mkbDataInicioActividade = New Gizmox.WebGUI.Forms.MaskedTextBox
        Me.FlowLayoutPanel7 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
        Me.cmbDistrito = New Gizmox.WebGUI.Forms.ComboBox
        Me.cmbConcelho = New Gizmox.WebGUI.Forms.ComboBox
        Me.rbtImprimeConcelho = New Gizmox.WebGUI.Forms.RadioButton
        Me.cmbFreguesia = New Gizmox.WebGUI.Forms.ComboBox
        Me.rbtImprimeFreguesia = New Gizmox.WebGUI.Forms.RadioButton
        Me.FlowLayoutPanel6 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
        Me.txtTelefone = New Gizmox.WebGUI.Forms.TextBox
        Me.txtTelemovel = New Gizmox.WebGUI.Forms.TextBox
        Me.txtFax = New Gizmox.WebGUI.Forms.TextBox
        Me.txtEmail = New Gizmox.WebGUI.Forms.TextBox
        Me.FlowLayoutPanel5 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
        Me.txtMoradaEscola = New Gizmox.WebGUI.Forms.TextBox
        Me.txt1ParteCodigoPostalEscola = New Gizmox.WebGUI.Forms.TextBox
        Me.txt2ParteCodigoPostalEscola = New Gizmox.WebGUI.Forms.TextBox
        Me.txtLocalidadeEscola = New Gizmox.WebGUI.Forms.TextBox
        Me.FlowLayoutPanel4 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
        Me.txtNomeEscolaImpressoes = New Gizmox.WebGUI.Forms.TextBox
        Me.FlowLayoutPanel3 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
        Me.cmbEquipaApoioEscolas = New Gizmox.WebGUI.Forms.ComboBox
        Me.cmbDireccaoRegionalEducacao = New Gizmox.WebGUI.Forms.ComboBox
        Me.FlowLayoutPanel2 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
        Me.txtDescricaoPortaria = New Gizmox.WebGUI.Forms.TextBox
        Me.mkbDataPortaria = New Gizmox.WebGUI.Forms.MaskedTextBox
        Me.txtObsPortaria = New Gizmox.WebGUI.Forms.TextBox
        Me.FlowLayoutPanel1 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
        Me.txt1ParteCodigoMISI = New Gizmox.WebGUI.Forms.TextBox
        Me.txt2ParteCodigoMISI = New Gizmox.WebGUI.Forms.TextBox
        Me.txtNumeroCliente = New Gizmox.WebGUI.Forms.TextBox
        Me.GroupBox2 = New Gizmox.WebGUI.Forms.GroupBox
        Me.FlowLayoutPanel11 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
        Me.txtNomeOrgaoGestao = New Gizmox.WebGUI.Forms.TextBox
        Me.rbtOrgaoGestaoFeminino = New Gizmox.WebGUI.Forms.RadioButton
        Me.rbtOrgaoGestaoMasculino = New Gizmox.WebGUI.Forms.RadioButton
        Me.FlowLayoutPanel10 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
        Me.cmbTipoOrgaoGestao = New Gizmox.WebGUI.Forms.ComboBox
        Me.GroupBox3 = New Gizmox.WebGUI.Forms.GroupBox
        Me.FlowLayoutPanel13 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
        Me.txtNomeServicoAdministrativo = New Gizmox.WebGUI.Forms.TextBox
        Me.rbtServicoAdministrativoFeminino = New Gizmox.WebGUI.Forms.RadioButton
        Me.rbtServicoAdministrativoMasculino = New Gizmox.WebGUI.Forms.RadioButton
        Me.FlowLayoutPanel12 = New Gizmox.WebGUI.Forms.FlowLayoutPanel
        Me.cmbTipoServicoAdministrativo = New Gizmox.WebGUI.Forms.ComboBox
        Me.btGravar = New Gizmox.WebGUI.Forms.Button
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip
        Dim Label1 As New Gizmox.WebGUI.Forms.Label
        Dim Label2 As New Gizmox.WebGUI.Forms.Label
        Dim Label3 As New Gizmox.WebGUI.Forms.Label
        Dim Label4 As New Gizmox.WebGUI.Forms.Label
        Dim Label5 As New Gizmox.WebGUI.Forms.Label
        Dim Label6 As New Gizmox.WebGUI.Forms.Label
        Dim Label7 As New Gizmox.WebGUI.Forms.Label
        Dim Label8 As New Gizmox.WebGUI.Forms.Label
        Dim Label9 As New Gizmox.WebGUI.Forms.Label
        Dim Label10 As New Gizmox.WebGUI.Forms.Label
        Dim Label11 As New Gizmox.WebGUI.Forms.Label
        Dim Label12 As New Gizmox.WebGUI.Forms.Label
        Dim Label13 As New Gizmox.WebGUI.Forms.Label
        Dim Label14 As New Gizmox.WebGUI.Forms.Label
        Dim Label15 As New Gizmox.WebGUI.Forms.Label
        Dim Label16 As New Gizmox.WebGUI.Forms.Label
        Dim Label17 As New Gizmox.WebGUI.Forms.Label
        Dim Label18 As New Gizmox.WebGUI.Forms.Label
        Dim Label19 As New Gizmox.WebGUI.Forms.Label
        Dim Label20 As New Gizmox.WebGUI.Forms.Label
        Dim Label21 As New Gizmox.WebGUI.Forms.Label
        Dim Label22 As New Gizmox.WebGUI.Forms.Label
        Dim Label23 As New Gizmox.WebGUI.Forms.Label
        Dim Label24 As New Gizmox.WebGUI.Forms.Label
        Dim Label25 As New Gizmox.WebGUI.Forms.Label
        Dim Label26 As New Gizmox.WebGUI.Forms.Label
        Dim Label27 As New Gizmox.WebGUI.Forms.Label
        Dim Label28 As New Gizmox.WebGUI.Forms.Label
        Dim Label29 As New Gizmox.WebGUI.Forms.Label
        Dim Label30 As New Gizmox.WebGUI.Forms.Label
        Dim Label31 As New Gizmox.WebGUI.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.FlowLayoutPanel9.SuspendLayout()
        Me.FlowLayoutPanel8.SuspendLayout()
        Me.FlowLayoutPanel7.SuspendLayout()
        Me.FlowLayoutPanel6.SuspendLayout()
        Me.FlowLayoutPanel5.SuspendLayout()
        Me.FlowLayoutPanel4.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.FlowLayoutPanel11.SuspendLayout()
        Me.FlowLayoutPanel10.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.FlowLayoutPanel13.SuspendLayout()
        Me.FlowLayoutPanel12.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(3, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(122, 23)
        Label1.TabIndex = 0
        Label1.Text = "Código da Escola (MISI)"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(761, 0)
        Label2.Margin = New Gizmox.WebGUI.Forms.Padding(65, 0, 0, 0)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(41, 23)
        Label2.TabIndex = 0
        Label2.Text = "Cliente"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(3, 0)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(50, 23)
        Label3.TabIndex = 0
        Label3.Text = "Portaria"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Label4.ForeColor = System.Drawing.Color.Blue
        Label4.Location = New System.Drawing.Point(292, 0)
        Label4.Margin = New Gizmox.WebGUI.Forms.Padding(25, 0, 0, 0)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(31, 23)
        Label4.TabIndex = 0
        Label4.Text = "Obs."
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Label5.ForeColor = System.Drawing.Color.Blue
        Label5.Location = New System.Drawing.Point(3, 0)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(140, 23)
        Label5.TabIndex = 0
        Label5.Text = "Equipa de Apoio às Escolas"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Label6.ForeColor = System.Drawing.Color.Blue
        Label6.Location = New System.Drawing.Point(573, 0)
        Label6.Margin = New Gizmox.WebGUI.Forms.Padding(30, 0, 0, 0)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(157, 23)
        Label6.TabIndex = 0
        Label6.Text = "Direcção Regional de Educação"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Label7.ForeColor = System.Drawing.Color.Blue
        Label7.Location = New System.Drawing.Point(3, 0)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(177, 23)
        Label7.TabIndex = 0
        Label7.Text = "Nome da Escola para Impressões"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Label8.ForeColor = System.Drawing.Color.Blue
        Label8.Location = New System.Drawing.Point(3, 0)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(50, 23)
        Label8.TabIndex = 0
        Label8.Text = "Morada"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Label9.ForeColor = System.Drawing.Color.Blue
        Label9.Location = New System.Drawing.Point(506, 0)
        Label9.Margin = New Gizmox.WebGUI.Forms.Padding(10, 0, 0, 0)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(69, 23)
        Label9.TabIndex = 0
        Label9.Text = "Cód. Postal"
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Label10.ForeColor = System.Drawing.Color.Blue
        Label10.Location = New System.Drawing.Point(3, 0)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(50, 23)
        Label10.TabIndex = 0
        Label10.Text = "Telefone"
        Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Label11.ForeColor = System.Drawing.Color.Blue
        Label11.Location = New System.Drawing.Point(165, 0)
        Label11.Margin = New Gizmox.WebGUI.Forms.Padding(23, 0, 0, 0)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(58, 23)
        Label11.TabIndex = 0
        Label11.Text = "Telemóvel"
        Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Label12.ForeColor = System.Drawing.Color.Blue
        Label12.Location = New System.Drawing.Point(335, 0)
        Label12.Margin = New Gizmox.WebGUI.Forms.Padding(23, 0, 0, 0)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(27, 23)
        Label12.TabIndex = 0
        Label12.Text = "Fax"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Label13.ForeColor = System.Drawing.Color.Blue
        Label13.Location = New System.Drawing.Point(474, 0)
        Label13.Margin = New Gizmox.WebGUI.Forms.Padding(23, 0, 0, 0)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(33, 23)
        Label13.TabIndex = 0
        Label13.Text = "Email"
        Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Label14.ForeColor = System.Drawing.Color.Blue
        Label14.Location = New System.Drawing.Point(3, 0)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(50, 23)
        Label14.TabIndex = 0
        Label14.Text = "Distrito"
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Label15.ForeColor = System.Drawing.Color.Blue
        Label15.Location = New System.Drawing.Point(188, 0)
        Label15.Margin = New Gizmox.WebGUI.Forms.Padding(10, 0, 0, 0)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(51, 23)
        Label15.TabIndex = 0
        Label15.Text = "Concelho"
        Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Label16.ForeColor = System.Drawing.Color.Blue
        Label16.Location = New System.Drawing.Point(566, 0)
        Label16.Margin = New Gizmox.WebGUI.Forms.Padding(14, 0, 0, 0)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(55, 23)
        Label16.TabIndex = 0
        Label16.Text = "Freguesia"
        Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Label17.ForeColor = System.Drawing.Color.Blue
        Label17.Location = New System.Drawing.Point(3, 0)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(26, 23)
        Label17.TabIndex = 0
        Label17.Text = "NIF"
        Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Label18.ForeColor = System.Drawing.Color.Blue
        Label18.Location = New System.Drawing.Point(141, 0)
        Label18.Margin = New Gizmox.WebGUI.Forms.Padding(83, 0, 0, 0)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(22, 23)
        Label18.TabIndex = 0
        Label18.Text = "NIB"
        Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Label19.ForeColor = System.Drawing.Color.Blue
        Label19.Location = New System.Drawing.Point(364, 0)
        Label19.Margin = New Gizmox.WebGUI.Forms.Padding(83, 0, 0, 0)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(44, 23)
        Label19.TabIndex = 0
        Label19.Text = "Alvará"
        Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Label20.ForeColor = System.Drawing.Color.Blue
        Label20.Location = New System.Drawing.Point(524, 0)
        Label20.Margin = New Gizmox.WebGUI.Forms.Padding(83, 0, 0, 0)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(100, 23)
        Label20.TabIndex = 0
        Label20.Text = "Início da Actividade"
        Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Label21.ForeColor = System.Drawing.Color.Blue
        Label21.Location = New System.Drawing.Point(3, 0)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(50, 23)
        Label21.TabIndex = 0
        Label21.Text = "Natureza"
        Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label21.Visible = False
        '
        'Label22
        '
        Label22.ForeColor = System.Drawing.Color.Blue
        Label22.Location = New System.Drawing.Point(3, 0)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(50, 23)
        Label22.TabIndex = 0
        Label22.Text = "Tipo"
        Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Label23.ForeColor = System.Drawing.Color.Blue
        Label23.Location = New System.Drawing.Point(3, 0)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(50, 23)
        Label23.TabIndex = 0
        Label23.Text = "Nome"
        Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Label24.ForeColor = System.Drawing.Color.Blue
        Label24.Location = New System.Drawing.Point(733, 0)
        Label24.Margin = New Gizmox.WebGUI.Forms.Padding(220, 0, 0, 0)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(45, 23)
        Label24.TabIndex = 0
        Label24.Text = "Sexo:"
        Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Label25.ForeColor = System.Drawing.Color.Blue
        Label25.Location = New System.Drawing.Point(3, 0)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(50, 23)
        Label25.TabIndex = 0
        Label25.Text = "Tipo"
        Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Label26.ForeColor = System.Drawing.Color.Blue
        Label26.Location = New System.Drawing.Point(3, 0)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(50, 23)
        Label26.TabIndex = 0
        Label26.Text = "Nome"
        Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Label27.ForeColor = System.Drawing.Color.Blue
        Label27.Location = New System.Drawing.Point(733, 0)
        Label27.Margin = New Gizmox.WebGUI.Forms.Padding(220, 0, 0, 0)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(45, 23)
        Label27.TabIndex = 0
        Label27.Text = "Sexo:"
        Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Label28.ForeColor = System.Drawing.Color.Blue
        Label28.Location = New System.Drawing.Point(435, 0)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(33, 23)
        Label28.TabIndex = 0
        Label28.Text = "NISS"
        Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Label29.ForeColor = System.Drawing.Color.Blue
        Label29.Location = New System.Drawing.Point(580, 0)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(32, 24)
        Label29.TabIndex = 0
        Label29.Text = "CGA"
        Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Label30.ForeColor = System.Drawing.Color.Blue
        Label30.Location = New System.Drawing.Point(413, 0)
        Label30.Margin = New Gizmox.WebGUI.Forms.Padding(15, 0, 0, 0)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(0, 23)
        Label30.TabIndex = 0
        Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Label31.ForeColor = System.Drawing.Color.Blue
        Label31.Location = New System.Drawing.Point(801, 0)
        Label31.Margin = New Gizmox.WebGUI.Forms.Padding(15, 0, 0, 0)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(0, 23)
        Label31.TabIndex = 0
        Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox3, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.btGravar, 1, 6)
        Me.TableLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 291.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 86.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 87.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(970, 525)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel9)
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel8)
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel7)
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel6)
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel5)
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel4)
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel3)
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel2)
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.GroupBox1.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(954, 285)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Dados Identificativos da Escola  "
        '
        'FlowLayoutPanel9
        '
        Me.FlowLayoutPanel9.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.FlowLayoutPanel9.Controls.Add(Label21)
        Me.FlowLayoutPanel9.Controls.Add(Me.cmbNatureza)
        Me.FlowLayoutPanel9.Controls.Add(Label28)
        Me.FlowLayoutPanel9.Controls.Add(Me.txtNISS)
        Me.FlowLayoutPanel9.Controls.Add(Label29)
        Me.FlowLayoutPanel9.Controls.Add(Me.txtCGA)
        Me.FlowLayoutPanel9.Location = New System.Drawing.Point(12, 262)
        Me.FlowLayoutPanel9.Name = "FlowLayoutPanel9"
        Me.FlowLayoutPanel9.Size = New System.Drawing.Size(936, 22)
        Me.FlowLayoutPanel9.TabIndex = 8
        Me.FlowLayoutPanel9.WrapContents = False
        '
        'cmbNatureza
        '
        Me.cmbNatureza.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbNatureza.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbNatureza.ForeColor = System.Drawing.Color.DimGray
        Me.cmbNatureza.Location = New System.Drawing.Point(59, 3)
        Me.cmbNatureza.Name = "cmbNatureza"
        Me.cmbNatureza.Size = New System.Drawing.Size(370, 21)
        Me.cmbNatureza.TabIndex = 0
        Me.cmbNatureza.Visible = False
        '
        'txtNISS
        '
        Me.txtNISS.AllowDrag = False
        Me.txtNISS.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtNISS.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtNISS.ForeColor = System.Drawing.Color.DimGray
        Me.txtNISS.Location = New System.Drawing.Point(474, 3)
        Me.txtNISS.MaxLength = 11
        Me.txtNISS.Name = "txtNISS"
        Me.txtNISS.Size = New System.Drawing.Size(100, 20)
        Me.txtNISS.TabIndex = 0
        Me.txtNISS.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtCGA
        '
        Me.txtCGA.AllowDrag = False
        Me.txtCGA.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtCGA.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtCGA.ForeColor = System.Drawing.Color.DimGray
        Me.txtCGA.Location = New System.Drawing.Point(618, 3)
        Me.txtCGA.MaxLength = 6
        Me.txtCGA.Name = "txtCGA"
        Me.txtCGA.Size = New System.Drawing.Size(100, 20)
        Me.txtCGA.TabIndex = 0
        Me.txtCGA.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'FlowLayoutPanel8
        '
        Me.FlowLayoutPanel8.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.FlowLayoutPanel8.Controls.Add(Label17)
        Me.FlowLayoutPanel8.Controls.Add(Me.txtNIF)
        Me.FlowLayoutPanel8.Controls.Add(Label18)
        Me.FlowLayoutPanel8.Controls.Add(Me.mkbNIB)
        Me.FlowLayoutPanel8.Controls.Add(Label19)
        Me.FlowLayoutPanel8.Controls.Add(Me.txtAlvara)
        Me.FlowLayoutPanel8.Controls.Add(Label20)
        Me.FlowLayoutPanel8.Controls.Add(Me.mkbDataInicioActividade)
        Me.FlowLayoutPanel8.Location = New System.Drawing.Point(12, 232)
        Me.FlowLayoutPanel8.Name = "FlowLayoutPanel8"
        Me.FlowLayoutPanel8.Size = New System.Drawing.Size(936, 22)
        Me.FlowLayoutPanel8.TabIndex = 7
        Me.FlowLayoutPanel8.WrapContents = False
        '
        'txtNIF
        '
        Me.txtNIF.AllowDrag = False
        Me.txtNIF.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtNIF.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtNIF.ForeColor = System.Drawing.Color.DimGray
        Me.txtNIF.Location = New System.Drawing.Point(35, 3)
        Me.txtNIF.MaxLength = 13
        Me.txtNIF.Name = "txtNIF"
        Me.txtNIF.Size = New System.Drawing.Size(100, 21)
        Me.txtNIF.TabIndex = 0
        Me.txtNIF.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'mkbNIB
        '
        Me.mkbNIB.AllowDrag = False
        Me.mkbNIB.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.mkbNIB.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.mkbNIB.CustomStyle = "Masked"
        Me.mkbNIB.ForeColor = System.Drawing.Color.DimGray
        Me.mkbNIB.Location = New System.Drawing.Point(169, 3)
        Me.mkbNIB.Mask = "####-###-#############-##"
        Me.mkbNIB.Name = "mkbNIB"
        Me.mkbNIB.Size = New System.Drawing.Size(189, 20)
        Me.mkbNIB.TabIndex = 0
        Me.mkbNIB.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtAlvara
        '
        Me.txtAlvara.AllowDrag = False
        Me.txtAlvara.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtAlvara.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtAlvara.ForeColor = System.Drawing.Color.DimGray
        Me.txtAlvara.Location = New System.Drawing.Point(414, 3)
        Me.txtAlvara.Name = "txtAlvara"
        Me.txtAlvara.Size = New System.Drawing.Size(104, 21)
        Me.txtAlvara.TabIndex = 0
        Me.txtAlvara.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'mkbDataInicioActividade
        '
        Me.mkbDataInicioActividade.AllowDrag = False
        Me.mkbDataInicioActividade.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.mkbDataInicioActividade.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.mkbDataInicioActividade.CustomStyle = "Masked"
        Me.mkbDataInicioActividade.ForeColor = System.Drawing.Color.DimGray
        Me.mkbDataInicioActividade.Location = New System.Drawing.Point(630, 3)
        Me.mkbDataInicioActividade.Mask = "##-##-####"
        Me.mkbDataInicioActividade.Name = "mkbDataInicioActividade"
        Me.mkbDataInicioActividade.Size = New System.Drawing.Size(100, 21)
        Me.mkbDataInicioActividade.TabIndex = 0
        Me.mkbDataInicioActividade.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'FlowLayoutPanel7
        '
        Me.FlowLayoutPanel7.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.FlowLayoutPanel7.Controls.Add(Label14)
        Me.FlowLayoutPanel7.Controls.Add(Me.cmbDistrito)
        Me.FlowLayoutPanel7.Controls.Add(Label15)
        Me.FlowLayoutPanel7.Controls.Add(Me.cmbConcelho)
        Me.FlowLayoutPanel7.Controls.Add(Label30)
        Me.FlowLayoutPanel7.Controls.Add(Me.rbtImprimeConcelho)
        Me.FlowLayoutPanel7.Controls.Add(Label16)
        Me.FlowLayoutPanel7.Controls.Add(Me.cmbFreguesia)
        Me.FlowLayoutPanel7.Controls.Add(Label31)
        Me.FlowLayoutPanel7.Controls.Add(Me.rbtImprimeFreguesia)
        Me.FlowLayoutPanel7.Location = New System.Drawing.Point(12, 202)
        Me.FlowLayoutPanel7.Name = "FlowLayoutPanel7"
        Me.FlowLayoutPanel7.Size = New System.Drawing.Size(936, 22)
        Me.FlowLayoutPanel7.TabIndex = 6
        Me.FlowLayoutPanel7.WrapContents = False
        '
        'cmbDistrito
        '
        Me.cmbDistrito.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbDistrito.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbDistrito.ForeColor = System.Drawing.Color.DimGray
        Me.cmbDistrito.Location = New System.Drawing.Point(59, 3)
        Me.cmbDistrito.Name = "cmbDistrito"
        Me.cmbDistrito.Size = New System.Drawing.Size(128, 21)
        Me.cmbDistrito.TabIndex = 0
        '
        'cmbConcelho
        '
        Me.cmbConcelho.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbConcelho.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbConcelho.ForeColor = System.Drawing.Color.DimGray
        Me.cmbConcelho.Location = New System.Drawing.Point(239, 0)
        Me.cmbConcelho.Name = "cmbConcelho"
        Me.cmbConcelho.Size = New System.Drawing.Size(159, 21)
        Me.cmbConcelho.TabIndex = 0
        '
        'rbtImprimeConcelho
        '
        Me.rbtImprimeConcelho.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Bottom Or Gizmox.WebGUI.Forms.AnchorStyles.Left), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.rbtImprimeConcelho.ForeColor = System.Drawing.Color.DimGray
        Me.rbtImprimeConcelho.Location = New System.Drawing.Point(413, 7)
        Me.rbtImprimeConcelho.Name = "rbtImprimeConcelho"
        Me.rbtImprimeConcelho.Size = New System.Drawing.Size(135, 17)
        Me.rbtImprimeConcelho.TabIndex = 0
        Me.rbtImprimeConcelho.Text = "Imprimir nos Relatórios"
        Me.ToolTip1.SetToolTip(Me.rbtImprimeConcelho, "Imprimir Concelho como Localidade da Escola")
        '
        'cmbFreguesia
        '
        Me.cmbFreguesia.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbFreguesia.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbFreguesia.ForeColor = System.Drawing.Color.DimGray
        Me.cmbFreguesia.Location = New System.Drawing.Point(621, 0)
        Me.cmbFreguesia.Name = "cmbFreguesia"
        Me.cmbFreguesia.Size = New System.Drawing.Size(165, 21)
        Me.cmbFreguesia.TabIndex = 0
        '
        'rbtImprimeFreguesia
        '
        Me.rbtImprimeFreguesia.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Bottom Or Gizmox.WebGUI.Forms.AnchorStyles.Left), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.rbtImprimeFreguesia.ForeColor = System.Drawing.Color.DimGray
        Me.rbtImprimeFreguesia.Location = New System.Drawing.Point(801, 0)
        Me.rbtImprimeFreguesia.Name = "rbtImprimeFreguesia"
        Me.rbtImprimeFreguesia.Size = New System.Drawing.Size(135, 24)
        Me.rbtImprimeFreguesia.TabIndex = 0
        Me.rbtImprimeFreguesia.Text = "Imprimir nos Relatórios"
        Me.ToolTip1.SetToolTip(Me.rbtImprimeFreguesia, "Imprimir Freguesia como Localidade da Escola")
        '
        'FlowLayoutPanel6
        '
        Me.FlowLayoutPanel6.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.FlowLayoutPanel6.Controls.Add(Label10)
        Me.FlowLayoutPanel6.Controls.Add(Me.txtTelefone)
        Me.FlowLayoutPanel6.Controls.Add(Label11)
        Me.FlowLayoutPanel6.Controls.Add(Me.txtTelemovel)
        Me.FlowLayoutPanel6.Controls.Add(Label12)
        Me.FlowLayoutPanel6.Controls.Add(Me.txtFax)
        Me.FlowLayoutPanel6.Controls.Add(Label13)
        Me.FlowLayoutPanel6.Controls.Add(Me.txtEmail)
        Me.FlowLayoutPanel6.Location = New System.Drawing.Point(12, 172)
        Me.FlowLayoutPanel6.Name = "FlowLayoutPanel6"
        Me.FlowLayoutPanel6.Size = New System.Drawing.Size(936, 22)
        Me.FlowLayoutPanel6.TabIndex = 5
        Me.FlowLayoutPanel6.WrapContents = False
        '
        'txtTelefone
        '
        Me.txtTelefone.AllowDrag = False
        Me.txtTelefone.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtTelefone.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtTelefone.ForeColor = System.Drawing.Color.DimGray
        Me.txtTelefone.Location = New System.Drawing.Point(59, 3)
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(100, 21)
        Me.txtTelefone.TabIndex = 0
        Me.txtTelefone.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtTelemovel
        '
        Me.txtTelemovel.AllowDrag = False
        Me.txtTelemovel.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtTelemovel.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtTelemovel.ForeColor = System.Drawing.Color.DimGray
        Me.txtTelemovel.Location = New System.Drawing.Point(229, 3)
        Me.txtTelemovel.Name = "txtTelemovel"
        Me.txtTelemovel.Size = New System.Drawing.Size(100, 21)
        Me.txtTelemovel.TabIndex = 0
        Me.txtTelemovel.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtFax
        '
        Me.txtFax.AllowDrag = False
        Me.txtFax.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtFax.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtFax.ForeColor = System.Drawing.Color.DimGray
        Me.txtFax.Location = New System.Drawing.Point(368, 3)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(100, 21)
        Me.txtFax.TabIndex = 0
        Me.txtFax.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtEmail
        '
        Me.txtEmail.AllowDrag = False
        Me.txtEmail.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtEmail.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtEmail.ForeColor = System.Drawing.Color.DimGray
        Me.txtEmail.Location = New System.Drawing.Point(513, 3)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(397, 20)
        Me.txtEmail.TabIndex = 0
        '
        'FlowLayoutPanel5
        '
        Me.FlowLayoutPanel5.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.FlowLayoutPanel5.Controls.Add(Label8)
        Me.FlowLayoutPanel5.Controls.Add(Me.txtMoradaEscola)
        Me.FlowLayoutPanel5.Controls.Add(Label9)
        Me.FlowLayoutPanel5.Controls.Add(Me.txt1ParteCodigoPostalEscola)
        Me.FlowLayoutPanel5.Controls.Add(Me.txt2ParteCodigoPostalEscola)
        Me.FlowLayoutPanel5.Controls.Add(Me.txtLocalidadeEscola)
        Me.FlowLayoutPanel5.Location = New System.Drawing.Point(12, 143)
        Me.FlowLayoutPanel5.Name = "FlowLayoutPanel5"
        Me.FlowLayoutPanel5.Size = New System.Drawing.Size(936, 22)
        Me.FlowLayoutPanel5.TabIndex = 4
        Me.FlowLayoutPanel5.WrapContents = False
        '
        'txtMoradaEscola
        '
        Me.txtMoradaEscola.AllowDrag = False
        Me.txtMoradaEscola.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtMoradaEscola.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtMoradaEscola.ForeColor = System.Drawing.Color.DimGray
        Me.txtMoradaEscola.Location = New System.Drawing.Point(59, 3)
        Me.txtMoradaEscola.Name = "txtMoradaEscola"
        Me.txtMoradaEscola.Size = New System.Drawing.Size(441, 20)
        Me.txtMoradaEscola.TabIndex = 0
        '
        'txt1ParteCodigoPostalEscola
        '
        Me.txt1ParteCodigoPostalEscola.AllowDrag = False
        Me.txt1ParteCodigoPostalEscola.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txt1ParteCodigoPostalEscola.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txt1ParteCodigoPostalEscola.ForeColor = System.Drawing.Color.DimGray
        Me.txt1ParteCodigoPostalEscola.Location = New System.Drawing.Point(581, 3)
        Me.txt1ParteCodigoPostalEscola.Name = "txt1ParteCodigoPostalEscola"
        Me.txt1ParteCodigoPostalEscola.Size = New System.Drawing.Size(35, 20)
        Me.txt1ParteCodigoPostalEscola.TabIndex = 0
        Me.txt1ParteCodigoPostalEscola.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txt2ParteCodigoPostalEscola
        '
        Me.txt2ParteCodigoPostalEscola.AllowDrag = False
        Me.txt2ParteCodigoPostalEscola.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txt2ParteCodigoPostalEscola.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txt2ParteCodigoPostalEscola.ForeColor = System.Drawing.Color.DimGray
        Me.txt2ParteCodigoPostalEscola.Location = New System.Drawing.Point(622, 3)
        Me.txt2ParteCodigoPostalEscola.Margin = New Gizmox.WebGUI.Forms.Padding(7, 0, 0, 0)
        Me.txt2ParteCodigoPostalEscola.Name = "txt2ParteCodigoPostalEscola"
        Me.txt2ParteCodigoPostalEscola.Size = New System.Drawing.Size(27, 20)
        Me.txt2ParteCodigoPostalEscola.TabIndex = 0
        Me.txt2ParteCodigoPostalEscola.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtLocalidadeEscola
        '
        Me.txtLocalidadeEscola.AllowDrag = False
        Me.txtLocalidadeEscola.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtLocalidadeEscola.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtLocalidadeEscola.ForeColor = System.Drawing.Color.DimGray
        Me.txtLocalidadeEscola.Location = New System.Drawing.Point(3, 29)
        Me.txtLocalidadeEscola.Margin = New Gizmox.WebGUI.Forms.Padding(7, 0, 0, 0)
        Me.txtLocalidadeEscola.Name = "txtLocalidadeEscola"
        Me.txtLocalidadeEscola.ReadOnly = True
        Me.txtLocalidadeEscola.Size = New System.Drawing.Size(288, 20)
        Me.txtLocalidadeEscola.TabIndex = 0
        '
        'FlowLayoutPanel4
        '
        Me.FlowLayoutPanel4.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.FlowLayoutPanel4.Controls.Add(Label7)
        Me.FlowLayoutPanel4.Controls.Add(Me.txtNomeEscolaImpressoes)
        Me.FlowLayoutPanel4.Location = New System.Drawing.Point(12, 114)
        Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        Me.FlowLayoutPanel4.Size = New System.Drawing.Size(936, 22)
        Me.FlowLayoutPanel4.TabIndex = 3
        Me.FlowLayoutPanel4.WrapContents = False
        '
        'txtNomeEscolaImpressoes
        '
        Me.txtNomeEscolaImpressoes.AllowDrag = False
        Me.txtNomeEscolaImpressoes.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtNomeEscolaImpressoes.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtNomeEscolaImpressoes.ForeColor = System.Drawing.Color.DimGray
        Me.txtNomeEscolaImpressoes.Location = New System.Drawing.Point(3, 26)
        Me.txtNomeEscolaImpressoes.Name = "txtNomeEscolaImpressoes"
        Me.txtNomeEscolaImpressoes.Size = New System.Drawing.Size(757, 20)
        Me.txtNomeEscolaImpressoes.TabIndex = 0
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.FlowLayoutPanel3.Controls.Add(Label5)
        Me.FlowLayoutPanel3.Controls.Add(Me.cmbEquipaApoioEscolas)
        Me.FlowLayoutPanel3.Controls.Add(Label6)
        Me.FlowLayoutPanel3.Controls.Add(Me.cmbDireccaoRegionalEducacao)
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(12, 84)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(936, 22)
        Me.FlowLayoutPanel3.TabIndex = 2
        Me.FlowLayoutPanel3.WrapContents = False
        '
        'cmbEquipaApoioEscolas
        '
        Me.cmbEquipaApoioEscolas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbEquipaApoioEscolas.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbEquipaApoioEscolas.ForeColor = System.Drawing.Color.DimGray
        Me.cmbEquipaApoioEscolas.Location = New System.Drawing.Point(149, 3)
        Me.cmbEquipaApoioEscolas.Name = "cmbEquipaApoioEscolas"
        Me.cmbEquipaApoioEscolas.Size = New System.Drawing.Size(418, 21)
        Me.cmbEquipaApoioEscolas.TabIndex = 0
        '
        'cmbDireccaoRegionalEducacao
        '
        Me.cmbDireccaoRegionalEducacao.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbDireccaoRegionalEducacao.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbDireccaoRegionalEducacao.ForeColor = System.Drawing.Color.DimGray
        Me.cmbDireccaoRegionalEducacao.Location = New System.Drawing.Point(736, 3)
        Me.cmbDireccaoRegionalEducacao.Name = "cmbDireccaoRegionalEducacao"
        Me.cmbDireccaoRegionalEducacao.Size = New System.Drawing.Size(189, 21)
        Me.cmbDireccaoRegionalEducacao.TabIndex = 0
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.FlowLayoutPanel2.Controls.Add(Label3)
        Me.FlowLayoutPanel2.Controls.Add(Me.txtDescricaoPortaria)
        Me.FlowLayoutPanel2.Controls.Add(Me.mkbDataPortaria)
        Me.FlowLayoutPanel2.Controls.Add(Label4)
        Me.FlowLayoutPanel2.Controls.Add(Me.txtObsPortaria)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(12, 55)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(936, 22)
        Me.FlowLayoutPanel2.TabIndex = 1
        Me.FlowLayoutPanel2.WrapContents = False
        '
        'txtDescricaoPortaria
        '
        Me.txtDescricaoPortaria.AllowDrag = False
        Me.txtDescricaoPortaria.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtDescricaoPortaria.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtDescricaoPortaria.ForeColor = System.Drawing.Color.DimGray
        Me.txtDescricaoPortaria.Location = New System.Drawing.Point(59, 3)
        Me.txtDescricaoPortaria.Name = "txtDescricaoPortaria"
        Me.txtDescricaoPortaria.Size = New System.Drawing.Size(145, 20)
        Me.txtDescricaoPortaria.TabIndex = 0
        Me.txtDescricaoPortaria.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'mkbDataPortaria
        '
        Me.mkbDataPortaria.AllowDrag = False
        Me.mkbDataPortaria.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.mkbDataPortaria.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.mkbDataPortaria.CustomStyle = "Masked"
        Me.mkbDataPortaria.ForeColor = System.Drawing.Color.DimGray
        Me.mkbDataPortaria.Location = New System.Drawing.Point(210, 3)
        Me.mkbDataPortaria.Margin = New Gizmox.WebGUI.Forms.Padding(7, 0, 0, 0)
        Me.mkbDataPortaria.Mask = "##-##-####"
        Me.mkbDataPortaria.Name = "mkbDataPortaria"
        Me.mkbDataPortaria.Size = New System.Drawing.Size(76, 20)
        Me.mkbDataPortaria.TabIndex = 0
        Me.mkbDataPortaria.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtObsPortaria
        '
        Me.txtObsPortaria.AllowDrag = False
        Me.txtObsPortaria.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtObsPortaria.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtObsPortaria.ForeColor = System.Drawing.Color.DimGray
        Me.txtObsPortaria.Location = New System.Drawing.Point(329, 3)
        Me.txtObsPortaria.Name = "txtObsPortaria"
        Me.txtObsPortaria.Size = New System.Drawing.Size(600, 21)
        Me.txtObsPortaria.TabIndex = 0
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.FlowLayoutPanel1.Controls.Add(Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.txt1ParteCodigoMISI)
        Me.FlowLayoutPanel1.Controls.Add(Me.txt2ParteCodigoMISI)
        Me.FlowLayoutPanel1.Controls.Add(Label2)
        Me.FlowLayoutPanel1.Controls.Add(Me.txtNumeroCliente)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(12, 26)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(936, 22)
        Me.FlowLayoutPanel1.TabIndex = 0
        Me.FlowLayoutPanel1.WrapContents = False
        '
        'txt1ParteCodigoMISI
        '
        Me.txt1ParteCodigoMISI.AllowDrag = False
        Me.txt1ParteCodigoMISI.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txt1ParteCodigoMISI.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txt1ParteCodigoMISI.ForeColor = System.Drawing.Color.DimGray
        Me.txt1ParteCodigoMISI.Location = New System.Drawing.Point(131, 3)
        Me.txt1ParteCodigoMISI.Name = "txt1ParteCodigoMISI"
        Me.txt1ParteCodigoMISI.Size = New System.Drawing.Size(73, 20)
        Me.txt1ParteCodigoMISI.TabIndex = 0
        Me.txt1ParteCodigoMISI.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txt2ParteCodigoMISI
        '
        Me.txt2ParteCodigoMISI.AllowDrag = False
        Me.txt2ParteCodigoMISI.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txt2ParteCodigoMISI.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txt2ParteCodigoMISI.ForeColor = System.Drawing.Color.DimGray
        Me.txt2ParteCodigoMISI.Location = New System.Drawing.Point(210, 3)
        Me.txt2ParteCodigoMISI.Margin = New Gizmox.WebGUI.Forms.Padding(7, 0, 0, 0)
        Me.txt2ParteCodigoMISI.Name = "txt2ParteCodigoMISI"
        Me.txt2ParteCodigoMISI.ReadOnly = True
        Me.txt2ParteCodigoMISI.Size = New System.Drawing.Size(545, 20)
        Me.txt2ParteCodigoMISI.TabIndex = 0
        '
        'txtNumeroCliente
        '
        Me.txtNumeroCliente.AllowDrag = False
        Me.txtNumeroCliente.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtNumeroCliente.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtNumeroCliente.ForeColor = System.Drawing.Color.DimGray
        Me.txtNumeroCliente.Location = New System.Drawing.Point(808, 3)
        Me.txtNumeroCliente.Name = "txtNumeroCliente"
        Me.txtNumeroCliente.Size = New System.Drawing.Size(81, 20)
        Me.txtNumeroCliente.TabIndex = 0
        Me.txtNumeroCliente.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.FlowLayoutPanel11)
        Me.GroupBox2.Controls.Add(Me.FlowLayoutPanel10)
        Me.GroupBox2.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.GroupBox2.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(8, 307)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(954, 80)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Órgão de Gestão  "
        '
        'FlowLayoutPanel11
        '
        Me.FlowLayoutPanel11.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.FlowLayoutPanel11.Controls.Add(Label23)
        Me.FlowLayoutPanel11.Controls.Add(Me.txtNomeOrgaoGestao)
        Me.FlowLayoutPanel11.Controls.Add(Label24)
        Me.FlowLayoutPanel11.Controls.Add(Me.rbtOrgaoGestaoFeminino)
        Me.FlowLayoutPanel11.Controls.Add(Me.rbtOrgaoGestaoMasculino)
        Me.FlowLayoutPanel11.Location = New System.Drawing.Point(12, 50)
        Me.FlowLayoutPanel11.Name = "FlowLayoutPanel11"
        Me.FlowLayoutPanel11.Size = New System.Drawing.Size(936, 22)
        Me.FlowLayoutPanel11.TabIndex = 1
        Me.FlowLayoutPanel11.WrapContents = False
        '
        'txtNomeOrgaoGestao
        '
        Me.txtNomeOrgaoGestao.AllowDrag = False
        Me.txtNomeOrgaoGestao.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtNomeOrgaoGestao.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtNomeOrgaoGestao.ForeColor = System.Drawing.Color.DimGray
        Me.txtNomeOrgaoGestao.Location = New System.Drawing.Point(59, 3)
        Me.txtNomeOrgaoGestao.Name = "txtNomeOrgaoGestao"
        Me.txtNomeOrgaoGestao.Size = New System.Drawing.Size(457, 20)
        Me.txtNomeOrgaoGestao.TabIndex = 0
        '
        'rbtOrgaoGestaoFeminino
        '
        Me.rbtOrgaoGestaoFeminino.ForeColor = System.Drawing.Color.DimGray
        Me.rbtOrgaoGestaoFeminino.Location = New System.Drawing.Point(778, 3)
        Me.rbtOrgaoGestaoFeminino.Margin = New Gizmox.WebGUI.Forms.Padding(0, 3, 0, 0)
        Me.rbtOrgaoGestaoFeminino.Name = "rbtOrgaoGestaoFeminino"
        Me.rbtOrgaoGestaoFeminino.Size = New System.Drawing.Size(76, 17)
        Me.rbtOrgaoGestaoFeminino.TabIndex = 0
        Me.rbtOrgaoGestaoFeminino.Text = "Feminino"
        '
        'rbtOrgaoGestaoMasculino
        '
        Me.rbtOrgaoGestaoMasculino.ForeColor = System.Drawing.Color.DimGray
        Me.rbtOrgaoGestaoMasculino.Location = New System.Drawing.Point(854, 3)
        Me.rbtOrgaoGestaoMasculino.Margin = New Gizmox.WebGUI.Forms.Padding(0, 3, 0, 0)
        Me.rbtOrgaoGestaoMasculino.Name = "rbtOrgaoGestaoMasculino"
        Me.rbtOrgaoGestaoMasculino.Size = New System.Drawing.Size(76, 17)
        Me.rbtOrgaoGestaoMasculino.TabIndex = 0
        Me.rbtOrgaoGestaoMasculino.Text = "Masculino"
        '
        'FlowLayoutPanel10
        '
        Me.FlowLayoutPanel10.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.FlowLayoutPanel10.Controls.Add(Label22)
        Me.FlowLayoutPanel10.Controls.Add(Me.cmbTipoOrgaoGestao)
        Me.FlowLayoutPanel10.Location = New System.Drawing.Point(12, 20)
        Me.FlowLayoutPanel10.Name = "FlowLayoutPanel10"
        Me.FlowLayoutPanel10.Size = New System.Drawing.Size(936, 22)
        Me.FlowLayoutPanel10.TabIndex = 0
        Me.FlowLayoutPanel10.WrapContents = False
        '
        'cmbTipoOrgaoGestao
        '
        Me.cmbTipoOrgaoGestao.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbTipoOrgaoGestao.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoOrgaoGestao.ForeColor = System.Drawing.Color.DimGray
        Me.cmbTipoOrgaoGestao.Location = New System.Drawing.Point(59, 3)
        Me.cmbTipoOrgaoGestao.Name = "cmbTipoOrgaoGestao"
        Me.cmbTipoOrgaoGestao.Size = New System.Drawing.Size(457, 21)
        Me.cmbTipoOrgaoGestao.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.FlowLayoutPanel13)
        Me.GroupBox3.Controls.Add(Me.FlowLayoutPanel12)
        Me.GroupBox3.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.GroupBox3.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(8, 401)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(954, 81)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "  Serviços Administrativos  "
        '
        'FlowLayoutPanel13
        '
        Me.FlowLayoutPanel13.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.FlowLayoutPanel13.Controls.Add(Label26)
        Me.FlowLayoutPanel13.Controls.Add(Me.txtNomeServicoAdministrativo)
        Me.FlowLayoutPanel13.Controls.Add(Label27)
        Me.FlowLayoutPanel13.Controls.Add(Me.rbtServicoAdministrativoFeminino)
        Me.FlowLayoutPanel13.Controls.Add(Me.rbtServicoAdministrativoMasculino)
        Me.FlowLayoutPanel13.Location = New System.Drawing.Point(12, 50)
        Me.FlowLayoutPanel13.Name = "FlowLayoutPanel13"
        Me.FlowLayoutPanel13.Size = New System.Drawing.Size(936, 22)
        Me.FlowLayoutPanel13.TabIndex = 1
        Me.FlowLayoutPanel13.WrapContents = False
        '
        'txtNomeServicoAdministrativo
        '
        Me.txtNomeServicoAdministrativo.AllowDrag = False
        Me.txtNomeServicoAdministrativo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtNomeServicoAdministrativo.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtNomeServicoAdministrativo.ForeColor = System.Drawing.Color.DimGray
        Me.txtNomeServicoAdministrativo.Location = New System.Drawing.Point(59, 3)
        Me.txtNomeServicoAdministrativo.Name = "txtNomeServicoAdministrativo"
        Me.txtNomeServicoAdministrativo.Size = New System.Drawing.Size(457, 20)
        Me.txtNomeServicoAdministrativo.TabIndex = 0
        '
        'rbtServicoAdministrativoFeminino
        '
        Me.rbtServicoAdministrativoFeminino.ForeColor = System.Drawing.Color.DimGray
        Me.rbtServicoAdministrativoFeminino.Location = New System.Drawing.Point(778, 3)
        Me.rbtServicoAdministrativoFeminino.Margin = New Gizmox.WebGUI.Forms.Padding(0, 3, 0, 0)
        Me.rbtServicoAdministrativoFeminino.Name = "rbtServicoAdministrativoFeminino"
        Me.rbtServicoAdministrativoFeminino.Size = New System.Drawing.Size(73, 17)
        Me.rbtServicoAdministrativoFeminino.TabIndex = 0
        Me.rbtServicoAdministrativoFeminino.Text = "Feminino"
        '
        'rbtServicoAdministrativoMasculino
        '
        Me.rbtServicoAdministrativoMasculino.ForeColor = System.Drawing.Color.DimGray
        Me.rbtServicoAdministrativoMasculino.Location = New System.Drawing.Point(851, 3)
        Me.rbtServicoAdministrativoMasculino.Margin = New Gizmox.WebGUI.Forms.Padding(0, 3, 0, 0)
        Me.rbtServicoAdministrativoMasculino.Name = "rbtServicoAdministrativoMasculino"
        Me.rbtServicoAdministrativoMasculino.Size = New System.Drawing.Size(76, 17)
        Me.rbtServicoAdministrativoMasculino.TabIndex = 0
        Me.rbtServicoAdministrativoMasculino.Text = "Masculino"
        '
        'FlowLayoutPanel12
        '
        Me.FlowLayoutPanel12.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.FlowLayoutPanel12.Controls.Add(Label25)
        Me.FlowLayoutPanel12.Controls.Add(Me.cmbTipoServicoAdministrativo)
        Me.FlowLayoutPanel12.Location = New System.Drawing.Point(12, 20)
        Me.FlowLayoutPanel12.Name = "FlowLayoutPanel12"
        Me.FlowLayoutPanel12.Size = New System.Drawing.Size(936, 22)
        Me.FlowLayoutPanel12.TabIndex = 0
        Me.FlowLayoutPanel12.WrapContents = False
        '
        'cmbTipoServicoAdministrativo
        '
        Me.cmbTipoServicoAdministrativo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbTipoServicoAdministrativo.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoServicoAdministrativo.ForeColor = System.Drawing.Color.DimGray
        Me.cmbTipoServicoAdministrativo.Location = New System.Drawing.Point(59, 3)
        Me.cmbTipoServicoAdministrativo.Name = "cmbTipoServicoAdministrativo"
        Me.cmbTipoServicoAdministrativo.Size = New System.Drawing.Size(457, 21)
        Me.cmbTipoServicoAdministrativo.TabIndex = 0
        '
        'btGravar
        '
        Me.btGravar.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btGravar.BackColor = System.Drawing.Color.White
        Me.btGravar.CustomTemplate = "BtGravar_Style"
        Me.btGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGravar.ForeColor = System.Drawing.Color.Blue
        Me.btGravar.Location = New System.Drawing.Point(939, 488)
        Me.btGravar.Name = "btGravar"
        Me.btGravar.Size = New System.Drawing.Size(23, 22)
        Me.btGravar.TabIndex = 0
        Me.btGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGravar, "Gravar")
        '
        'DadosEscola
        '
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Size = New System.Drawing.Size(970, 525)
        Me.GroupBox1.ResumeLayout(False)
        Me.FlowLayoutPanel9.ResumeLayout(False)
        Me.FlowLayoutPanel8.ResumeLayout(False)
        Me.FlowLayoutPanel7.ResumeLayout(False)
        Me.FlowLayoutPanel6.ResumeLayout(False)
        Me.FlowLayoutPanel5.ResumeLayout(False)
        Me.FlowLayoutPanel4.ResumeLayout(False)
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.FlowLayoutPanel11.ResumeLayout(False)
        Me.FlowLayoutPanel10.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.FlowLayoutPanel13.ResumeLayout(False)
        Me.FlowLayoutPanel12.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents GroupBox1 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel1 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox2 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents GroupBox3 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel9 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel8 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel7 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel6 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel5 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel4 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel3 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel2 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents txtTelefone As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtTelemovel As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtFax As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtEmail As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtMoradaEscola As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txt1ParteCodigoPostalEscola As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txt2ParteCodigoPostalEscola As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtLocalidadeEscola As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtNomeEscolaImpressoes As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents cmbEquipaApoioEscolas As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents cmbDireccaoRegionalEducacao As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents txtDescricaoPortaria As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents mkbDataPortaria As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents txt1ParteCodigoMISI As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txt2ParteCodigoMISI As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtNumeroCliente As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents FlowLayoutPanel11 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel10 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel13 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel12 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents cmbNatureza As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents txtNIF As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents mkbNIB As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents txtAlvara As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents mkbDataInicioActividade As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents cmbDistrito As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents cmbConcelho As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents cmbFreguesia As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents txtNomeOrgaoGestao As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents rbtOrgaoGestaoFeminino As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtOrgaoGestaoMasculino As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents cmbTipoOrgaoGestao As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents txtNomeServicoAdministrativo As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents rbtServicoAdministrativoFeminino As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtServicoAdministrativoMasculino As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents cmbTipoServicoAdministrativo As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents txtObsPortaria As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtCGA As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents btGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents txtNISS As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents rbtImprimeConcelho As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents rbtImprimeFreguesia As Gizmox.WebGUI.Forms.RadioButton

End Class
