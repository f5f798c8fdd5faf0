Partial Class JEncarregadoEduNew
    Inherits GalmelioMais.Core.Web.FormBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Label1 As Gizmox.WebGUI.Forms.Label
        Dim Label2 As Gizmox.WebGUI.Forms.Label
        Dim Label3 As Gizmox.WebGUI.Forms.Label
        Dim Label8 As Gizmox.WebGUI.Forms.Label
        Dim Label9 As Gizmox.WebGUI.Forms.Label
        Dim Label10 As Gizmox.WebGUI.Forms.Label
        Dim Label11 As Gizmox.WebGUI.Forms.Label
        Dim Label12 As Gizmox.WebGUI.Forms.Label
        Dim Label13 As Gizmox.WebGUI.Forms.Label
        Dim Label15 As Gizmox.WebGUI.Forms.Label
        Dim Label16 As Gizmox.WebGUI.Forms.Label
        Dim Label17 As Gizmox.WebGUI.Forms.Label
        Dim Label20 As Gizmox.WebGUI.Forms.Label
        Dim Label24 As Gizmox.WebGUI.Forms.Label
        Dim Label28 As Gizmox.WebGUI.Forms.Label
        Dim Label27 As Gizmox.WebGUI.Forms.Label
        Dim Label26 As Gizmox.WebGUI.Forms.Label
        Dim Label25 As Gizmox.WebGUI.Forms.Label
        Dim FlowLayoutPanel4 As Gizmox.WebGUI.Forms.FlowLayoutPanel
        Dim FlowLayoutPanel3 As Gizmox.WebGUI.Forms.FlowLayoutPanel
        Dim FlowLayoutPanel1 As Gizmox.WebGUI.Forms.FlowLayoutPanel
        Dim Label22 As Gizmox.WebGUI.Forms.Label
        Dim Label23 As Gizmox.WebGUI.Forms.Label
        Dim Label7 As Gizmox.WebGUI.Forms.Label
        Dim Label4 As Gizmox.WebGUI.Forms.Label
        Dim Label14 As Gizmox.WebGUI.Forms.Label
        Dim Label18 As Gizmox.WebGUI.Forms.Label
        Dim Label19 As Gizmox.WebGUI.Forms.Label
        Me.CmbContratoMinisterio = New Gizmox.WebGUI.Forms.ComboBox()
        Me.CmbComputador = New Gizmox.WebGUI.Forms.ComboBox()
        Me.CmbInternet = New Gizmox.WebGUI.Forms.ComboBox()
        Me.CBTrabalhadorEstudante = New Gizmox.WebGUI.Forms.CheckBox()
        Me.txtDataTabEstudante = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.cmbEscalao = New Gizmox.WebGUI.Forms.ComboBox()
        Me.cmbEscalaoEIniciativas = New Gizmox.WebGUI.Forms.ComboBox()
        Me.cmbEscalaoAbonoFamilia = New Gizmox.WebGUI.Forms.ComboBox()
        Me.lblZona = New Gizmox.WebGUI.Forms.Label()
        Me.lblUsaTransporte = New Gizmox.WebGUI.Forms.Label()
        Me.CmbTransporteEscolar = New Gizmox.WebGUI.Forms.ComboBox()
        Me.TxtZonaTransporteEscolar = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.txtCkbMISI = New Gizmox.WebGUI.Forms.CheckBox()
        Me.CBSaidaUltimoTempo = New Gizmox.WebGUI.Forms.CheckBox()
        Me.CBSaidaAlmoco = New Gizmox.WebGUI.Forms.CheckBox()
        Me.CBSaidaLivre = New Gizmox.WebGUI.Forms.CheckBox()
        Me.BtGravar = New Gizmox.WebGUI.Forms.Button()
        Me.CmbParentescoEncarregadoEducacao = New Gizmox.WebGUI.Forms.ComboBox()
        Me.CmbDistrito = New Gizmox.WebGUI.Forms.ComboBox()
        Me.TxtResidencia = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.TxtPrimeiraParteCodigoPostal = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.TxtSegundaParteCodigoPostal = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.TxtLocalidade = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.TxtNIF = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.CmbConcelho = New Gizmox.WebGUI.Forms.ComboBox()
        Me.CmbFreguesia = New Gizmox.WebGUI.Forms.ComboBox()
        Me.TxtEmail = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.TxtTelemovel = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.TxtTelefone = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.TxtNomeEncarregadoEducacao = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.cmbNaturalidade = New Gizmox.WebGUI.Forms.ComboBox()
        Me.cmbNacionalidade = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label29 = New Gizmox.WebGUI.Forms.Label()
        Me.CmbFormacaoAcademica = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label6 = New Gizmox.WebGUI.Forms.Label()
        Me.CmbProfissao = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label5 = New Gizmox.WebGUI.Forms.Label()
        Me.CmbSituacaoEmprego = New Gizmox.WebGUI.Forms.ComboBox()
        Me.btProcurarProfissao = New Gizmox.WebGUI.Forms.Button()
        Me.grpEE = New Gizmox.WebGUI.Forms.GroupBox()
        Me.PADadosEE = New Gizmox.WebGUI.Forms.Panel()
        Me.TxtEmailInstitucional = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.rbtSexoFeminino = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtSexoMasculino = New Gizmox.WebGUI.Forms.RadioButton()
        Me.txtDocIdent = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.cmbTipoIdent = New Gizmox.WebGUI.Forms.ComboBox()
        Me.msktxtNasc = New Gizmox.WebGUI.Forms.Label()
        Me.GBDadosAluno = New Gizmox.WebGUI.Forms.GroupBox()
        Me.PAAluno = New Gizmox.WebGUI.Forms.Panel()
        Me.pnlContratoMinEduc_Patrocinio = New Gizmox.WebGUI.Forms.Panel()
        Me.txtGrau = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.txtEscolaEnsRegular = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.cmbRegimePatrocinio = New Gizmox.WebGUI.Forms.ComboBox()
        Me.pnl_Capitacao = New Gizmox.WebGUI.Forms.Panel()
        Me.txtCapitacaoAgregadoFamiliar = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.cmbDespacho = New Gizmox.WebGUI.Forms.ComboBox()
        Me.pnlContratoMinEduc_Cooperacao = New Gizmox.WebGUI.Forms.Panel()
        Me.txtDataValidade = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.txtDataInicio = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.lbValidade = New Gizmox.WebGUI.Forms.Label()
        Me.lbInicio = New Gizmox.WebGUI.Forms.Label()
        Me.optEncaminhadoEncEdu = New Gizmox.WebGUI.Forms.RadioButton()
        Me.optEncaminhadoEscola = New Gizmox.WebGUI.Forms.RadioButton()
        Me.grpAutorizacao = New Gizmox.WebGUI.Forms.GroupBox()
        Me.PAAutorizacao = New Gizmox.WebGUI.Forms.Panel()
        Me.ckbIntervalos = New Gizmox.WebGUI.Forms.CheckBox()
        Me.ckbFuros = New Gizmox.WebGUI.Forms.CheckBox()
        Me.ckbAcompanhado = New Gizmox.WebGUI.Forms.CheckBox()
        Me.cmbReduzTurma = New Gizmox.WebGUI.Forms.ComboBox()
        Me.CBTAlunoNEE = New Gizmox.WebGUI.Forms.CheckBox()
        Me.txtIDCodigoPostal = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.txtObservacoes = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.TextBox1 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.TextBox2 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.ComboBox1 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label30 = New Gizmox.WebGUI.Forms.Label()
        Me.Label31 = New Gizmox.WebGUI.Forms.Label()
        Me.Label32 = New Gizmox.WebGUI.Forms.Label()
        Me.GroupBox1 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.TableLayoutPanel2 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.Label33 = New Gizmox.WebGUI.Forms.Label()
        Me.Label34 = New Gizmox.WebGUI.Forms.Label()
        Me.Label35 = New Gizmox.WebGUI.Forms.Label()
        Me.Label36 = New Gizmox.WebGUI.Forms.Label()
        Me.ComboBox2 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.ComboBox3 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.TextBox3 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.TextBox4 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.TextBox5 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.TextBox6 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.Label37 = New Gizmox.WebGUI.Forms.Label()
        Me.TextBox7 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.Label38 = New Gizmox.WebGUI.Forms.Label()
        Me.ComboBox4 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.ComboBox5 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label39 = New Gizmox.WebGUI.Forms.Label()
        Me.TextBox8 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.Label40 = New Gizmox.WebGUI.Forms.Label()
        Me.Label41 = New Gizmox.WebGUI.Forms.Label()
        Me.Label42 = New Gizmox.WebGUI.Forms.Label()
        Me.TextBox9 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.TextBox10 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.TextBox11 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.ComboBox6 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.ComboBox7 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label43 = New Gizmox.WebGUI.Forms.Label()
        Me.ComboBox8 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label44 = New Gizmox.WebGUI.Forms.Label()
        Me.ComboBox9 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label45 = New Gizmox.WebGUI.Forms.Label()
        Me.ComboBox10 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.TextBox12 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.ComboBox11 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label46 = New Gizmox.WebGUI.Forms.Label()
        Me.Label47 = New Gizmox.WebGUI.Forms.Label()
        Me.Label48 = New Gizmox.WebGUI.Forms.Label()
        Me.GroupBox2 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.TableLayoutPanel4 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.Label49 = New Gizmox.WebGUI.Forms.Label()
        Me.Label50 = New Gizmox.WebGUI.Forms.Label()
        Me.Label51 = New Gizmox.WebGUI.Forms.Label()
        Me.Label52 = New Gizmox.WebGUI.Forms.Label()
        Me.ComboBox12 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.ComboBox13 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.TextBox13 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.TextBox14 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.TextBox15 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.TextBox16 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.Label53 = New Gizmox.WebGUI.Forms.Label()
        Me.TextBox17 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.Label54 = New Gizmox.WebGUI.Forms.Label()
        Me.ComboBox14 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.ComboBox15 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label55 = New Gizmox.WebGUI.Forms.Label()
        Me.TextBox18 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.Label56 = New Gizmox.WebGUI.Forms.Label()
        Me.Label57 = New Gizmox.WebGUI.Forms.Label()
        Me.Label58 = New Gizmox.WebGUI.Forms.Label()
        Me.TextBox19 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.TextBox20 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.TextBox21 = New Gizmox.WebGUI.Forms.[TextBox]()
        Me.ComboBox16 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.ComboBox17 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label59 = New Gizmox.WebGUI.Forms.Label()
        Me.ComboBox18 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label60 = New Gizmox.WebGUI.Forms.Label()
        Me.ComboBox19 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label61 = New Gizmox.WebGUI.Forms.Label()
        Me.ComboBox20 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.grpObservacoes = New Gizmox.WebGUI.Forms.GroupBox()
        Me.PAObservacoes = New Gizmox.WebGUI.Forms.Panel()
        Me.grpNEE = New Gizmox.WebGUI.Forms.GroupBox()
        Me.PANEE = New Gizmox.WebGUI.Forms.Panel()
        Me.grpOutros = New Gizmox.WebGUI.Forms.GroupBox()
        Me.PAOutros = New Gizmox.WebGUI.Forms.Panel()
        Label1 = New Gizmox.WebGUI.Forms.Label()
        Label2 = New Gizmox.WebGUI.Forms.Label()
        Label3 = New Gizmox.WebGUI.Forms.Label()
        Label8 = New Gizmox.WebGUI.Forms.Label()
        Label9 = New Gizmox.WebGUI.Forms.Label()
        Label10 = New Gizmox.WebGUI.Forms.Label()
        Label11 = New Gizmox.WebGUI.Forms.Label()
        Label12 = New Gizmox.WebGUI.Forms.Label()
        Label13 = New Gizmox.WebGUI.Forms.Label()
        Label15 = New Gizmox.WebGUI.Forms.Label()
        Label16 = New Gizmox.WebGUI.Forms.Label()
        Label17 = New Gizmox.WebGUI.Forms.Label()
        Label20 = New Gizmox.WebGUI.Forms.Label()
        Label24 = New Gizmox.WebGUI.Forms.Label()
        Label28 = New Gizmox.WebGUI.Forms.Label()
        Label27 = New Gizmox.WebGUI.Forms.Label()
        Label26 = New Gizmox.WebGUI.Forms.Label()
        Label25 = New Gizmox.WebGUI.Forms.Label()
        FlowLayoutPanel4 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        FlowLayoutPanel3 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        FlowLayoutPanel1 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Label22 = New Gizmox.WebGUI.Forms.Label()
        Label23 = New Gizmox.WebGUI.Forms.Label()
        Label7 = New Gizmox.WebGUI.Forms.Label()
        Label4 = New Gizmox.WebGUI.Forms.Label()
        Label14 = New Gizmox.WebGUI.Forms.Label()
        Label18 = New Gizmox.WebGUI.Forms.Label()
        Label19 = New Gizmox.WebGUI.Forms.Label()
        FlowLayoutPanel4.SuspendLayout()
        FlowLayoutPanel3.SuspendLayout()
        FlowLayoutPanel1.SuspendLayout()
        Me.grpEE.SuspendLayout()
        Me.PADadosEE.SuspendLayout()
        Me.GBDadosAluno.SuspendLayout()
        Me.PAAluno.SuspendLayout()
        Me.pnlContratoMinEduc_Patrocinio.SuspendLayout()
        Me.pnl_Capitacao.SuspendLayout()
        Me.pnlContratoMinEduc_Cooperacao.SuspendLayout()
        Me.grpAutorizacao.SuspendLayout()
        Me.PAAutorizacao.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grpObservacoes.SuspendLayout()
        Me.PAObservacoes.SuspendLayout()
        Me.grpNEE.SuspendLayout()
        Me.PANEE.SuspendLayout()
        Me.grpOutros.SuspendLayout()
        Me.PAOutros.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(9, 25)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(27, 17)
        Label1.TabIndex = 0
        Label1.Text = "Tipo"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(0, 0)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(58, 17)
        Label2.TabIndex = 0
        Label2.Text = "Residência"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(-2, 74)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(60, 17)
        Label3.TabIndex = 0
        Label3.Text = "Cód.Postal"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Label8.ForeColor = System.Drawing.Color.Blue
        Label8.Location = New System.Drawing.Point(141, 25)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(43, 17)
        Label8.TabIndex = 0
        Label8.Text = "Nome"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Label9.ForeColor = System.Drawing.Color.Blue
        Label9.Location = New System.Drawing.Point(460, 0)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(24, 17)
        Label9.TabIndex = 0
        Label9.Text = "NIF"
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Label10.ForeColor = System.Drawing.Color.Blue
        Label10.Location = New System.Drawing.Point(-3, 208)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(112, 17)
        Label10.TabIndex = 0
        Label10.Text = "C. eletrónico pessoal"
        Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Label11.ForeColor = System.Drawing.Color.Blue
        Label11.Location = New System.Drawing.Point(413, 23)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(72, 17)
        Label11.TabIndex = 0
        Label11.Text = "Naturalidade"
        Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Label12.ForeColor = System.Drawing.Color.Blue
        Label12.Location = New System.Drawing.Point(413, 48)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(75, 17)
        Label12.TabIndex = 0
        Label12.Text = "Nacionalidade"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Label13.ForeColor = System.Drawing.Color.Blue
        Label13.Location = New System.Drawing.Point(398, 74)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(59, 17)
        Label13.TabIndex = 0
        Label13.Text = "Telef./Tlm."
        Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Label15.ForeColor = System.Drawing.Color.Blue
        Label15.Location = New System.Drawing.Point(0, 0)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(110, 23)
        Label15.TabIndex = 0
        Label15.Text = "Computador em casa"
        Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Label16.ForeColor = System.Drawing.Color.Blue
        Label16.Location = New System.Drawing.Point(195, 0)
        Label16.Margin = New Gizmox.WebGUI.Forms.Padding(15, 0, 0, 0)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(107, 23)
        Label16.TabIndex = 0
        Label16.Text = "Internet em casa"
        Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Label17.ForeColor = System.Drawing.Color.Blue
        Label17.Location = New System.Drawing.Point(3, 0)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(107, 23)
        Label17.TabIndex = 0
        Label17.Text = "Escalão do ASE"
        Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Label20.ForeColor = System.Drawing.Color.Blue
        Label20.Location = New System.Drawing.Point(3, 0)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(225, 23)
        Label20.TabIndex = 0
        Label20.Text = "Tipo de Contrato com o Ministério da Eucação"
        Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Label24.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom)  _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Left), Gizmox.WebGUI.Forms.AnchorStyles)
        Label24.ForeColor = System.Drawing.Color.Blue
        Label24.Location = New System.Drawing.Point(16, 16)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(168, 23)
        Label24.TabIndex = 0
        Label24.Text = "Capitação do Agregado Familiar"
        Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Label28.ForeColor = System.Drawing.Color.Blue
        Label28.Location = New System.Drawing.Point(5, 4)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(195, 23)
        Label28.TabIndex = 0
        Label28.Text = "Plano incluído no Despacho nº 50/2005"
        Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Label27.ForeColor = System.Drawing.Color.Blue
        Label27.Location = New System.Drawing.Point(294, 3)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(41, 23)
        Label27.TabIndex = 2
        Label27.Text = "Grau"
        Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Label26.ForeColor = System.Drawing.Color.Blue
        Label26.Location = New System.Drawing.Point(12, 29)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(107, 23)
        Label26.TabIndex = 1
        Label26.Text = "Escola Ens. Regular"
        Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Label25.ForeColor = System.Drawing.Color.Blue
        Label25.Location = New System.Drawing.Point(12, 3)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(49, 23)
        Label25.TabIndex = 0
        Label25.Text = "Regime"
        Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FlowLayoutPanel4
        '
        FlowLayoutPanel4.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        FlowLayoutPanel4.Controls.Add(Label20)
        FlowLayoutPanel4.Controls.Add(Me.CmbContratoMinisterio)
        FlowLayoutPanel4.Location = New System.Drawing.Point(2, 32)
        FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        FlowLayoutPanel4.Size = New System.Drawing.Size(656, 22)
        FlowLayoutPanel4.TabIndex = 4
        FlowLayoutPanel4.WrapContents = False
        '
        'CmbContratoMinisterio
        '
        Me.CmbContratoMinisterio.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbContratoMinisterio.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbContratoMinisterio.ForeColor = System.Drawing.Color.Gray
        Me.CmbContratoMinisterio.Location = New System.Drawing.Point(3, 26)
        Me.CmbContratoMinisterio.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
        Me.CmbContratoMinisterio.Name = "CmbContratoMinisterio"
        Me.CmbContratoMinisterio.Size = New System.Drawing.Size(223, 21)
        Me.CmbContratoMinisterio.TabIndex = 0
        '
        'FlowLayoutPanel3
        '
        FlowLayoutPanel3.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        FlowLayoutPanel3.Controls.Add(Label15)
        FlowLayoutPanel3.Controls.Add(Me.CmbComputador)
        FlowLayoutPanel3.Controls.Add(Label16)
        FlowLayoutPanel3.Controls.Add(Me.CmbInternet)
        FlowLayoutPanel3.Controls.Add(Me.CBTrabalhadorEstudante)
        FlowLayoutPanel3.Controls.Add(Me.txtDataTabEstudante)
        FlowLayoutPanel3.Location = New System.Drawing.Point(2, 60)
        FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        FlowLayoutPanel3.Size = New System.Drawing.Size(655, 22)
        FlowLayoutPanel3.TabIndex = 3
        FlowLayoutPanel3.WrapContents = False
        '
        'CmbComputador
        '
        Me.CmbComputador.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbComputador.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.CmbComputador.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbComputador.ForeColor = System.Drawing.Color.DimGray
        Me.CmbComputador.Location = New System.Drawing.Point(115, 0)
        Me.CmbComputador.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
        Me.CmbComputador.Name = "CmbComputador"
        Me.CmbComputador.Size = New System.Drawing.Size(65, 21)
        Me.CmbComputador.TabIndex = 0
        '
        'CmbInternet
        '
        Me.CmbInternet.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbInternet.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.CmbInternet.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbInternet.ForeColor = System.Drawing.Color.DimGray
        Me.CmbInternet.Location = New System.Drawing.Point(307, 0)
        Me.CmbInternet.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
        Me.CmbInternet.Name = "CmbInternet"
        Me.CmbInternet.Size = New System.Drawing.Size(66, 21)
        Me.CmbInternet.TabIndex = 0
        '
        'CBTrabalhadorEstudante
        '
        Me.CBTrabalhadorEstudante.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBTrabalhadorEstudante.ForeColor = System.Drawing.Color.Blue
        Me.CBTrabalhadorEstudante.Location = New System.Drawing.Point(388, 0)
        Me.CBTrabalhadorEstudante.Margin = New Gizmox.WebGUI.Forms.Padding(15, 0, 0, 0)
        Me.CBTrabalhadorEstudante.Name = "CBTrabalhadorEstudante"
        Me.CBTrabalhadorEstudante.Size = New System.Drawing.Size(104, 18)
        Me.CBTrabalhadorEstudante.TabIndex = 0
        Me.CBTrabalhadorEstudante.Text = "Trab. Estudante"
        '
        'txtDataTabEstudante
        '
        Me.txtDataTabEstudante.AllowDrag = False
        Me.txtDataTabEstudante.CustomStyle = "Masked"
        Me.txtDataTabEstudante.Location = New System.Drawing.Point(507, 0)
        Me.txtDataTabEstudante.Margin = New Gizmox.WebGUI.Forms.Padding(15, 0, 3, 3)
        Me.txtDataTabEstudante.Mask = "##-##-####"
        Me.txtDataTabEstudante.Name = "txtDataTabEstudante"
        Me.txtDataTabEstudante.Size = New System.Drawing.Size(79, 20)
        Me.txtDataTabEstudante.TabIndex = 10
        Me.txtDataTabEstudante.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'FlowLayoutPanel1
        '
        FlowLayoutPanel1.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        FlowLayoutPanel1.Controls.Add(Label17)
        FlowLayoutPanel1.Controls.Add(Me.cmbEscalao)
        FlowLayoutPanel1.Controls.Add(Label22)
        FlowLayoutPanel1.Controls.Add(Me.cmbEscalaoEIniciativas)
        FlowLayoutPanel1.Controls.Add(Label23)
        FlowLayoutPanel1.Controls.Add(Me.cmbEscalaoAbonoFamilia)
        FlowLayoutPanel1.Location = New System.Drawing.Point(5, 88)
        FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        FlowLayoutPanel1.Size = New System.Drawing.Size(653, 22)
        FlowLayoutPanel1.TabIndex = 1
        FlowLayoutPanel1.WrapContents = False
        '
        'cmbEscalao
        '
        Me.cmbEscalao.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.cmbEscalao.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.cmbEscalao.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbEscalao.ForeColor = System.Drawing.Color.DimGray
        Me.cmbEscalao.Location = New System.Drawing.Point(112, 0)
        Me.cmbEscalao.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
        Me.cmbEscalao.Name = "cmbEscalao"
        Me.cmbEscalao.Size = New System.Drawing.Size(64, 21)
        Me.cmbEscalao.TabIndex = 0
        '
        'Label22
        '
        Label22.ForeColor = System.Drawing.Color.Blue
        Label22.Location = New System.Drawing.Point(191, 0)
        Label22.Margin = New Gizmox.WebGUI.Forms.Padding(15, 0, 0, 0)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(108, 23)
        Label22.TabIndex = 0
        Label22.Text = "Escalão eIniciativas"
        Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbEscalaoEIniciativas
        '
        Me.cmbEscalaoEIniciativas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.cmbEscalaoEIniciativas.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.cmbEscalaoEIniciativas.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbEscalaoEIniciativas.ForeColor = System.Drawing.Color.DimGray
        Me.cmbEscalaoEIniciativas.Location = New System.Drawing.Point(304, 0)
        Me.cmbEscalaoEIniciativas.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
        Me.cmbEscalaoEIniciativas.Name = "cmbEscalaoEIniciativas"
        Me.cmbEscalaoEIniciativas.Size = New System.Drawing.Size(66, 21)
        Me.cmbEscalaoEIniciativas.TabIndex = 0
        '
        'Label23
        '
        Label23.ForeColor = System.Drawing.Color.Blue
        Label23.Location = New System.Drawing.Point(385, 0)
        Label23.Margin = New Gizmox.WebGUI.Forms.Padding(15, 0, 0, 0)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(117, 23)
        Label23.TabIndex = 0
        Label23.Text = "Escalão abono família"
        Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbEscalaoAbonoFamilia
        '
        Me.cmbEscalaoAbonoFamilia.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.cmbEscalaoAbonoFamilia.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbEscalaoAbonoFamilia.ForeColor = System.Drawing.Color.DimGray
        Me.cmbEscalaoAbonoFamilia.Location = New System.Drawing.Point(504, 0)
        Me.cmbEscalaoAbonoFamilia.Margin = New Gizmox.WebGUI.Forms.Padding(2, 0, 0, 0)
        Me.cmbEscalaoAbonoFamilia.Name = "cmbEscalaoAbonoFamilia"
        Me.cmbEscalaoAbonoFamilia.Size = New System.Drawing.Size(61, 21)
        Me.cmbEscalaoAbonoFamilia.TabIndex = 0
        '
        'Label7
        '
        Label7.ForeColor = System.Drawing.Color.Blue
        Label7.Location = New System.Drawing.Point(97, 3)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(74, 23)
        Label7.TabIndex = 0
        Label7.Text = "Reduz Turma"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Label4.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Label4.CustomTemplate = "TemporarioLegendas"
        Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ForeColor = System.Drawing.Color.Blue
        Label4.Location = New System.Drawing.Point(457, 232)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(108, 23)
        Label4.TabIndex = 0
        Label4.Text = "Data de nascimento"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Label14.CustomTemplate = "TemporarioLegendas"
        Label14.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ForeColor = System.Drawing.Color.Blue
        Label14.Location = New System.Drawing.Point(10, 234)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(99, 23)
        Label14.TabIndex = 0
        Label14.Text = "Tipo identificação"
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Label18.CustomTemplate = "TemporarioLegendas"
        Label18.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.ForeColor = System.Drawing.Color.Blue
        Label18.Location = New System.Drawing.Point(426, 95)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(35, 23)
        Label18.TabIndex = 0
        Label18.Text = "Sexo"
        Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Label19.ForeColor = System.Drawing.Color.Blue
        Label19.Location = New System.Drawing.Point(323, 208)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(132, 17)
        Label19.TabIndex = 0
        Label19.Text = "C. eletrónico institucional"
        Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblZona
        '
        Me.lblZona.ForeColor = System.Drawing.Color.Blue
        Me.lblZona.Location = New System.Drawing.Point(210, 1)
        Me.lblZona.Margin = New Gizmox.WebGUI.Forms.Padding(15, 0, 0, 0)
        Me.lblZona.Name = "lblZona"
        Me.lblZona.Size = New System.Drawing.Size(39, 23)
        Me.lblZona.TabIndex = 0
        Me.lblZona.Text = "Zona"
        Me.lblZona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUsaTransporte
        '
        Me.lblUsaTransporte.ForeColor = System.Drawing.Color.Blue
        Me.lblUsaTransporte.Location = New System.Drawing.Point(5, 1)
        Me.lblUsaTransporte.Name = "lblUsaTransporte"
        Me.lblUsaTransporte.Size = New System.Drawing.Size(120, 23)
        Me.lblUsaTransporte.TabIndex = 0
        Me.lblUsaTransporte.Text = "Usa transporte escolar"
        Me.lblUsaTransporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTransporteEscolar
        '
        Me.CmbTransporteEscolar.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbTransporteEscolar.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.CmbTransporteEscolar.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbTransporteEscolar.ForeColor = System.Drawing.Color.DimGray
        Me.CmbTransporteEscolar.Location = New System.Drawing.Point(130, 3)
        Me.CmbTransporteEscolar.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
        Me.CmbTransporteEscolar.Name = "CmbTransporteEscolar"
        Me.CmbTransporteEscolar.Size = New System.Drawing.Size(65, 21)
        Me.CmbTransporteEscolar.TabIndex = 0
        '
        'TxtZonaTransporteEscolar
        '
        Me.TxtZonaTransporteEscolar.AllowDrag = False
        Me.TxtZonaTransporteEscolar.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtZonaTransporteEscolar.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TxtZonaTransporteEscolar.ForeColor = System.Drawing.Color.DimGray
        Me.TxtZonaTransporteEscolar.Location = New System.Drawing.Point(254, 4)
        Me.TxtZonaTransporteEscolar.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
        Me.TxtZonaTransporteEscolar.Name = "TxtZonaTransporteEscolar"
        Me.TxtZonaTransporteEscolar.Size = New System.Drawing.Size(86, 20)
        Me.TxtZonaTransporteEscolar.TabIndex = 0
        '
        'txtCkbMISI
        '
        Me.txtCkbMISI.ForeColor = System.Drawing.Color.Blue
        Me.txtCkbMISI.Location = New System.Drawing.Point(549, 8)
        Me.txtCkbMISI.Margin = New Gizmox.WebGUI.Forms.Padding(15, 0, 0, 0)
        Me.txtCkbMISI.Name = "txtCkbMISI"
        Me.txtCkbMISI.Size = New System.Drawing.Size(108, 17)
        Me.txtCkbMISI.TabIndex = 0
        Me.txtCkbMISI.Text = "Exportar MISI"
        '
        'CBSaidaUltimoTempo
        '
        Me.CBSaidaUltimoTempo.ForeColor = System.Drawing.Color.Blue
        Me.CBSaidaUltimoTempo.Location = New System.Drawing.Point(18, 48)
        Me.CBSaidaUltimoTempo.Name = "CBSaidaUltimoTempo"
        Me.CBSaidaUltimoTempo.Size = New System.Drawing.Size(112, 17)
        Me.CBSaidaUltimoTempo.TabIndex = 0
        Me.CBSaidaUltimoTempo.Text = "Ao último tempo"
        '
        'CBSaidaAlmoco
        '
        Me.CBSaidaAlmoco.ForeColor = System.Drawing.Color.Blue
        Me.CBSaidaAlmoco.Location = New System.Drawing.Point(18, 29)
        Me.CBSaidaAlmoco.Name = "CBSaidaAlmoco"
        Me.CBSaidaAlmoco.Size = New System.Drawing.Size(113, 16)
        Me.CBSaidaAlmoco.TabIndex = 0
        Me.CBSaidaAlmoco.Text = "À hora de almoço"
        '
        'CBSaidaLivre
        '
        Me.CBSaidaLivre.ForeColor = System.Drawing.Color.Blue
        Me.CBSaidaLivre.Location = New System.Drawing.Point(18, 10)
        Me.CBSaidaLivre.Name = "CBSaidaLivre"
        Me.CBSaidaLivre.Size = New System.Drawing.Size(55, 16)
        Me.CBSaidaLivre.TabIndex = 0
        Me.CBSaidaLivre.Text = "Livre"
        '
        'BtGravar
        '
        Me.BtGravar.BackColor = System.Drawing.Color.White
        Me.BtGravar.CustomTemplate = "BtGravar_Style"
        Me.BtGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtGravar.ForeColor = System.Drawing.Color.Blue
        Me.BtGravar.Location = New System.Drawing.Point(968, 607)
        Me.BtGravar.Name = "BtGravar"
        Me.BtGravar.Size = New System.Drawing.Size(23, 25)
        Me.BtGravar.TabIndex = 0
        Me.BtGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.BtGravar, "Gravar")
        '
        'CmbParentescoEncarregadoEducacao
        '
        Me.CmbParentescoEncarregadoEducacao.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbParentescoEncarregadoEducacao.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.CmbParentescoEncarregadoEducacao.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.CmbParentescoEncarregadoEducacao.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbParentescoEncarregadoEducacao.ForeColor = System.Drawing.Color.DimGray
        Me.CmbParentescoEncarregadoEducacao.Location = New System.Drawing.Point(42, 24)
        Me.CmbParentescoEncarregadoEducacao.Name = "CmbParentescoEncarregadoEducacao"
        Me.CmbParentescoEncarregadoEducacao.Size = New System.Drawing.Size(93, 21)
        Me.CmbParentescoEncarregadoEducacao.TabIndex = 0
        '
        'CmbDistrito
        '
        Me.CmbDistrito.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbDistrito.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.CmbDistrito.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.CmbDistrito.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbDistrito.DropDownWidth = 200
        Me.CmbDistrito.ForeColor = System.Drawing.Color.DimGray
        Me.CmbDistrito.Location = New System.Drawing.Point(1, 98)
        Me.CmbDistrito.Name = "CmbDistrito"
        Me.CmbDistrito.Size = New System.Drawing.Size(126, 21)
        Me.CmbDistrito.TabIndex = 0
        '
        'TxtResidencia
        '
        Me.TxtResidencia.AllowDrag = False
        Me.TxtResidencia.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtResidencia.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TxtResidencia.ForeColor = System.Drawing.Color.DimGray
        Me.TxtResidencia.Location = New System.Drawing.Point(65, 0)
        Me.TxtResidencia.Multiline = True
        Me.TxtResidencia.Name = "TxtResidencia"
        Me.TxtResidencia.Size = New System.Drawing.Size(325, 68)
        Me.TxtResidencia.TabIndex = 0
        '
        'TxtPrimeiraParteCodigoPostal
        '
        Me.TxtPrimeiraParteCodigoPostal.AllowDrag = False
        Me.TxtPrimeiraParteCodigoPostal.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtPrimeiraParteCodigoPostal.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TxtPrimeiraParteCodigoPostal.ForeColor = System.Drawing.Color.DimGray
        Me.TxtPrimeiraParteCodigoPostal.Location = New System.Drawing.Point(65, 74)
        Me.TxtPrimeiraParteCodigoPostal.MaxLength = 4
        Me.TxtPrimeiraParteCodigoPostal.Name = "TxtPrimeiraParteCodigoPostal"
        Me.TxtPrimeiraParteCodigoPostal.Size = New System.Drawing.Size(60, 18)
        Me.TxtPrimeiraParteCodigoPostal.TabIndex = 0
        Me.TxtPrimeiraParteCodigoPostal.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'TxtSegundaParteCodigoPostal
        '
        Me.TxtSegundaParteCodigoPostal.AllowDrag = False
        Me.TxtSegundaParteCodigoPostal.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtSegundaParteCodigoPostal.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TxtSegundaParteCodigoPostal.ForeColor = System.Drawing.Color.DimGray
        Me.TxtSegundaParteCodigoPostal.Location = New System.Drawing.Point(131, 74)
        Me.TxtSegundaParteCodigoPostal.MaxLength = 3
        Me.TxtSegundaParteCodigoPostal.Name = "TxtSegundaParteCodigoPostal"
        Me.TxtSegundaParteCodigoPostal.Size = New System.Drawing.Size(27, 18)
        Me.TxtSegundaParteCodigoPostal.TabIndex = 0
        Me.TxtSegundaParteCodigoPostal.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'TxtLocalidade
        '
        Me.TxtLocalidade.AllowDrag = False
        Me.TxtLocalidade.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtLocalidade.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TxtLocalidade.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.TxtLocalidade.ForeColor = System.Drawing.Color.DimGray
        Me.TxtLocalidade.Location = New System.Drawing.Point(165, 74)
        Me.TxtLocalidade.Name = "TxtLocalidade"
        Me.TxtLocalidade.ReadOnly = True
        Me.TxtLocalidade.Size = New System.Drawing.Size(225, 18)
        Me.TxtLocalidade.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.TxtLocalidade, "Duplo click para escolher o Código Postal")
        '
        'TxtNIF
        '
        Me.TxtNIF.AllowDrag = False
        Me.TxtNIF.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtNIF.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TxtNIF.ForeColor = System.Drawing.Color.DimGray
        Me.TxtNIF.Location = New System.Drawing.Point(493, 0)
        Me.TxtNIF.Name = "TxtNIF"
        Me.TxtNIF.Size = New System.Drawing.Size(156, 18)
        Me.TxtNIF.TabIndex = 0
        Me.TxtNIF.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'CmbConcelho
        '
        Me.CmbConcelho.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbConcelho.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.CmbConcelho.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.CmbConcelho.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbConcelho.DropDownWidth = 200
        Me.CmbConcelho.ForeColor = System.Drawing.Color.DimGray
        Me.CmbConcelho.Location = New System.Drawing.Point(130, 98)
        Me.CmbConcelho.Name = "CmbConcelho"
        Me.CmbConcelho.Size = New System.Drawing.Size(126, 21)
        Me.CmbConcelho.TabIndex = 0
        '
        'CmbFreguesia
        '
        Me.CmbFreguesia.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbFreguesia.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.CmbFreguesia.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.CmbFreguesia.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbFreguesia.DropDownWidth = 350
        Me.CmbFreguesia.ForeColor = System.Drawing.Color.DimGray
        Me.CmbFreguesia.Location = New System.Drawing.Point(262, 98)
        Me.CmbFreguesia.Name = "CmbFreguesia"
        Me.CmbFreguesia.Size = New System.Drawing.Size(126, 21)
        Me.CmbFreguesia.TabIndex = 0
        '
        'TxtEmail
        '
        Me.TxtEmail.AllowDrag = False
        Me.TxtEmail.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtEmail.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TxtEmail.ForeColor = System.Drawing.Color.DimGray
        Me.TxtEmail.Location = New System.Drawing.Point(116, 208)
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(189, 18)
        Me.TxtEmail.TabIndex = 0
        '
        'TxtTelemovel
        '
        Me.TxtTelemovel.AllowDrag = False
        Me.TxtTelemovel.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtTelemovel.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TxtTelemovel.ForeColor = System.Drawing.Color.DimGray
        Me.TxtTelemovel.Location = New System.Drawing.Point(559, 74)
        Me.TxtTelemovel.Name = "TxtTelemovel"
        Me.TxtTelemovel.Size = New System.Drawing.Size(90, 18)
        Me.TxtTelemovel.TabIndex = 0
        Me.TxtTelemovel.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'TxtTelefone
        '
        Me.TxtTelefone.AllowDrag = False
        Me.TxtTelefone.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtTelefone.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TxtTelefone.ForeColor = System.Drawing.Color.DimGray
        Me.TxtTelefone.Location = New System.Drawing.Point(460, 74)
        Me.TxtTelefone.Name = "TxtTelefone"
        Me.TxtTelefone.Size = New System.Drawing.Size(93, 18)
        Me.TxtTelefone.TabIndex = 0
        Me.TxtTelefone.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'TxtNomeEncarregadoEducacao
        '
        Me.TxtNomeEncarregadoEducacao.AllowDrag = False
        Me.TxtNomeEncarregadoEducacao.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtNomeEncarregadoEducacao.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TxtNomeEncarregadoEducacao.ForeColor = System.Drawing.Color.DimGray
        Me.TxtNomeEncarregadoEducacao.Location = New System.Drawing.Point(187, 25)
        Me.TxtNomeEncarregadoEducacao.Name = "TxtNomeEncarregadoEducacao"
        Me.TxtNomeEncarregadoEducacao.Size = New System.Drawing.Size(314, 18)
        Me.TxtNomeEncarregadoEducacao.TabIndex = 0
        '
        'cmbNaturalidade
        '
        Me.cmbNaturalidade.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.cmbNaturalidade.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.cmbNaturalidade.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.cmbNaturalidade.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbNaturalidade.ForeColor = System.Drawing.Color.DimGray
        Me.cmbNaturalidade.Location = New System.Drawing.Point(493, 22)
        Me.cmbNaturalidade.Margin = New Gizmox.WebGUI.Forms.Padding(0, 0, 3, 0)
        Me.cmbNaturalidade.Name = "cmbNaturalidade"
        Me.cmbNaturalidade.Size = New System.Drawing.Size(159, 21)
        Me.cmbNaturalidade.TabIndex = 0
        '
        'cmbNacionalidade
        '
        Me.cmbNacionalidade.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.cmbNacionalidade.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.cmbNacionalidade.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.cmbNacionalidade.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbNacionalidade.ForeColor = System.Drawing.Color.DimGray
        Me.cmbNacionalidade.Location = New System.Drawing.Point(493, 47)
        Me.cmbNacionalidade.Margin = New Gizmox.WebGUI.Forms.Padding(0, 0, 3, 0)
        Me.cmbNacionalidade.Name = "cmbNacionalidade"
        Me.cmbNacionalidade.Size = New System.Drawing.Size(159, 21)
        Me.cmbNacionalidade.TabIndex = 0
        '
        'Label29
        '
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.Location = New System.Drawing.Point(0, 126)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(109, 17)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Formação Académica"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbFormacaoAcademica
        '
        Me.CmbFormacaoAcademica.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left)  _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.CmbFormacaoAcademica.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbFormacaoAcademica.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.CmbFormacaoAcademica.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.CmbFormacaoAcademica.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbFormacaoAcademica.ForeColor = System.Drawing.Color.DimGray
        Me.CmbFormacaoAcademica.Location = New System.Drawing.Point(116, 125)
        Me.CmbFormacaoAcademica.Name = "CmbFormacaoAcademica"
        Me.CmbFormacaoAcademica.Size = New System.Drawing.Size(532, 21)
        Me.CmbFormacaoAcademica.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(57, 153)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 17)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Profissão"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbProfissao
        '
        Me.CmbProfissao.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left)  _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.CmbProfissao.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbProfissao.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.CmbProfissao.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.CmbProfissao.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbProfissao.ForeColor = System.Drawing.Color.DimGray
        Me.CmbProfissao.Location = New System.Drawing.Point(116, 151)
        Me.CmbProfissao.Name = "CmbProfissao"
        Me.CmbProfissao.Size = New System.Drawing.Size(507, 21)
        Me.CmbProfissao.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(1, 178)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 17)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Situação de Emprego"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbSituacaoEmprego
        '
        Me.CmbSituacaoEmprego.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left)  _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.CmbSituacaoEmprego.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbSituacaoEmprego.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.CmbSituacaoEmprego.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.CmbSituacaoEmprego.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbSituacaoEmprego.ForeColor = System.Drawing.Color.DimGray
        Me.CmbSituacaoEmprego.Location = New System.Drawing.Point(116, 177)
        Me.CmbSituacaoEmprego.Name = "CmbSituacaoEmprego"
        Me.CmbSituacaoEmprego.Size = New System.Drawing.Size(532, 21)
        Me.CmbSituacaoEmprego.TabIndex = 0
        '
        'btProcurarProfissao
        '
        Me.btProcurarProfissao.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btProcurarProfissao.BackColor = System.Drawing.Color.White
        Me.btProcurarProfissao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btProcurarProfissao.ForeColor = System.Drawing.Color.Blue
        Me.btProcurarProfissao.Location = New System.Drawing.Point(628, 151)
        Me.btProcurarProfissao.Name = "btProcurarProfissao"
        Me.btProcurarProfissao.Size = New System.Drawing.Size(20, 21)
        Me.btProcurarProfissao.TabIndex = 0
        Me.btProcurarProfissao.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btProcurarProfissao, "Procurar Profissão")
        '
        'grpEE
        '
        Me.grpEE.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.grpEE.Controls.Add(Me.PADadosEE)
        Me.grpEE.Controls.Add(Label1)
        Me.grpEE.Controls.Add(Me.CmbParentescoEncarregadoEducacao)
        Me.grpEE.Controls.Add(Label8)
        Me.grpEE.Controls.Add(Me.TxtNomeEncarregadoEducacao)
        Me.grpEE.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.grpEE.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEE.ForeColor = System.Drawing.Color.Blue
        Me.grpEE.Location = New System.Drawing.Point(10, 10)
        Me.grpEE.Name = "grpEE"
        Me.grpEE.Size = New System.Drawing.Size(675, 315)
        Me.grpEE.TabIndex = 2
        Me.grpEE.TabStop = False
        Me.grpEE.Text = " Encarregado de Educação  "
        '
        'PADadosEE
        '
        Me.PADadosEE.Controls.Add(Label19)
        Me.PADadosEE.Controls.Add(Me.TxtEmailInstitucional)
        Me.PADadosEE.Controls.Add(Me.rbtSexoFeminino)
        Me.PADadosEE.Controls.Add(Me.rbtSexoMasculino)
        Me.PADadosEE.Controls.Add(Label18)
        Me.PADadosEE.Controls.Add(Me.txtDocIdent)
        Me.PADadosEE.Controls.Add(Label14)
        Me.PADadosEE.Controls.Add(Me.cmbTipoIdent)
        Me.PADadosEE.Controls.Add(Label4)
        Me.PADadosEE.Controls.Add(Me.msktxtNasc)
        Me.PADadosEE.Controls.Add(Label2)
        Me.PADadosEE.Controls.Add(Label11)
        Me.PADadosEE.Controls.Add(Me.btProcurarProfissao)
        Me.PADadosEE.Controls.Add(Label12)
        Me.PADadosEE.Controls.Add(Label3)
        Me.PADadosEE.Controls.Add(Label10)
        Me.PADadosEE.Controls.Add(Me.CmbSituacaoEmprego)
        Me.PADadosEE.Controls.Add(Label13)
        Me.PADadosEE.Controls.Add(Me.CmbFreguesia)
        Me.PADadosEE.Controls.Add(Me.Label5)
        Me.PADadosEE.Controls.Add(Me.TxtTelemovel)
        Me.PADadosEE.Controls.Add(Me.CmbDistrito)
        Me.PADadosEE.Controls.Add(Me.CmbConcelho)
        Me.PADadosEE.Controls.Add(Me.CmbProfissao)
        Me.PADadosEE.Controls.Add(Me.TxtTelefone)
        Me.PADadosEE.Controls.Add(Me.TxtResidencia)
        Me.PADadosEE.Controls.Add(Label9)
        Me.PADadosEE.Controls.Add(Me.Label6)
        Me.PADadosEE.Controls.Add(Me.TxtNIF)
        Me.PADadosEE.Controls.Add(Me.TxtPrimeiraParteCodigoPostal)
        Me.PADadosEE.Controls.Add(Me.cmbNaturalidade)
        Me.PADadosEE.Controls.Add(Me.CmbFormacaoAcademica)
        Me.PADadosEE.Controls.Add(Me.cmbNacionalidade)
        Me.PADadosEE.Controls.Add(Me.TxtSegundaParteCodigoPostal)
        Me.PADadosEE.Controls.Add(Me.TxtLocalidade)
        Me.PADadosEE.Controls.Add(Me.Label29)
        Me.PADadosEE.Controls.Add(Me.TxtEmail)
        Me.PADadosEE.Location = New System.Drawing.Point(12, 49)
        Me.PADadosEE.Name = "PADadosEE"
        Me.PADadosEE.Size = New System.Drawing.Size(662, 262)
        Me.PADadosEE.TabIndex = 1
        '
        'TxtEmailInstitucional
        '
        Me.TxtEmailInstitucional.AllowDrag = False
        Me.TxtEmailInstitucional.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtEmailInstitucional.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TxtEmailInstitucional.ForeColor = System.Drawing.Color.DimGray
        Me.TxtEmailInstitucional.Location = New System.Drawing.Point(460, 208)
        Me.TxtEmailInstitucional.Name = "TxtEmailInstitucional"
        Me.TxtEmailInstitucional.Size = New System.Drawing.Size(189, 18)
        Me.TxtEmailInstitucional.TabIndex = 0
        '
        'rbtSexoFeminino
        '
        Me.rbtSexoFeminino.CustomTemplate = "TemporarioRadioButtonStyler"
        Me.rbtSexoFeminino.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtSexoFeminino.ForeColor = System.Drawing.Color.DimGray
        Me.rbtSexoFeminino.Location = New System.Drawing.Point(471, 95)
        Me.rbtSexoFeminino.Name = "rbtSexoFeminino"
        Me.rbtSexoFeminino.Size = New System.Drawing.Size(83, 24)
        Me.rbtSexoFeminino.TabIndex = 5
        Me.rbtSexoFeminino.Text = "Feminino"
        '
        'rbtSexoMasculino
        '
        Me.rbtSexoMasculino.CustomTemplate = "TemporarioRadioButtonStyler"
        Me.rbtSexoMasculino.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtSexoMasculino.ForeColor = System.Drawing.Color.DimGray
        Me.rbtSexoMasculino.Location = New System.Drawing.Point(561, 95)
        Me.rbtSexoMasculino.Name = "rbtSexoMasculino"
        Me.rbtSexoMasculino.Size = New System.Drawing.Size(84, 24)
        Me.rbtSexoMasculino.TabIndex = 6
        Me.rbtSexoMasculino.Text = "Masculino"
        '
        'txtDocIdent
        '
        Me.txtDocIdent.AllowDrag = False
        Me.txtDocIdent.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtDocIdent.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtDocIdent.CustomTemplate = "TemporarioTextBox"
        Me.txtDocIdent.ForeColor = System.Drawing.Color.DimGray
        Me.txtDocIdent.Location = New System.Drawing.Point(286, 234)
        Me.txtDocIdent.MaxLength = 32
        Me.txtDocIdent.Name = "txtDocIdent"
        Me.txtDocIdent.Size = New System.Drawing.Size(159, 20)
        Me.txtDocIdent.TabIndex = 17
        '
        'cmbTipoIdent
        '
        Me.cmbTipoIdent.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbTipoIdent.CustomTemplate = "TemporarioComboBox"
        Me.cmbTipoIdent.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoIdent.ForeColor = System.Drawing.Color.DimGray
        Me.cmbTipoIdent.Location = New System.Drawing.Point(116, 234)
        Me.cmbTipoIdent.Name = "cmbTipoIdent"
        Me.cmbTipoIdent.Size = New System.Drawing.Size(162, 21)
        Me.cmbTipoIdent.TabIndex = 8
        '
        'msktxtNasc
        '
        Me.msktxtNasc.BackColor = System.Drawing.Color.White
        Me.msktxtNasc.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.DarkGray)
        Me.msktxtNasc.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.msktxtNasc.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.msktxtNasc.CustomTemplate = "TemporarioMaskedTextBox"
        Me.msktxtNasc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msktxtNasc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.msktxtNasc.Location = New System.Drawing.Point(568, 233)
        Me.msktxtNasc.Name = "msktxtNasc"
        Me.msktxtNasc.Size = New System.Drawing.Size(81, 21)
        Me.msktxtNasc.TabIndex = 16
        Me.msktxtNasc.Text = "__-__-____"
        Me.msktxtNasc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GBDadosAluno
        '
        Me.GBDadosAluno.Controls.Add(Me.PAAluno)
        Me.GBDadosAluno.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GBDadosAluno.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBDadosAluno.ForeColor = System.Drawing.Color.Blue
        Me.GBDadosAluno.Location = New System.Drawing.Point(10, 330)
        Me.GBDadosAluno.Name = "GBDadosAluno"
        Me.GBDadosAluno.Size = New System.Drawing.Size(675, 197)
        Me.GBDadosAluno.TabIndex = 3
        Me.GBDadosAluno.TabStop = False
        Me.GBDadosAluno.Text = "Aluno"
        '
        'PAAluno
        '
        Me.PAAluno.Controls.Add(FlowLayoutPanel3)
        Me.PAAluno.Controls.Add(Me.pnlContratoMinEduc_Patrocinio)
        Me.PAAluno.Controls.Add(Me.pnl_Capitacao)
        Me.PAAluno.Controls.Add(Me.cmbDespacho)
        Me.PAAluno.Controls.Add(FlowLayoutPanel1)
        Me.PAAluno.Controls.Add(Label28)
        Me.PAAluno.Controls.Add(Me.txtCkbMISI)
        Me.PAAluno.Controls.Add(Me.pnlContratoMinEduc_Cooperacao)
        Me.PAAluno.Controls.Add(FlowLayoutPanel4)
        Me.PAAluno.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.PAAluno.Location = New System.Drawing.Point(3, 17)
        Me.PAAluno.Name = "PAAluno"
        Me.PAAluno.Size = New System.Drawing.Size(669, 177)
        Me.PAAluno.TabIndex = 12
        '
        'pnlContratoMinEduc_Patrocinio
        '
        Me.pnlContratoMinEduc_Patrocinio.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightGray)
        Me.pnlContratoMinEduc_Patrocinio.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.pnlContratoMinEduc_Patrocinio.Controls.Add(Me.txtGrau)
        Me.pnlContratoMinEduc_Patrocinio.Controls.Add(Me.txtEscolaEnsRegular)
        Me.pnlContratoMinEduc_Patrocinio.Controls.Add(Me.cmbRegimePatrocinio)
        Me.pnlContratoMinEduc_Patrocinio.Controls.Add(Label27)
        Me.pnlContratoMinEduc_Patrocinio.Controls.Add(Label26)
        Me.pnlContratoMinEduc_Patrocinio.Controls.Add(Label25)
        Me.pnlContratoMinEduc_Patrocinio.Location = New System.Drawing.Point(207, 115)
        Me.pnlContratoMinEduc_Patrocinio.Name = "pnlContratoMinEduc_Patrocinio"
        Me.pnlContratoMinEduc_Patrocinio.Size = New System.Drawing.Size(454, 56)
        Me.pnlContratoMinEduc_Patrocinio.TabIndex = 7
        Me.pnlContratoMinEduc_Patrocinio.Visible = False
        '
        'txtGrau
        '
        Me.txtGrau.AllowDrag = False
        Me.txtGrau.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtGrau.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtGrau.ForeColor = System.Drawing.Color.DimGray
        Me.txtGrau.Location = New System.Drawing.Point(341, 5)
        Me.txtGrau.Name = "txtGrau"
        Me.txtGrau.Size = New System.Drawing.Size(100, 21)
        Me.txtGrau.TabIndex = 5
        Me.txtGrau.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtEscolaEnsRegular
        '
        Me.txtEscolaEnsRegular.AllowDrag = False
        Me.txtEscolaEnsRegular.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtEscolaEnsRegular.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtEscolaEnsRegular.ForeColor = System.Drawing.Color.DimGray
        Me.txtEscolaEnsRegular.Location = New System.Drawing.Point(125, 30)
        Me.txtEscolaEnsRegular.Name = "txtEscolaEnsRegular"
        Me.txtEscolaEnsRegular.Size = New System.Drawing.Size(316, 20)
        Me.txtEscolaEnsRegular.TabIndex = 4
        '
        'cmbRegimePatrocinio
        '
        Me.cmbRegimePatrocinio.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.cmbRegimePatrocinio.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.cmbRegimePatrocinio.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbRegimePatrocinio.ForeColor = System.Drawing.Color.DimGray
        Me.cmbRegimePatrocinio.Location = New System.Drawing.Point(64, 5)
        Me.cmbRegimePatrocinio.Name = "cmbRegimePatrocinio"
        Me.cmbRegimePatrocinio.Size = New System.Drawing.Size(181, 21)
        Me.cmbRegimePatrocinio.TabIndex = 3
        '
        'pnl_Capitacao
        '
        Me.pnl_Capitacao.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightGray)
        Me.pnl_Capitacao.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.pnl_Capitacao.Controls.Add(Me.txtCapitacaoAgregadoFamiliar)
        Me.pnl_Capitacao.Controls.Add(Label24)
        Me.pnl_Capitacao.Location = New System.Drawing.Point(207, 115)
        Me.pnl_Capitacao.Name = "pnl_Capitacao"
        Me.pnl_Capitacao.Size = New System.Drawing.Size(454, 56)
        Me.pnl_Capitacao.TabIndex = 6
        Me.pnl_Capitacao.Visible = False
        '
        'txtCapitacaoAgregadoFamiliar
        '
        Me.txtCapitacaoAgregadoFamiliar.AllowDrag = False
        Me.txtCapitacaoAgregadoFamiliar.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom)  _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Left), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.txtCapitacaoAgregadoFamiliar.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtCapitacaoAgregadoFamiliar.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtCapitacaoAgregadoFamiliar.ForeColor = System.Drawing.Color.DimGray
        Me.txtCapitacaoAgregadoFamiliar.Location = New System.Drawing.Point(190, 18)
        Me.txtCapitacaoAgregadoFamiliar.Name = "txtCapitacaoAgregadoFamiliar"
        Me.txtCapitacaoAgregadoFamiliar.Size = New System.Drawing.Size(100, 20)
        Me.txtCapitacaoAgregadoFamiliar.TabIndex = 1
        '
        'cmbDespacho
        '
        Me.cmbDespacho.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.cmbDespacho.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.cmbDespacho.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbDespacho.ForeColor = System.Drawing.Color.DimGray
        Me.cmbDespacho.Location = New System.Drawing.Point(232, 6)
        Me.cmbDespacho.Name = "cmbDespacho"
        Me.cmbDespacho.Size = New System.Drawing.Size(223, 21)
        Me.cmbDespacho.TabIndex = 3
        '
        'pnlContratoMinEduc_Cooperacao
        '
        Me.pnlContratoMinEduc_Cooperacao.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightGray)
        Me.pnlContratoMinEduc_Cooperacao.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.pnlContratoMinEduc_Cooperacao.Controls.Add(Me.txtDataValidade)
        Me.pnlContratoMinEduc_Cooperacao.Controls.Add(Me.txtDataInicio)
        Me.pnlContratoMinEduc_Cooperacao.Controls.Add(Me.lbValidade)
        Me.pnlContratoMinEduc_Cooperacao.Controls.Add(Me.lbInicio)
        Me.pnlContratoMinEduc_Cooperacao.Controls.Add(Me.optEncaminhadoEncEdu)
        Me.pnlContratoMinEduc_Cooperacao.Controls.Add(Me.optEncaminhadoEscola)
        Me.pnlContratoMinEduc_Cooperacao.Location = New System.Drawing.Point(207, 115)
        Me.pnlContratoMinEduc_Cooperacao.Name = "pnlContratoMinEduc_Cooperacao"
        Me.pnlContratoMinEduc_Cooperacao.Size = New System.Drawing.Size(454, 56)
        Me.pnlContratoMinEduc_Cooperacao.TabIndex = 5
        Me.pnlContratoMinEduc_Cooperacao.Visible = False
        '
        'txtDataValidade
        '
        Me.txtDataValidade.AllowDrag = False
        Me.txtDataValidade.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtDataValidade.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtDataValidade.CustomStyle = "Masked"
        Me.txtDataValidade.ForeColor = System.Drawing.Color.DimGray
        Me.txtDataValidade.Location = New System.Drawing.Point(362, 30)
        Me.txtDataValidade.Mask = "##-##-####"
        Me.txtDataValidade.Name = "txtDataValidade"
        Me.txtDataValidade.Size = New System.Drawing.Size(71, 20)
        Me.txtDataValidade.TabIndex = 3
        Me.txtDataValidade.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        Me.txtDataValidade.Visible = False
        '
        'txtDataInicio
        '
        Me.txtDataInicio.AllowDrag = False
        Me.txtDataInicio.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtDataInicio.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtDataInicio.CustomStyle = "Masked"
        Me.txtDataInicio.ForeColor = System.Drawing.Color.DimGray
        Me.txtDataInicio.Location = New System.Drawing.Point(362, 7)
        Me.txtDataInicio.Mask = "##-##-####"
        Me.txtDataInicio.Name = "txtDataInicio"
        Me.txtDataInicio.Size = New System.Drawing.Size(71, 20)
        Me.txtDataInicio.TabIndex = 3
        Me.txtDataInicio.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        Me.txtDataInicio.Visible = False
        '
        'lbValidade
        '
        Me.lbValidade.ForeColor = System.Drawing.Color.Blue
        Me.lbValidade.Location = New System.Drawing.Point(301, 30)
        Me.lbValidade.Name = "lbValidade"
        Me.lbValidade.Size = New System.Drawing.Size(55, 23)
        Me.lbValidade.TabIndex = 2
        Me.lbValidade.Text = "Validade"
        Me.lbValidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbValidade.Visible = False
        '
        'lbInicio
        '
        Me.lbInicio.ForeColor = System.Drawing.Color.Blue
        Me.lbInicio.Location = New System.Drawing.Point(301, 7)
        Me.lbInicio.Name = "lbInicio"
        Me.lbInicio.Size = New System.Drawing.Size(41, 23)
        Me.lbInicio.TabIndex = 2
        Me.lbInicio.Text = "Início"
        Me.lbInicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbInicio.Visible = False
        '
        'optEncaminhadoEncEdu
        '
        Me.optEncaminhadoEncEdu.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Bottom Or Gizmox.WebGUI.Forms.AnchorStyles.Left), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.optEncaminhadoEncEdu.ForeColor = System.Drawing.Color.Blue
        Me.optEncaminhadoEncEdu.Location = New System.Drawing.Point(14, 33)
        Me.optEncaminhadoEncEdu.Name = "optEncaminhadoEncEdu"
        Me.optEncaminhadoEncEdu.Size = New System.Drawing.Size(242, 24)
        Me.optEncaminhadoEncEdu.TabIndex = 1
        Me.optEncaminhadoEncEdu.Text = "Encaminhado pelo Encarregado de Educação"
        '
        'optEncaminhadoEscola
        '
        Me.optEncaminhadoEscola.ForeColor = System.Drawing.Color.Blue
        Me.optEncaminhadoEscola.Location = New System.Drawing.Point(14, 9)
        Me.optEncaminhadoEscola.Name = "optEncaminhadoEscola"
        Me.optEncaminhadoEscola.Size = New System.Drawing.Size(215, 24)
        Me.optEncaminhadoEscola.TabIndex = 0
        Me.optEncaminhadoEscola.Text = "Encaminhado por Organismo Estatal"
        '
        'grpAutorizacao
        '
        Me.grpAutorizacao.Controls.Add(Me.PAAutorizacao)
        Me.grpAutorizacao.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.grpAutorizacao.Location = New System.Drawing.Point(694, 10)
        Me.grpAutorizacao.Name = "grpAutorizacao"
        Me.grpAutorizacao.Size = New System.Drawing.Size(284, 154)
        Me.grpAutorizacao.TabIndex = 9
        Me.grpAutorizacao.TabStop = False
        Me.grpAutorizacao.Text = "Autorização para Sair da Escola"
        '
        'PAAutorizacao
        '
        Me.PAAutorizacao.Controls.Add(Me.CBSaidaLivre)
        Me.PAAutorizacao.Controls.Add(Me.ckbIntervalos)
        Me.PAAutorizacao.Controls.Add(Me.CBSaidaAlmoco)
        Me.PAAutorizacao.Controls.Add(Me.ckbFuros)
        Me.PAAutorizacao.Controls.Add(Me.CBSaidaUltimoTempo)
        Me.PAAutorizacao.Controls.Add(Me.ckbAcompanhado)
        Me.PAAutorizacao.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.PAAutorizacao.Location = New System.Drawing.Point(3, 17)
        Me.PAAutorizacao.Name = "PAAutorizacao"
        Me.PAAutorizacao.Size = New System.Drawing.Size(278, 134)
        Me.PAAutorizacao.TabIndex = 1
        '
        'ckbIntervalos
        '
        Me.ckbIntervalos.ForeColor = System.Drawing.Color.Blue
        Me.ckbIntervalos.Location = New System.Drawing.Point(18, 106)
        Me.ckbIntervalos.Name = "ckbIntervalos"
        Me.ckbIntervalos.Size = New System.Drawing.Size(112, 16)
        Me.ckbIntervalos.TabIndex = 0
        Me.ckbIntervalos.Text = "Intervalos"
        '
        'ckbFuros
        '
        Me.ckbFuros.ForeColor = System.Drawing.Color.Blue
        Me.ckbFuros.Location = New System.Drawing.Point(18, 87)
        Me.ckbFuros.Name = "ckbFuros"
        Me.ckbFuros.Size = New System.Drawing.Size(112, 16)
        Me.ckbFuros.TabIndex = 0
        Me.ckbFuros.Text = "Furos"
        '
        'ckbAcompanhado
        '
        Me.ckbAcompanhado.ForeColor = System.Drawing.Color.Blue
        Me.ckbAcompanhado.Location = New System.Drawing.Point(18, 67)
        Me.ckbAcompanhado.Name = "ckbAcompanhado"
        Me.ckbAcompanhado.Size = New System.Drawing.Size(112, 18)
        Me.ckbAcompanhado.TabIndex = 0
        Me.ckbAcompanhado.Text = "Acompanhado"
        '
        'cmbReduzTurma
        '
        Me.cmbReduzTurma.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.cmbReduzTurma.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.cmbReduzTurma.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbReduzTurma.ForeColor = System.Drawing.Color.DimGray
        Me.cmbReduzTurma.Location = New System.Drawing.Point(180, 5)
        Me.cmbReduzTurma.Name = "cmbReduzTurma"
        Me.cmbReduzTurma.Size = New System.Drawing.Size(63, 21)
        Me.cmbReduzTurma.TabIndex = 3
        '
        'CBTAlunoNEE
        '
        Me.CBTAlunoNEE.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBTAlunoNEE.ForeColor = System.Drawing.Color.Blue
        Me.CBTAlunoNEE.Location = New System.Drawing.Point(9, 6)
        Me.CBTAlunoNEE.Name = "CBTAlunoNEE"
        Me.CBTAlunoNEE.Size = New System.Drawing.Size(77, 18)
        Me.CBTAlunoNEE.TabIndex = 0
        Me.CBTAlunoNEE.Text = "Aluno NEE"
        '
        'txtIDCodigoPostal
        '
        Me.txtIDCodigoPostal.AllowDrag = False
        Me.txtIDCodigoPostal.ForeColor = System.Drawing.Color.DimGray
        Me.txtIDCodigoPostal.Location = New System.Drawing.Point(744, 576)
        Me.txtIDCodigoPostal.Name = "txtIDCodigoPostal"
        Me.txtIDCodigoPostal.Size = New System.Drawing.Size(83, 20)
        Me.txtIDCodigoPostal.TabIndex = 8
        Me.txtIDCodigoPostal.Visible = False
        '
        'txtObservacoes
        '
        Me.txtObservacoes.AllowDrag = False
        Me.txtObservacoes.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtObservacoes.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtObservacoes.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.txtObservacoes.ForeColor = System.Drawing.Color.DimGray
        Me.txtObservacoes.Location = New System.Drawing.Point(0, 0)
        Me.txtObservacoes.Multiline = True
        Me.txtObservacoes.Name = "txtObservacoes"
        Me.txtObservacoes.Size = New System.Drawing.Size(291, 372)
        Me.txtObservacoes.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.AllowDrag = False
        Me.TextBox1.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox1.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox1.Location = New System.Drawing.Point(341, 5)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 5
        '
        'TextBox2
        '
        Me.TextBox2.AllowDrag = False
        Me.TextBox2.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox2.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox2.Location = New System.Drawing.Point(125, 30)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(316, 20)
        Me.TextBox2.TabIndex = 4
        '
        'ComboBox1
        '
        Me.ComboBox1.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.ComboBox1.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox1.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox1.Location = New System.Drawing.Point(64, 5)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(181, 21)
        Me.ComboBox1.TabIndex = 3
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label30.ForeColor = System.Drawing.Color.DarkGray
        Me.Label30.Location = New System.Drawing.Point(294, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(41, 23)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "Grau"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label31.ForeColor = System.Drawing.Color.DarkGray
        Me.Label31.Location = New System.Drawing.Point(12, 29)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(107, 23)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "Escola Ens. Regular"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label32.ForeColor = System.Drawing.Color.DarkGray
        Me.Label32.Location = New System.Drawing.Point(12, 3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(49, 23)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Regime"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox1.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(12, 33)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(675, 225)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Encarregado de Educação  "
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 21
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label33, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label34, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label35, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label36, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.ComboBox2, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ComboBox3, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox3, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox4, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox5, 5, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox6, 6, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label37, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox7, 17, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label38, 16, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ComboBox4, 5, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.ComboBox5, 9, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label39, 13, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox8, 15, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label40, 13, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label41, 13, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label42, 13, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox9, 18, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox10, 15, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox11, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ComboBox6, 16, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ComboBox7, 16, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label43, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.ComboBox8, 5, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label44, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.ComboBox9, 3, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label45, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.ComboBox10, 5, 7)
        Me.TableLayoutPanel2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(7, 24)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 8
        Me.TableLayoutPanel2.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(662, 192)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label33.ForeColor = System.Drawing.Color.DarkGray
        Me.Label33.Location = New System.Drawing.Point(0, 168)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(1, 23)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Tipo"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label34.ForeColor = System.Drawing.Color.DarkGray
        Me.Label34.Location = New System.Drawing.Point(5, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(27, 23)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Tipo"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label35, 2)
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label35.ForeColor = System.Drawing.Color.DarkGray
        Me.Label35.Location = New System.Drawing.Point(5, 24)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 23)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "Residência"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label36, 2)
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label36.ForeColor = System.Drawing.Color.DarkGray
        Me.Label36.Location = New System.Drawing.Point(5, 72)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(60, 23)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Cód.Postal"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox2
        '
        Me.ComboBox2.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel2.SetColumnSpan(Me.ComboBox2, 3)
        Me.ComboBox2.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox2.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox2.Location = New System.Drawing.Point(38, 0)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(5, 21)
        Me.ComboBox2.TabIndex = 0
        '
        'ComboBox3
        '
        Me.ComboBox3.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel2.SetColumnSpan(Me.ComboBox3, 4)
        Me.ComboBox3.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox3.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox3.Location = New System.Drawing.Point(5, 96)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(5, 21)
        Me.ComboBox3.TabIndex = 0
        '
        'TextBox3
        '
        Me.TextBox3.AllowDrag = False
        Me.TextBox3.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel2.SetColumnSpan(Me.TextBox3, 10)
        Me.TextBox3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox3.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox3.Location = New System.Drawing.Point(74, 27)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TableLayoutPanel2.SetRowSpan(Me.TextBox3, 2)
        Me.TextBox3.Size = New System.Drawing.Size(324, 42)
        Me.TextBox3.TabIndex = 0
        '
        'TextBox4
        '
        Me.TextBox4.AllowDrag = False
        Me.TextBox4.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel2.SetColumnSpan(Me.TextBox4, 2)
        Me.TextBox4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox4.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox4.Location = New System.Drawing.Point(74, 75)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(60, 18)
        Me.TextBox4.TabIndex = 0
        '
        'TextBox5
        '
        Me.TextBox5.AllowDrag = False
        Me.TextBox5.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TextBox5.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox5.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox5.Location = New System.Drawing.Point(140, 75)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(27, 18)
        Me.TextBox5.TabIndex = 0
        '
        'TextBox6
        '
        Me.TextBox6.AllowDrag = False
        Me.TextBox6.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel2.SetColumnSpan(Me.TextBox6, 7)
        Me.TextBox6.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox6.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox6.Location = New System.Drawing.Point(173, 75)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(225, 18)
        Me.TextBox6.TabIndex = 0
        '
        'Label37
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label37, 2)
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label37.ForeColor = System.Drawing.Color.DarkGray
        Me.Label37.Location = New System.Drawing.Point(137, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(60, 23)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Nome"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox7
        '
        Me.TextBox7.AllowDrag = False
        Me.TextBox7.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel2.SetColumnSpan(Me.TextBox7, 4)
        Me.TextBox7.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox7.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox7.Location = New System.Drawing.Point(536, 3)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(126, 18)
        Me.TextBox7.TabIndex = 0
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label38.ForeColor = System.Drawing.Color.DarkGray
        Me.Label38.Location = New System.Drawing.Point(500, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(27, 23)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "NIF"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox4
        '
        Me.ComboBox4.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel2.SetColumnSpan(Me.ComboBox4, 4)
        Me.ComboBox4.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox4.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox4.Location = New System.Drawing.Point(137, 96)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(5, 21)
        Me.ComboBox4.TabIndex = 0
        '
        'ComboBox5
        '
        Me.ComboBox5.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel2.SetColumnSpan(Me.ComboBox5, 4)
        Me.ComboBox5.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox5.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox5.Location = New System.Drawing.Point(269, 96)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(5, 21)
        Me.ComboBox5.TabIndex = 0
        '
        'Label39
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label39, 2)
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label39.ForeColor = System.Drawing.Color.DarkGray
        Me.Label39.Location = New System.Drawing.Point(401, 96)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(59, 23)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "E-mail"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox8
        '
        Me.TextBox8.AllowDrag = False
        Me.TextBox8.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel2.SetColumnSpan(Me.TextBox8, 6)
        Me.TextBox8.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox8.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox8.Location = New System.Drawing.Point(470, 99)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(192, 18)
        Me.TextBox8.TabIndex = 0
        '
        'Label40
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label40, 3)
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label40.ForeColor = System.Drawing.Color.DarkGray
        Me.Label40.Location = New System.Drawing.Point(401, 24)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(82, 23)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "Naturalidade"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label41, 3)
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label41.ForeColor = System.Drawing.Color.DarkGray
        Me.Label41.Location = New System.Drawing.Point(401, 48)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(82, 23)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "Nacionalidade"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label42, 2)
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label42.ForeColor = System.Drawing.Color.DarkGray
        Me.Label42.Location = New System.Drawing.Point(401, 72)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(59, 23)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "Telef./Tlm."
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox9
        '
        Me.TextBox9.AllowDrag = False
        Me.TextBox9.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel2.SetColumnSpan(Me.TextBox9, 3)
        Me.TextBox9.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox9.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox9.Location = New System.Drawing.Point(569, 75)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(93, 18)
        Me.TextBox9.TabIndex = 0
        '
        'TextBox10
        '
        Me.TextBox10.AllowDrag = False
        Me.TextBox10.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel2.SetColumnSpan(Me.TextBox10, 3)
        Me.TextBox10.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox10.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox10.Location = New System.Drawing.Point(470, 75)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(93, 18)
        Me.TextBox10.TabIndex = 0
        '
        'TextBox11
        '
        Me.TextBox11.AllowDrag = False
        Me.TextBox11.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel2.SetColumnSpan(Me.TextBox11, 9)
        Me.TextBox11.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox11.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox11.Location = New System.Drawing.Point(206, 3)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(291, 18)
        Me.TextBox11.TabIndex = 0
        '
        'ComboBox6
        '
        Me.ComboBox6.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel2.SetColumnSpan(Me.ComboBox6, 5)
        Me.ComboBox6.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox6.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox6.Location = New System.Drawing.Point(500, 24)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(5, 21)
        Me.ComboBox6.TabIndex = 0
        '
        'ComboBox7
        '
        Me.ComboBox7.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel2.SetColumnSpan(Me.ComboBox7, 5)
        Me.ComboBox7.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox7.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox7.Location = New System.Drawing.Point(500, 48)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(5, 21)
        Me.ComboBox7.TabIndex = 0
        '
        'Label43
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label43, 4)
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label43.ForeColor = System.Drawing.Color.DarkGray
        Me.Label43.Location = New System.Drawing.Point(5, 120)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(126, 24)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "Formação Académica"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox8
        '
        Me.ComboBox8.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left)  _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.ComboBox8.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel2.SetColumnSpan(Me.ComboBox8, 12)
        Me.ComboBox8.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox8.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox8.Location = New System.Drawing.Point(137, 120)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(396, 21)
        Me.ComboBox8.TabIndex = 0
        '
        'Label44
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label44, 2)
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label44.ForeColor = System.Drawing.Color.DarkGray
        Me.Label44.Location = New System.Drawing.Point(5, 144)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(60, 24)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "Profissão"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox9
        '
        Me.ComboBox9.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left)  _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.ComboBox9.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel2.SetColumnSpan(Me.ComboBox9, 13)
        Me.ComboBox9.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox9.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox9.Location = New System.Drawing.Point(71, 144)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(429, 21)
        Me.ComboBox9.TabIndex = 0
        '
        'Label45
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label45, 4)
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label45.ForeColor = System.Drawing.Color.DarkGray
        Me.Label45.Location = New System.Drawing.Point(5, 168)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(126, 23)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "Situação de Emprego"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox10
        '
        Me.ComboBox10.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left)  _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.ComboBox10.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel2.SetColumnSpan(Me.ComboBox10, 12)
        Me.ComboBox10.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox10.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox10.Location = New System.Drawing.Point(137, 168)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(396, 21)
        Me.ComboBox10.TabIndex = 0
        '
        'TextBox12
        '
        Me.TextBox12.AllowDrag = False
        Me.TextBox12.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TextBox12.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox12.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox12.Location = New System.Drawing.Point(125, 30)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(316, 20)
        Me.TextBox12.TabIndex = 4
        '
        'ComboBox11
        '
        Me.ComboBox11.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.ComboBox11.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox11.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox11.Location = New System.Drawing.Point(64, 5)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(181, 21)
        Me.ComboBox11.TabIndex = 3
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label46.ForeColor = System.Drawing.Color.DarkGray
        Me.Label46.Location = New System.Drawing.Point(294, 3)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(41, 23)
        Me.Label46.TabIndex = 2
        Me.Label46.Text = "Grau"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label47.ForeColor = System.Drawing.Color.DarkGray
        Me.Label47.Location = New System.Drawing.Point(12, 29)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(107, 23)
        Me.Label47.TabIndex = 1
        Me.Label47.Text = "Escola Ens. Regular"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label48.ForeColor = System.Drawing.Color.DarkGray
        Me.Label48.Location = New System.Drawing.Point(12, 3)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(49, 23)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "Regime"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBox2.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(12, 33)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(675, 225)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Encarregado de Educação  "
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 21
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label49, 0, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.Label50, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label51, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label52, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.ComboBox12, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.ComboBox13, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox13, 3, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox14, 3, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox15, 5, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox16, 6, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label53, 5, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox17, 17, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label54, 16, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.ComboBox14, 5, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.ComboBox15, 9, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label55, 13, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox18, 15, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label56, 13, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label57, 13, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label58, 13, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox19, 18, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox20, 15, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox21, 7, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.ComboBox16, 16, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.ComboBox17, 16, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label59, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.ComboBox18, 5, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Label60, 1, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.ComboBox19, 3, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.Label61, 1, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.ComboBox20, 5, 7)
        Me.TableLayoutPanel4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(7, 24)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 8
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(662, 192)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label49.ForeColor = System.Drawing.Color.DarkGray
        Me.Label49.Location = New System.Drawing.Point(0, 168)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(1, 23)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "Tipo"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label50.ForeColor = System.Drawing.Color.DarkGray
        Me.Label50.Location = New System.Drawing.Point(5, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(27, 23)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "Tipo"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label51, 2)
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label51.ForeColor = System.Drawing.Color.DarkGray
        Me.Label51.Location = New System.Drawing.Point(5, 24)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(60, 23)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "Residência"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label52, 2)
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label52.ForeColor = System.Drawing.Color.DarkGray
        Me.Label52.Location = New System.Drawing.Point(5, 72)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(60, 23)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "Cód.Postal"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox12
        '
        Me.ComboBox12.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel4.SetColumnSpan(Me.ComboBox12, 3)
        Me.ComboBox12.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox12.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox12.Location = New System.Drawing.Point(38, 0)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(5, 21)
        Me.ComboBox12.TabIndex = 0
        '
        'ComboBox13
        '
        Me.ComboBox13.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel4.SetColumnSpan(Me.ComboBox13, 4)
        Me.ComboBox13.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox13.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox13.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox13.Location = New System.Drawing.Point(5, 96)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(5, 21)
        Me.ComboBox13.TabIndex = 0
        '
        'TextBox13
        '
        Me.TextBox13.AllowDrag = False
        Me.TextBox13.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel4.SetColumnSpan(Me.TextBox13, 10)
        Me.TextBox13.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox13.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox13.Location = New System.Drawing.Point(74, 27)
        Me.TextBox13.Multiline = True
        Me.TextBox13.Name = "TextBox13"
        Me.TableLayoutPanel4.SetRowSpan(Me.TextBox13, 2)
        Me.TextBox13.Size = New System.Drawing.Size(324, 42)
        Me.TextBox13.TabIndex = 0
        '
        'TextBox14
        '
        Me.TextBox14.AllowDrag = False
        Me.TextBox14.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel4.SetColumnSpan(Me.TextBox14, 2)
        Me.TextBox14.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox14.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox14.Location = New System.Drawing.Point(74, 75)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(60, 18)
        Me.TextBox14.TabIndex = 0
        '
        'TextBox15
        '
        Me.TextBox15.AllowDrag = False
        Me.TextBox15.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TextBox15.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox15.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox15.Location = New System.Drawing.Point(140, 75)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(27, 18)
        Me.TextBox15.TabIndex = 0
        '
        'TextBox16
        '
        Me.TextBox16.AllowDrag = False
        Me.TextBox16.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel4.SetColumnSpan(Me.TextBox16, 7)
        Me.TextBox16.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox16.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox16.Location = New System.Drawing.Point(173, 75)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(225, 18)
        Me.TextBox16.TabIndex = 0
        '
        'Label53
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label53, 2)
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label53.ForeColor = System.Drawing.Color.DarkGray
        Me.Label53.Location = New System.Drawing.Point(137, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(60, 23)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "Nome"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox17
        '
        Me.TextBox17.AllowDrag = False
        Me.TextBox17.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel4.SetColumnSpan(Me.TextBox17, 4)
        Me.TextBox17.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox17.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox17.Location = New System.Drawing.Point(536, 3)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(126, 18)
        Me.TextBox17.TabIndex = 0
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label54.ForeColor = System.Drawing.Color.DarkGray
        Me.Label54.Location = New System.Drawing.Point(500, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(27, 23)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "NIF"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox14
        '
        Me.ComboBox14.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel4.SetColumnSpan(Me.ComboBox14, 4)
        Me.ComboBox14.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox14.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox14.Location = New System.Drawing.Point(137, 96)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(5, 21)
        Me.ComboBox14.TabIndex = 0
        '
        'ComboBox15
        '
        Me.ComboBox15.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel4.SetColumnSpan(Me.ComboBox15, 4)
        Me.ComboBox15.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox15.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox15.Location = New System.Drawing.Point(269, 96)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(5, 21)
        Me.ComboBox15.TabIndex = 0
        '
        'Label55
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label55, 2)
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label55.ForeColor = System.Drawing.Color.DarkGray
        Me.Label55.Location = New System.Drawing.Point(401, 96)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(59, 23)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "E-mail"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox18
        '
        Me.TextBox18.AllowDrag = False
        Me.TextBox18.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel4.SetColumnSpan(Me.TextBox18, 6)
        Me.TextBox18.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox18.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox18.Location = New System.Drawing.Point(470, 99)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(192, 18)
        Me.TextBox18.TabIndex = 0
        '
        'Label56
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label56, 3)
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label56.ForeColor = System.Drawing.Color.DarkGray
        Me.Label56.Location = New System.Drawing.Point(401, 24)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(82, 23)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "Naturalidade"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label57
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label57, 3)
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label57.ForeColor = System.Drawing.Color.DarkGray
        Me.Label57.Location = New System.Drawing.Point(401, 48)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(82, 23)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "Nacionalidade"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label58
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label58, 2)
        Me.Label58.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label58.ForeColor = System.Drawing.Color.DarkGray
        Me.Label58.Location = New System.Drawing.Point(401, 72)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(59, 23)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "Telef./Tlm."
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox19
        '
        Me.TextBox19.AllowDrag = False
        Me.TextBox19.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel4.SetColumnSpan(Me.TextBox19, 3)
        Me.TextBox19.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox19.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox19.Location = New System.Drawing.Point(569, 75)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(93, 18)
        Me.TextBox19.TabIndex = 0
        '
        'TextBox20
        '
        Me.TextBox20.AllowDrag = False
        Me.TextBox20.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel4.SetColumnSpan(Me.TextBox20, 3)
        Me.TextBox20.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox20.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox20.Location = New System.Drawing.Point(470, 75)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(93, 18)
        Me.TextBox20.TabIndex = 0
        '
        'TextBox21
        '
        Me.TextBox21.AllowDrag = False
        Me.TextBox21.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel4.SetColumnSpan(Me.TextBox21, 9)
        Me.TextBox21.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TextBox21.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox21.Location = New System.Drawing.Point(206, 3)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(291, 18)
        Me.TextBox21.TabIndex = 0
        '
        'ComboBox16
        '
        Me.ComboBox16.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel4.SetColumnSpan(Me.ComboBox16, 5)
        Me.ComboBox16.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox16.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox16.Location = New System.Drawing.Point(500, 24)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(5, 21)
        Me.ComboBox16.TabIndex = 0
        '
        'ComboBox17
        '
        Me.ComboBox17.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel4.SetColumnSpan(Me.ComboBox17, 5)
        Me.ComboBox17.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox17.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox17.Location = New System.Drawing.Point(500, 48)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(5, 21)
        Me.ComboBox17.TabIndex = 0
        '
        'Label59
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label59, 4)
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label59.ForeColor = System.Drawing.Color.DarkGray
        Me.Label59.Location = New System.Drawing.Point(5, 120)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(126, 24)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "Formação Académica"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox18
        '
        Me.ComboBox18.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left)  _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.ComboBox18.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel4.SetColumnSpan(Me.ComboBox18, 12)
        Me.ComboBox18.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox18.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox18.Location = New System.Drawing.Point(137, 120)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(396, 21)
        Me.ComboBox18.TabIndex = 0
        '
        'Label60
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label60, 2)
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label60.ForeColor = System.Drawing.Color.DarkGray
        Me.Label60.Location = New System.Drawing.Point(5, 144)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(60, 24)
        Me.Label60.TabIndex = 0
        Me.Label60.Text = "Profissão"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox19
        '
        Me.ComboBox19.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left)  _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.ComboBox19.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel4.SetColumnSpan(Me.ComboBox19, 13)
        Me.ComboBox19.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox19.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox19.Location = New System.Drawing.Point(71, 144)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(429, 21)
        Me.ComboBox19.TabIndex = 0
        '
        'Label61
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label61, 4)
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label61.ForeColor = System.Drawing.Color.DarkGray
        Me.Label61.Location = New System.Drawing.Point(5, 168)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(126, 23)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "Situação de Emprego"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox20
        '
        Me.ComboBox20.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left)  _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.ComboBox20.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel4.SetColumnSpan(Me.ComboBox20, 12)
        Me.ComboBox20.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ComboBox20.ForeColor = System.Drawing.Color.DimGray
        Me.ComboBox20.Location = New System.Drawing.Point(137, 168)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(396, 21)
        Me.ComboBox20.TabIndex = 0
        '
        'grpObservacoes
        '
        Me.grpObservacoes.Controls.Add(Me.PAObservacoes)
        Me.grpObservacoes.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.grpObservacoes.Location = New System.Drawing.Point(694, 175)
        Me.grpObservacoes.Name = "grpObservacoes"
        Me.grpObservacoes.Size = New System.Drawing.Size(297, 392)
        Me.grpObservacoes.TabIndex = 10
        Me.grpObservacoes.TabStop = False
        Me.grpObservacoes.Text = "Observações"
        '
        'PAObservacoes
        '
        Me.PAObservacoes.Controls.Add(Me.txtObservacoes)
        Me.PAObservacoes.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.PAObservacoes.Location = New System.Drawing.Point(3, 17)
        Me.PAObservacoes.Name = "PAObservacoes"
        Me.PAObservacoes.Size = New System.Drawing.Size(291, 372)
        Me.PAObservacoes.TabIndex = 1
        '
        'grpNEE
        '
        Me.grpNEE.Controls.Add(Me.PANEE)
        Me.grpNEE.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.grpNEE.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpNEE.Location = New System.Drawing.Point(9, 532)
        Me.grpNEE.Name = "grpNEE"
        Me.grpNEE.Size = New System.Drawing.Size(676, 51)
        Me.grpNEE.TabIndex = 11
        Me.grpNEE.TabStop = False
        Me.grpNEE.Text = "Sinalizações relativas à educação especial (e relacionadas)"
        '
        'PANEE
        '
        Me.PANEE.Controls.Add(Me.CBTAlunoNEE)
        Me.PANEE.Controls.Add(Me.cmbReduzTurma)
        Me.PANEE.Controls.Add(Label7)
        Me.PANEE.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.PANEE.Location = New System.Drawing.Point(3, 17)
        Me.PANEE.Name = "PANEE"
        Me.PANEE.Size = New System.Drawing.Size(670, 31)
        Me.PANEE.TabIndex = 4
        '
        'grpOutros
        '
        Me.grpOutros.Controls.Add(Me.PAOutros)
        Me.grpOutros.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.grpOutros.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOutros.Location = New System.Drawing.Point(9, 585)
        Me.grpOutros.Name = "grpOutros"
        Me.grpOutros.Size = New System.Drawing.Size(676, 51)
        Me.grpOutros.TabIndex = 12
        Me.grpOutros.TabStop = False
        Me.grpOutros.Text = "Outros"
        '
        'PAOutros
        '
        Me.PAOutros.Controls.Add(Me.lblUsaTransporte)
        Me.PAOutros.Controls.Add(Me.TxtZonaTransporteEscolar)
        Me.PAOutros.Controls.Add(Me.CmbTransporteEscolar)
        Me.PAOutros.Controls.Add(Me.lblZona)
        Me.PAOutros.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.PAOutros.Location = New System.Drawing.Point(3, 17)
        Me.PAOutros.Name = "PAOutros"
        Me.PAOutros.Size = New System.Drawing.Size(670, 27)
        Me.PAOutros.TabIndex = 3
        '
        'JEncarregadoEduNew
        '
        Me.BackColor = System.Drawing.Color.White
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.grpOutros)
        Me.Controls.Add(Me.grpNEE)
        Me.Controls.Add(Me.grpEE)
        Me.Controls.Add(Me.grpObservacoes)
        Me.Controls.Add(Me.txtIDCodigoPostal)
        Me.Controls.Add(Me.BtGravar)
        Me.Controls.Add(Me.grpAutorizacao)
        Me.Controls.Add(Me.GBDadosAluno)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(15, 15)
        Me.Size = New System.Drawing.Size(1000, 641)
        Me.Text = "REGISTO DE DADOS DA MATRÍCULA"
        FlowLayoutPanel4.ResumeLayout(False)
        FlowLayoutPanel3.ResumeLayout(False)
        FlowLayoutPanel1.ResumeLayout(False)
        Me.grpEE.ResumeLayout(False)
        Me.PADadosEE.ResumeLayout(False)
        Me.GBDadosAluno.ResumeLayout(False)
        Me.PAAluno.ResumeLayout(False)
        Me.pnlContratoMinEduc_Patrocinio.ResumeLayout(False)
        Me.pnl_Capitacao.ResumeLayout(False)
        Me.pnlContratoMinEduc_Cooperacao.ResumeLayout(False)
        Me.grpAutorizacao.ResumeLayout(False)
        Me.PAAutorizacao.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.grpObservacoes.ResumeLayout(False)
        Me.PAObservacoes.ResumeLayout(False)
        Me.grpNEE.ResumeLayout(False)
        Me.PANEE.ResumeLayout(False)
        Me.grpOutros.ResumeLayout(False)
        Me.PAOutros.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
