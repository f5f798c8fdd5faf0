<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegistoDadosAluno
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
        Dim lblSexo As Gizmox.WebGUI.Forms.Label
        Dim lblDataNascimento As Gizmox.WebGUI.Forms.Label
        Dim lblNumIdent As Gizmox.WebGUI.Forms.Label
        Dim lblTipoIdent As Gizmox.WebGUI.Forms.Label
        Dim lblNIF As Gizmox.WebGUI.Forms.Label
        Dim lblNIB As Gizmox.WebGUI.Forms.Label
        Dim lblNumAbonoFamilia As Gizmox.WebGUI.Forms.Label
        Dim lblNaturalidade As Gizmox.WebGUI.Forms.Label
        Dim lblNacionalidade As Gizmox.WebGUI.Forms.Label
        Dim lblDistrito As Gizmox.WebGUI.Forms.Label
        Dim lblConcelho As Gizmox.WebGUI.Forms.Label
        Dim lblFreguesia As Gizmox.WebGUI.Forms.Label
        Dim lblNumAgregadoFamiliar As Gizmox.WebGUI.Forms.Label
        Dim lblTransporte As Gizmox.WebGUI.Forms.Label
        Dim lblPercurso As Gizmox.WebGUI.Forms.Label
        Dim lblSistemaDeSaude As Gizmox.WebGUI.Forms.Label
        Dim lblNumBeneficiario As Gizmox.WebGUI.Forms.Label
        Dim lblResidencia As Gizmox.WebGUI.Forms.Label
        Dim lblDistritoResidencia As Gizmox.WebGUI.Forms.Label
        Dim lblConcelhoResidencia As Gizmox.WebGUI.Forms.Label
        Dim lblFreguesiaResidencia As Gizmox.WebGUI.Forms.Label
        Dim lblCodPostal As Gizmox.WebGUI.Forms.Label
        Dim lblTelefone As Gizmox.WebGUI.Forms.Label
        Dim lblTelemovel As Gizmox.WebGUI.Forms.Label
        Dim lblFax As Gizmox.WebGUI.Forms.Label
        Dim lblEmailPessoal As Gizmox.WebGUI.Forms.Label
        Dim Label30 As Gizmox.WebGUI.Forms.Label
        Dim lblProcesso As Gizmox.WebGUI.Forms.Label
        Dim lblProximaVacina As Gizmox.WebGUI.Forms.Label
        Dim lblValidadeIdent As Gizmox.WebGUI.Forms.Label
        Dim lblNumArquivo As Gizmox.WebGUI.Forms.Label
        Dim lblObservacoes As Gizmox.WebGUI.Forms.Label
        Dim lblEmailInstitucional As Gizmox.WebGUI.Forms.Label
        Dim lblNumSigo As Gizmox.WebGUI.Forms.Label
        Dim dataGridViewCellStyle10 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle11 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle12 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle13 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle14 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle15 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle16 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle17 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle18 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle19 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.grpVacinas = New Gizmox.WebGUI.Forms.GroupBox()
        Me.PAVacinas = New Gizmox.WebGUI.Forms.Panel()
        Me.DGVacinas = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtDataVacina = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.VacinaColumntxt = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgckbObrigatoriedadeDaVacina = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtDataProximaDose = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.PK_BoletimVacinas = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.FK_Vacinas = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.txtProximaVacina = New Gizmox.WebGUI.Forms.Label()
        Me.btNovo = New Gizmox.WebGUI.Forms.Button()
        Me.btApagar = New Gizmox.WebGUI.Forms.Button()
        Me.chkVacinasEmDia = New Gizmox.WebGUI.Forms.CheckBox()
        Me.grpContactos = New Gizmox.WebGUI.Forms.GroupBox()
        Me.PAContactos = New Gizmox.WebGUI.Forms.Panel()
        Me.txtCorreioElectronicoInstitucional = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtTelefone = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtCorreioElectronico = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtCodPostal4 = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtTelemovel = New Gizmox.WebGUI.Forms.TextBox()
        Me.cmbFreguesiaResidencia = New Gizmox.WebGUI.Forms.ComboBox()
        Me.cmbConcelhoResidencia = New Gizmox.WebGUI.Forms.ComboBox()
        Me.txtResidencia = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtCodPostal3 = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtFax = New Gizmox.WebGUI.Forms.TextBox()
        Me.btProcurarLocalidade = New Gizmox.WebGUI.Forms.Button()
        Me.cmbDistritoResidencia = New Gizmox.WebGUI.Forms.ComboBox()
        Me.txtLocalidade = New Gizmox.WebGUI.Forms.TextBox()
        Me.grpAlunos = New Gizmox.WebGUI.Forms.GroupBox()
        Me.txtProcesso = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtNome = New Gizmox.WebGUI.Forms.TextBox()
        Me.PADadosPessoais = New Gizmox.WebGUI.Forms.Panel()
        Me.txtObservacoes = New Gizmox.WebGUI.Forms.TextBox()
        Me.cmbSistemaDeSaude = New Gizmox.WebGUI.Forms.ComboBox()
        Me.txtSIGO = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtNumeroElementosAgregadoFamiliar = New Gizmox.WebGUI.Forms.TextBox()
        Me.msktxtDataNascimento = New Gizmox.WebGUI.Forms.Label()
        Me.txtNumeroBeneficiario = New Gizmox.WebGUI.Forms.TextBox()
        Me.msktxtValidadeBI = New Gizmox.WebGUI.Forms.Label()
        Me.cmbDistrito = New Gizmox.WebGUI.Forms.ComboBox()
        Me.rbtSexoMasculino = New Gizmox.WebGUI.Forms.RadioButton()
        Me.cmbTipoTransporte = New Gizmox.WebGUI.Forms.ComboBox()
        Me.txtBIDigitoControlo = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtIdentificacao = New Gizmox.WebGUI.Forms.TextBox()
        Me.rbtSexoFeminino = New Gizmox.WebGUI.Forms.RadioButton()
        Me.txtPercursoEmMinutos = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtNIB = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.cmbNaturalidade = New Gizmox.WebGUI.Forms.ComboBox()
        Me.cmbTipoIdentificacao = New Gizmox.WebGUI.Forms.ComboBox()
        Me.cmbConcelho = New Gizmox.WebGUI.Forms.ComboBox()
        Me.txtNIF = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtNumeroIdentificativoAbonoFamilia = New Gizmox.WebGUI.Forms.TextBox()
        Me.cmbFreguesia = New Gizmox.WebGUI.Forms.ComboBox()
        Me.cmbNacionalidade = New Gizmox.WebGUI.Forms.ComboBox()
        Me.cmbNumeroIdentificativoAbonoFamilia = New Gizmox.WebGUI.Forms.ComboBox()
        Me.txtArquivo = New Gizmox.WebGUI.Forms.TextBox()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        lblSexo = New Gizmox.WebGUI.Forms.Label()
        lblDataNascimento = New Gizmox.WebGUI.Forms.Label()
        lblNumIdent = New Gizmox.WebGUI.Forms.Label()
        lblTipoIdent = New Gizmox.WebGUI.Forms.Label()
        lblNIF = New Gizmox.WebGUI.Forms.Label()
        lblNIB = New Gizmox.WebGUI.Forms.Label()
        lblNumAbonoFamilia = New Gizmox.WebGUI.Forms.Label()
        lblNaturalidade = New Gizmox.WebGUI.Forms.Label()
        lblNacionalidade = New Gizmox.WebGUI.Forms.Label()
        lblDistrito = New Gizmox.WebGUI.Forms.Label()
        lblConcelho = New Gizmox.WebGUI.Forms.Label()
        lblFreguesia = New Gizmox.WebGUI.Forms.Label()
        lblNumAgregadoFamiliar = New Gizmox.WebGUI.Forms.Label()
        lblTransporte = New Gizmox.WebGUI.Forms.Label()
        lblPercurso = New Gizmox.WebGUI.Forms.Label()
        lblSistemaDeSaude = New Gizmox.WebGUI.Forms.Label()
        lblNumBeneficiario = New Gizmox.WebGUI.Forms.Label()
        lblResidencia = New Gizmox.WebGUI.Forms.Label()
        lblDistritoResidencia = New Gizmox.WebGUI.Forms.Label()
        lblConcelhoResidencia = New Gizmox.WebGUI.Forms.Label()
        lblFreguesiaResidencia = New Gizmox.WebGUI.Forms.Label()
        lblCodPostal = New Gizmox.WebGUI.Forms.Label()
        lblTelefone = New Gizmox.WebGUI.Forms.Label()
        lblTelemovel = New Gizmox.WebGUI.Forms.Label()
        lblFax = New Gizmox.WebGUI.Forms.Label()
        lblEmailPessoal = New Gizmox.WebGUI.Forms.Label()
        Label30 = New Gizmox.WebGUI.Forms.Label()
        lblProcesso = New Gizmox.WebGUI.Forms.Label()
        lblProximaVacina = New Gizmox.WebGUI.Forms.Label()
        lblValidadeIdent = New Gizmox.WebGUI.Forms.Label()
        lblNumArquivo = New Gizmox.WebGUI.Forms.Label()
        lblObservacoes = New Gizmox.WebGUI.Forms.Label()
        lblEmailInstitucional = New Gizmox.WebGUI.Forms.Label()
        lblNumSigo = New Gizmox.WebGUI.Forms.Label()
        Me.grpVacinas.SuspendLayout()
        Me.PAVacinas.SuspendLayout()
        CType(Me.DGVacinas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpContactos.SuspendLayout()
        Me.PAContactos.SuspendLayout()
        Me.grpAlunos.SuspendLayout()
        Me.PADadosPessoais.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSexo
        '
        lblSexo.ForeColor = System.Drawing.Color.Blue
        lblSexo.Location = New System.Drawing.Point(4, 1)
        lblSexo.Name = "lblSexo"
        lblSexo.Size = New System.Drawing.Size(44, 23)
        lblSexo.TabIndex = 0
        lblSexo.Text = "Sexo"
        lblSexo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataNascimento
        '
        lblDataNascimento.ForeColor = System.Drawing.Color.Blue
        lblDataNascimento.Location = New System.Drawing.Point(491, 1)
        lblDataNascimento.Margin = New Gizmox.WebGUI.Forms.Padding(200, 0, 0, 0)
        lblDataNascimento.Name = "lblDataNascimento"
        lblDataNascimento.Size = New System.Drawing.Size(119, 23)
        lblDataNascimento.TabIndex = 0
        lblDataNascimento.Text = "Data de Nascimento"
        lblDataNascimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumIdent
        '
        lblNumIdent.ForeColor = System.Drawing.Color.Blue
        lblNumIdent.Location = New System.Drawing.Point(492, 31)
        lblNumIdent.Margin = New Gizmox.WebGUI.Forms.Padding(60, 0, 0, 0)
        lblNumIdent.Name = "lblNumIdent"
        lblNumIdent.Size = New System.Drawing.Size(131, 23)
        lblNumIdent.TabIndex = 0
        lblNumIdent.Text = "Número de Identificação"
        lblNumIdent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTipoIdent
        '
        lblTipoIdent.ForeColor = System.Drawing.Color.Blue
        lblTipoIdent.Location = New System.Drawing.Point(4, 31)
        lblTipoIdent.Name = "lblTipoIdent"
        lblTipoIdent.Size = New System.Drawing.Size(114, 23)
        lblTipoIdent.TabIndex = 0
        lblTipoIdent.Text = "Tipo de Identificação"
        lblTipoIdent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNIF
        '
        lblNIF.ForeColor = System.Drawing.Color.Blue
        lblNIF.Location = New System.Drawing.Point(4, 59)
        lblNIF.Name = "lblNIF"
        lblNIF.Size = New System.Drawing.Size(194, 23)
        lblNIF.TabIndex = 0
        lblNIF.Text = "Número de Identificação Fiscal (NIF)"
        lblNIF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNIB
        '
        lblNIB.ForeColor = System.Drawing.Color.Blue
        lblNIB.Location = New System.Drawing.Point(537, 59)
        lblNIB.Margin = New Gizmox.WebGUI.Forms.Padding(230, 0, 0, 0)
        lblNIB.Name = "lblNIB"
        lblNIB.Size = New System.Drawing.Size(205, 23)
        lblNIB.TabIndex = 0
        lblNIB.Text = "Número de Identificação Bancária (NIB)"
        lblNIB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumAbonoFamilia
        '
        lblNumAbonoFamilia.ForeColor = System.Drawing.Color.Blue
        lblNumAbonoFamilia.Location = New System.Drawing.Point(4, 86)
        lblNumAbonoFamilia.Name = "lblNumAbonoFamilia"
        lblNumAbonoFamilia.Size = New System.Drawing.Size(194, 23)
        lblNumAbonoFamilia.TabIndex = 0
        lblNumAbonoFamilia.Text = "N.º Identificativo do Abono de Família"
        lblNumAbonoFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNaturalidade
        '
        lblNaturalidade.ForeColor = System.Drawing.Color.Blue
        lblNaturalidade.Location = New System.Drawing.Point(4, 113)
        lblNaturalidade.Name = "lblNaturalidade"
        lblNaturalidade.Size = New System.Drawing.Size(77, 23)
        lblNaturalidade.TabIndex = 0
        lblNaturalidade.Text = "Naturalidade"
        lblNaturalidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNacionalidade
        '
        lblNacionalidade.ForeColor = System.Drawing.Color.Blue
        lblNacionalidade.Location = New System.Drawing.Point(544, 113)
        lblNacionalidade.Margin = New Gizmox.WebGUI.Forms.Padding(164, 0, 0, 0)
        lblNacionalidade.Name = "lblNacionalidade"
        lblNacionalidade.Size = New System.Drawing.Size(84, 23)
        lblNacionalidade.TabIndex = 0
        lblNacionalidade.Text = "Nacionalidade"
        lblNacionalidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDistrito
        '
        lblDistrito.ForeColor = System.Drawing.Color.Blue
        lblDistrito.Location = New System.Drawing.Point(4, 139)
        lblDistrito.Name = "lblDistrito"
        lblDistrito.Size = New System.Drawing.Size(77, 23)
        lblDistrito.TabIndex = 0
        lblDistrito.Text = "Distrito"
        lblDistrito.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblConcelho
        '
        lblConcelho.ForeColor = System.Drawing.Color.Blue
        lblConcelho.Location = New System.Drawing.Point(364, 139)
        lblConcelho.Margin = New Gizmox.WebGUI.Forms.Padding(45, 0, 0, 0)
        lblConcelho.Name = "lblConcelho"
        lblConcelho.Size = New System.Drawing.Size(59, 23)
        lblConcelho.TabIndex = 0
        lblConcelho.Text = "Concelho"
        lblConcelho.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFreguesia
        '
        lblFreguesia.ForeColor = System.Drawing.Color.Blue
        lblFreguesia.Location = New System.Drawing.Point(652, 139)
        lblFreguesia.Margin = New Gizmox.WebGUI.Forms.Padding(46, 0, 0, 0)
        lblFreguesia.Name = "lblFreguesia"
        lblFreguesia.Size = New System.Drawing.Size(66, 23)
        lblFreguesia.TabIndex = 0
        lblFreguesia.Text = "Freguesia"
        lblFreguesia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumAgregadoFamiliar
        '
        lblNumAgregadoFamiliar.ForeColor = System.Drawing.Color.Blue
        lblNumAgregadoFamiliar.Location = New System.Drawing.Point(4, 165)
        lblNumAgregadoFamiliar.Name = "lblNumAgregadoFamiliar"
        lblNumAgregadoFamiliar.Size = New System.Drawing.Size(200, 23)
        lblNumAgregadoFamiliar.TabIndex = 0
        lblNumAgregadoFamiliar.Text = "N.º de Elementos do Agregado Familiar"
        lblNumAgregadoFamiliar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTransporte
        '
        lblTransporte.ForeColor = System.Drawing.Color.Blue
        lblTransporte.Location = New System.Drawing.Point(426, 165)
        lblTransporte.Margin = New Gizmox.WebGUI.Forms.Padding(158, 0, 0, 0)
        lblTransporte.Name = "lblTransporte"
        lblTransporte.Size = New System.Drawing.Size(70, 23)
        lblTransporte.TabIndex = 0
        lblTransporte.Text = "Transporte"
        lblTransporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPercurso
        '
        lblPercurso.ForeColor = System.Drawing.Color.Blue
        lblPercurso.Location = New System.Drawing.Point(767, 165)
        lblPercurso.Margin = New Gizmox.WebGUI.Forms.Padding(164, 0, 0, 0)
        lblPercurso.Name = "lblPercurso"
        lblPercurso.Size = New System.Drawing.Size(128, 23)
        lblPercurso.TabIndex = 0
        lblPercurso.Text = "Percurso (em  minutos)"
        lblPercurso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSistemaDeSaude
        '
        lblSistemaDeSaude.ForeColor = System.Drawing.Color.Blue
        lblSistemaDeSaude.Location = New System.Drawing.Point(4, 192)
        lblSistemaDeSaude.Name = "lblSistemaDeSaude"
        lblSistemaDeSaude.Size = New System.Drawing.Size(110, 23)
        lblSistemaDeSaude.TabIndex = 0
        lblSistemaDeSaude.Text = "Sistema de Saúde"
        lblSistemaDeSaude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumBeneficiario
        '
        lblNumBeneficiario.ForeColor = System.Drawing.Color.Blue
        lblNumBeneficiario.Location = New System.Drawing.Point(735, 192)
        lblNumBeneficiario.Margin = New Gizmox.WebGUI.Forms.Padding(134, 0, 0, 0)
        lblNumBeneficiario.Name = "lblNumBeneficiario"
        lblNumBeneficiario.Size = New System.Drawing.Size(87, 23)
        lblNumBeneficiario.TabIndex = 0
        lblNumBeneficiario.Text = "N.º Beneficiário"
        lblNumBeneficiario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResidencia
        '
        lblResidencia.ForeColor = System.Drawing.Color.Blue
        lblResidencia.Location = New System.Drawing.Point(3, 3)
        lblResidencia.Name = "lblResidencia"
        lblResidencia.Size = New System.Drawing.Size(64, 23)
        lblResidencia.TabIndex = 0
        lblResidencia.Text = "Residência"
        lblResidencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDistritoResidencia
        '
        lblDistritoResidencia.ForeColor = System.Drawing.Color.Blue
        lblDistritoResidencia.Location = New System.Drawing.Point(3, 34)
        lblDistritoResidencia.Name = "lblDistritoResidencia"
        lblDistritoResidencia.Size = New System.Drawing.Size(63, 23)
        lblDistritoResidencia.TabIndex = 0
        lblDistritoResidencia.Text = "Distrito"
        lblDistritoResidencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblConcelhoResidencia
        '
        lblConcelhoResidencia.ForeColor = System.Drawing.Color.Blue
        lblConcelhoResidencia.Location = New System.Drawing.Point(331, 34)
        lblConcelhoResidencia.Margin = New Gizmox.WebGUI.Forms.Padding(45, 0, 0, 0)
        lblConcelhoResidencia.Name = "lblConcelhoResidencia"
        lblConcelhoResidencia.Size = New System.Drawing.Size(63, 23)
        lblConcelhoResidencia.TabIndex = 0
        lblConcelhoResidencia.Text = "Concelho"
        lblConcelhoResidencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFreguesiaResidencia
        '
        lblFreguesiaResidencia.ForeColor = System.Drawing.Color.Blue
        lblFreguesiaResidencia.Location = New System.Drawing.Point(676, 34)
        lblFreguesiaResidencia.Margin = New Gizmox.WebGUI.Forms.Padding(45, 0, 0, 0)
        lblFreguesiaResidencia.Name = "lblFreguesiaResidencia"
        lblFreguesiaResidencia.Size = New System.Drawing.Size(63, 23)
        lblFreguesiaResidencia.TabIndex = 0
        lblFreguesiaResidencia.Text = "Freguesia"
        lblFreguesiaResidencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodPostal
        '
        lblCodPostal.ForeColor = System.Drawing.Color.Blue
        lblCodPostal.Location = New System.Drawing.Point(3, 63)
        lblCodPostal.Name = "lblCodPostal"
        lblCodPostal.Size = New System.Drawing.Size(76, 23)
        lblCodPostal.TabIndex = 0
        lblCodPostal.Text = "Código Postal"
        lblCodPostal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTelefone
        '
        lblTelefone.ForeColor = System.Drawing.Color.Blue
        lblTelefone.Location = New System.Drawing.Point(3, 93)
        lblTelefone.Name = "lblTelefone"
        lblTelefone.Size = New System.Drawing.Size(76, 23)
        lblTelefone.TabIndex = 0
        lblTelefone.Text = "Telefone"
        lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTelemovel
        '
        lblTelemovel.ForeColor = System.Drawing.Color.Blue
        lblTelemovel.Location = New System.Drawing.Point(202, 93)
        lblTelemovel.Margin = New Gizmox.WebGUI.Forms.Padding(14, 0, 0, 0)
        lblTelemovel.Name = "lblTelemovel"
        lblTelemovel.Size = New System.Drawing.Size(62, 23)
        lblTelemovel.TabIndex = 0
        lblTelemovel.Text = "Telemóvel"
        lblTelemovel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFax
        '
        lblFax.ForeColor = System.Drawing.Color.Blue
        lblFax.Location = New System.Drawing.Point(384, 93)
        lblFax.Margin = New Gizmox.WebGUI.Forms.Padding(14, 0, 0, 0)
        lblFax.Name = "lblFax"
        lblFax.Size = New System.Drawing.Size(39, 23)
        lblFax.TabIndex = 0
        lblFax.Text = "Fax"
        lblFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEmailPessoal
        '
        lblEmailPessoal.ForeColor = System.Drawing.Color.Blue
        lblEmailPessoal.Location = New System.Drawing.Point(3, 121)
        lblEmailPessoal.Name = "lblEmailPessoal"
        lblEmailPessoal.Size = New System.Drawing.Size(78, 23)
        lblEmailPessoal.TabIndex = 0
        lblEmailPessoal.Text = "C. eletrónico"
        lblEmailPessoal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Label30.ForeColor = System.Drawing.Color.Blue
        Label30.Location = New System.Drawing.Point(12, 17)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(44, 23)
        Label30.TabIndex = 0
        Label30.Text = "Nome"
        Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProcesso
        '
        lblProcesso.ForeColor = System.Drawing.Color.Blue
        lblProcesso.Location = New System.Drawing.Point(796, 17)
        lblProcesso.Margin = New Gizmox.WebGUI.Forms.Padding(100, 0, 0, 0)
        lblProcesso.Name = "lblProcesso"
        lblProcesso.Size = New System.Drawing.Size(57, 23)
        lblProcesso.TabIndex = 0
        lblProcesso.Text = "Processo"
        lblProcesso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProximaVacina
        '
        lblProximaVacina.ForeColor = System.Drawing.Color.Blue
        lblProximaVacina.Location = New System.Drawing.Point(765, 158)
        lblProximaVacina.Name = "lblProximaVacina"
        lblProximaVacina.Size = New System.Drawing.Size(84, 23)
        lblProximaVacina.TabIndex = 0
        lblProximaVacina.Text = "Próxima Dose"
        lblProximaVacina.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValidadeIdent
        '
        lblValidadeIdent.ForeColor = System.Drawing.Color.Blue
        lblValidadeIdent.Location = New System.Drawing.Point(759, 31)
        lblValidadeIdent.Margin = New Gizmox.WebGUI.Forms.Padding(67, 0, 0, 0)
        lblValidadeIdent.Name = "lblValidadeIdent"
        lblValidadeIdent.Size = New System.Drawing.Size(52, 23)
        lblValidadeIdent.TabIndex = 0
        lblValidadeIdent.Text = "Validade"
        lblValidadeIdent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumArquivo
        '
        lblNumArquivo.ForeColor = System.Drawing.Color.Blue
        lblNumArquivo.Location = New System.Drawing.Point(500, 17)
        lblNumArquivo.Margin = New Gizmox.WebGUI.Forms.Padding(26, 0, 0, 0)
        lblNumArquivo.Name = "lblNumArquivo"
        lblNumArquivo.Size = New System.Drawing.Size(73, 23)
        lblNumArquivo.TabIndex = 0
        lblNumArquivo.Text = "Nº arquivo"
        lblNumArquivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblObservacoes
        '
        lblObservacoes.ForeColor = System.Drawing.Color.Blue
        lblObservacoes.Location = New System.Drawing.Point(4, 220)
        lblObservacoes.Name = "lblObservacoes"
        lblObservacoes.Size = New System.Drawing.Size(109, 23)
        lblObservacoes.TabIndex = 0
        lblObservacoes.Text = "Observações"
        lblObservacoes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEmailInstitucional
        '
        lblEmailInstitucional.ForeColor = System.Drawing.Color.Blue
        lblEmailInstitucional.Location = New System.Drawing.Point(485, 121)
        lblEmailInstitucional.Name = "lblEmailInstitucional"
        lblEmailInstitucional.Size = New System.Drawing.Size(164, 23)
        lblEmailInstitucional.TabIndex = 0
        lblEmailInstitucional.Text = "Correio eletrónico institucional"
        lblEmailInstitucional.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumSigo
        '
        lblNumSigo.ForeColor = System.Drawing.Color.Blue
        lblNumSigo.Location = New System.Drawing.Point(759, 1)
        lblNumSigo.Margin = New Gizmox.WebGUI.Forms.Padding(96, 0, 0, 0)
        lblNumSigo.Name = "lblNumSigo"
        lblNumSigo.Size = New System.Drawing.Size(52, 23)
        lblNumSigo.TabIndex = 0
        lblNumSigo.Text = "N.º SIGO"
        lblNumSigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpVacinas
        '
        Me.grpVacinas.Controls.Add(Me.PAVacinas)
        Me.grpVacinas.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.grpVacinas.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.grpVacinas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpVacinas.ForeColor = System.Drawing.Color.Blue
        Me.grpVacinas.Location = New System.Drawing.Point(0, 478)
        Me.grpVacinas.Name = "grpVacinas"
        Me.grpVacinas.Size = New System.Drawing.Size(951, 212)
        Me.grpVacinas.TabIndex = 0
        Me.grpVacinas.TabStop = False
        Me.grpVacinas.Text = " Vacinas  "
        '
        'PAVacinas
        '
        Me.PAVacinas.Controls.Add(Me.DGVacinas)
        Me.PAVacinas.Controls.Add(Me.txtProximaVacina)
        Me.PAVacinas.Controls.Add(Me.btNovo)
        Me.PAVacinas.Controls.Add(lblProximaVacina)
        Me.PAVacinas.Controls.Add(Me.btApagar)
        Me.PAVacinas.Controls.Add(Me.chkVacinasEmDia)
        Me.PAVacinas.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.PAVacinas.Location = New System.Drawing.Point(3, 17)
        Me.PAVacinas.Name = "PAVacinas"
        Me.PAVacinas.Size = New System.Drawing.Size(945, 192)
        Me.PAVacinas.TabIndex = 9
        '
        'DGVacinas
        '
        Me.DGVacinas.AllowDrag = False
        Me.DGVacinas.AllowUserToAddRows = False
        Me.DGVacinas.AllowUserToDeleteRows = False
        Me.DGVacinas.AllowUserToResizeColumns = False
        Me.DGVacinas.AllowUserToResizeRows = False
        dataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        dataGridViewCellStyle10.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGVacinas.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle10
        Me.DGVacinas.BackgroundColor = System.Drawing.Color.White
        Me.DGVacinas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGVacinas.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.DGVacinas.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        dataGridViewCellStyle11.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle11.ForeColor = System.Drawing.Color.Blue
        dataGridViewCellStyle11.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        dataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle11.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGVacinas.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle11
        Me.DGVacinas.ColumnHeadersHeight = 26
        Me.DGVacinas.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtDataVacina, Me.VacinaColumntxt, Me.dgckbObrigatoriedadeDaVacina, Me.dgtDataProximaDose, Me.PK_BoletimVacinas, Me.FK_Vacinas})
        Me.DGVacinas.Location = New System.Drawing.Point(11, 3)
        Me.DGVacinas.Name = "DGVacinas"
        Me.DGVacinas.ReadOnly = True
        dataGridViewCellStyle12.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 8.0!)
        dataGridViewCellStyle12.ForeColor = System.Drawing.Color.Gray
        dataGridViewCellStyle12.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        dataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        dataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle12.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGVacinas.RowHeadersDefaultCellStyle = dataGridViewCellStyle12
        Me.DGVacinas.RowHeadersVisible = False
        Me.DGVacinas.RowHeadersWidth = 50
        dataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle13.ForeColor = System.Drawing.Color.DimGray
        dataGridViewCellStyle13.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        dataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        dataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGVacinas.RowsDefaultCellStyle = dataGridViewCellStyle13
        Me.DGVacinas.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGVacinas.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGVacinas.Size = New System.Drawing.Size(924, 147)
        Me.DGVacinas.TabIndex = 0
        Me.DGVacinas.UseInternalPaging = False
        '
        'dgtDataVacina
        '
        Me.dgtDataVacina.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        dataGridViewCellStyle14.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle14.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtDataVacina.DefaultCellStyle = dataGridViewCellStyle14
        Me.dgtDataVacina.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtDataVacina.HeaderText = "Data"
        Me.dgtDataVacina.Name = "dgtDataVacina"
        Me.dgtDataVacina.ReadOnly = True
        Me.dgtDataVacina.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtDataVacina.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtDataVacina.Width = 123
        '
        'VacinaColumntxt
        '
        Me.VacinaColumntxt.DefaultCellStyle = dataGridViewCellStyle15
        Me.VacinaColumntxt.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.VacinaColumntxt.HeaderText = "Vacina"
        Me.VacinaColumntxt.Name = "VacinaColumntxt"
        Me.VacinaColumntxt.ReadOnly = True
        Me.VacinaColumntxt.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.VacinaColumntxt.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.VacinaColumntxt.Width = 500
        '
        'dgckbObrigatoriedadeDaVacina
        '
        Me.dgckbObrigatoriedadeDaVacina.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        dataGridViewCellStyle16.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle16.NullValue = False
        Me.dgckbObrigatoriedadeDaVacina.DefaultCellStyle = dataGridViewCellStyle16
        Me.dgckbObrigatoriedadeDaVacina.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgckbObrigatoriedadeDaVacina.HeaderText = "Obrigatória"
        Me.dgckbObrigatoriedadeDaVacina.Name = "dgckbObrigatoriedadeDaVacina"
        Me.dgckbObrigatoriedadeDaVacina.ReadOnly = True
        Me.dgckbObrigatoriedadeDaVacina.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgckbObrigatoriedadeDaVacina.Width = 120
        '
        'dgtDataProximaDose
        '
        Me.dgtDataProximaDose.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        dataGridViewCellStyle17.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle17.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtDataProximaDose.DefaultCellStyle = dataGridViewCellStyle17
        Me.dgtDataProximaDose.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtDataProximaDose.HeaderText = "Próxima Dose"
        Me.dgtDataProximaDose.Name = "dgtDataProximaDose"
        Me.dgtDataProximaDose.ReadOnly = True
        Me.dgtDataProximaDose.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtDataProximaDose.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtDataProximaDose.Width = 180
        '
        'PK_BoletimVacinas
        '
        Me.PK_BoletimVacinas.DataPropertyName = "PK_BoletimVacinas"
        Me.PK_BoletimVacinas.DefaultCellStyle = dataGridViewCellStyle18
        Me.PK_BoletimVacinas.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.PK_BoletimVacinas.HeaderText = "PK_BoletimVacinas"
        Me.PK_BoletimVacinas.Name = "PK_BoletimVacinas"
        Me.PK_BoletimVacinas.ReadOnly = True
        Me.PK_BoletimVacinas.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        '
        'FK_Vacinas
        '
        Me.FK_Vacinas.DataPropertyName = "FK_Vacinas"
        Me.FK_Vacinas.DefaultCellStyle = dataGridViewCellStyle19
        Me.FK_Vacinas.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.FK_Vacinas.HeaderText = "FK_Vacinas"
        Me.FK_Vacinas.Name = "FK_Vacinas"
        Me.FK_Vacinas.ReadOnly = True
        Me.FK_Vacinas.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        '
        'txtProximaVacina
        '
        Me.txtProximaVacina.BackColor = System.Drawing.Color.White
        Me.txtProximaVacina.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtProximaVacina.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.txtProximaVacina.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.txtProximaVacina.ForeColor = System.Drawing.Color.DimGray
        Me.txtProximaVacina.Location = New System.Drawing.Point(853, 159)
        Me.txtProximaVacina.Name = "txtProximaVacina"
        Me.txtProximaVacina.Size = New System.Drawing.Size(81, 21)
        Me.txtProximaVacina.TabIndex = 8
        Me.txtProximaVacina.Text = "__-__-____"
        Me.txtProximaVacina.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btNovo
        '
        Me.btNovo.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btNovo.BackColor = System.Drawing.Color.White
        Me.btNovo.CustomTemplate = "BtAdicionar_Style"
        Me.btNovo.Enabled = False
        Me.btNovo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btNovo.ForeColor = System.Drawing.Color.Blue
        Me.btNovo.Location = New System.Drawing.Point(990, 1)
        Me.btNovo.Name = "btNovo"
        Me.btNovo.Size = New System.Drawing.Size(23, 25)
        Me.btNovo.TabIndex = 1
        Me.btNovo.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btNovo, "Nova Vacina")
        '
        'btApagar
        '
        Me.btApagar.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btApagar.BackColor = System.Drawing.Color.White
        Me.btApagar.CustomTemplate = "BtApagar_Style"
        Me.btApagar.Enabled = False
        Me.btApagar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btApagar.ForeColor = System.Drawing.Color.Blue
        Me.btApagar.Location = New System.Drawing.Point(1012, 1)
        Me.btApagar.Name = "btApagar"
        Me.btApagar.Size = New System.Drawing.Size(23, 25)
        Me.btApagar.TabIndex = 2
        Me.btApagar.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagar, "Apagar Vacina")
        '
        'chkVacinasEmDia
        '
        Me.chkVacinasEmDia.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVacinasEmDia.ForeColor = System.Drawing.Color.Blue
        Me.chkVacinasEmDia.Location = New System.Drawing.Point(11, 158)
        Me.chkVacinasEmDia.Name = "chkVacinasEmDia"
        Me.chkVacinasEmDia.Size = New System.Drawing.Size(257, 24)
        Me.chkVacinasEmDia.TabIndex = 0
        Me.chkVacinasEmDia.Text = "O(A) Aluno(a) tem o Boletim de Vacinas em Dia"
        '
        'grpContactos
        '
        Me.grpContactos.Controls.Add(Me.PAContactos)
        Me.grpContactos.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.grpContactos.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.grpContactos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpContactos.ForeColor = System.Drawing.Color.Blue
        Me.grpContactos.Location = New System.Drawing.Point(0, 312)
        Me.grpContactos.Name = "grpContactos"
        Me.grpContactos.Size = New System.Drawing.Size(951, 166)
        Me.grpContactos.TabIndex = 0
        Me.grpContactos.TabStop = False
        Me.grpContactos.Text = " Contactos  "
        '
        'PAContactos
        '
        Me.PAContactos.Controls.Add(lblTelefone)
        Me.PAContactos.Controls.Add(Me.txtCorreioElectronicoInstitucional)
        Me.PAContactos.Controls.Add(lblCodPostal)
        Me.PAContactos.Controls.Add(lblEmailInstitucional)
        Me.PAContactos.Controls.Add(Me.txtTelefone)
        Me.PAContactos.Controls.Add(Me.txtCorreioElectronico)
        Me.PAContactos.Controls.Add(lblDistritoResidencia)
        Me.PAContactos.Controls.Add(lblEmailPessoal)
        Me.PAContactos.Controls.Add(lblTelemovel)
        Me.PAContactos.Controls.Add(lblResidencia)
        Me.PAContactos.Controls.Add(Me.txtCodPostal4)
        Me.PAContactos.Controls.Add(lblFreguesiaResidencia)
        Me.PAContactos.Controls.Add(Me.txtTelemovel)
        Me.PAContactos.Controls.Add(Me.cmbFreguesiaResidencia)
        Me.PAContactos.Controls.Add(Me.cmbConcelhoResidencia)
        Me.PAContactos.Controls.Add(lblFax)
        Me.PAContactos.Controls.Add(Me.txtResidencia)
        Me.PAContactos.Controls.Add(Me.txtCodPostal3)
        Me.PAContactos.Controls.Add(lblConcelhoResidencia)
        Me.PAContactos.Controls.Add(Me.txtFax)
        Me.PAContactos.Controls.Add(Me.btProcurarLocalidade)
        Me.PAContactos.Controls.Add(Me.cmbDistritoResidencia)
        Me.PAContactos.Controls.Add(Me.txtLocalidade)
        Me.PAContactos.Location = New System.Drawing.Point(8, 17)
        Me.PAContactos.Name = "PAContactos"
        Me.PAContactos.Size = New System.Drawing.Size(934, 146)
        Me.PAContactos.TabIndex = 5
        '
        'txtCorreioElectronicoInstitucional
        '
        Me.txtCorreioElectronicoInstitucional.AllowDrag = False
        Me.txtCorreioElectronicoInstitucional.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtCorreioElectronicoInstitucional.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtCorreioElectronicoInstitucional.ForeColor = System.Drawing.Color.DimGray
        Me.txtCorreioElectronicoInstitucional.Location = New System.Drawing.Point(652, 122)
        Me.txtCorreioElectronicoInstitucional.Name = "txtCorreioElectronicoInstitucional"
        Me.txtCorreioElectronicoInstitucional.Size = New System.Drawing.Size(273, 20)
        Me.txtCorreioElectronicoInstitucional.TabIndex = 0
        '
        'txtTelefone
        '
        Me.txtTelefone.AllowDrag = False
        Me.txtTelefone.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtTelefone.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtTelefone.ForeColor = System.Drawing.Color.DimGray
        Me.txtTelefone.Location = New System.Drawing.Point(87, 94)
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(100, 21)
        Me.txtTelefone.TabIndex = 0
        Me.txtTelefone.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtCorreioElectronico
        '
        Me.txtCorreioElectronico.AllowDrag = False
        Me.txtCorreioElectronico.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtCorreioElectronico.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtCorreioElectronico.ForeColor = System.Drawing.Color.DimGray
        Me.txtCorreioElectronico.Location = New System.Drawing.Point(87, 122)
        Me.txtCorreioElectronico.Name = "txtCorreioElectronico"
        Me.txtCorreioElectronico.Size = New System.Drawing.Size(273, 20)
        Me.txtCorreioElectronico.TabIndex = 0
        '
        'txtCodPostal4
        '
        Me.txtCodPostal4.AllowDrag = False
        Me.txtCodPostal4.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtCodPostal4.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtCodPostal4.ForeColor = System.Drawing.Color.DimGray
        Me.txtCodPostal4.Location = New System.Drawing.Point(87, 64)
        Me.txtCodPostal4.MaxLength = 4
        Me.txtCodPostal4.Name = "txtCodPostal4"
        Me.txtCodPostal4.Size = New System.Drawing.Size(100, 21)
        Me.txtCodPostal4.TabIndex = 0
        Me.txtCodPostal4.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtTelemovel
        '
        Me.txtTelemovel.AllowDrag = False
        Me.txtTelemovel.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtTelemovel.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtTelemovel.ForeColor = System.Drawing.Color.DimGray
        Me.txtTelemovel.Location = New System.Drawing.Point(266, 94)
        Me.txtTelemovel.Name = "txtTelemovel"
        Me.txtTelemovel.Size = New System.Drawing.Size(100, 21)
        Me.txtTelemovel.TabIndex = 0
        Me.txtTelemovel.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'cmbFreguesiaResidencia
        '
        Me.cmbFreguesiaResidencia.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbFreguesiaResidencia.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbFreguesiaResidencia.ForeColor = System.Drawing.Color.DimGray
        Me.cmbFreguesiaResidencia.Location = New System.Drawing.Point(743, 35)
        Me.cmbFreguesiaResidencia.Name = "cmbFreguesiaResidencia"
        Me.cmbFreguesiaResidencia.Size = New System.Drawing.Size(186, 21)
        Me.cmbFreguesiaResidencia.TabIndex = 0
        '
        'cmbConcelhoResidencia
        '
        Me.cmbConcelhoResidencia.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbConcelhoResidencia.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbConcelhoResidencia.ForeColor = System.Drawing.Color.DimGray
        Me.cmbConcelhoResidencia.Location = New System.Drawing.Point(397, 35)
        Me.cmbConcelhoResidencia.Name = "cmbConcelhoResidencia"
        Me.cmbConcelhoResidencia.Size = New System.Drawing.Size(186, 21)
        Me.cmbConcelhoResidencia.TabIndex = 0
        '
        'txtResidencia
        '
        Me.txtResidencia.AllowDrag = False
        Me.txtResidencia.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.txtResidencia.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtResidencia.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtResidencia.ForeColor = System.Drawing.Color.DimGray
        Me.txtResidencia.Location = New System.Drawing.Point(87, 6)
        Me.txtResidencia.Name = "txtResidencia"
        Me.txtResidencia.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.txtResidencia.Size = New System.Drawing.Size(842, 20)
        Me.txtResidencia.TabIndex = 0
        '
        'txtCodPostal3
        '
        Me.txtCodPostal3.AllowDrag = False
        Me.txtCodPostal3.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtCodPostal3.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtCodPostal3.ForeColor = System.Drawing.Color.DimGray
        Me.txtCodPostal3.Location = New System.Drawing.Point(193, 64)
        Me.txtCodPostal3.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
        Me.txtCodPostal3.MaxLength = 3
        Me.txtCodPostal3.Name = "txtCodPostal3"
        Me.txtCodPostal3.Size = New System.Drawing.Size(51, 21)
        Me.txtCodPostal3.TabIndex = 0
        Me.txtCodPostal3.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtFax
        '
        Me.txtFax.AllowDrag = False
        Me.txtFax.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtFax.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtFax.ForeColor = System.Drawing.Color.DimGray
        Me.txtFax.Location = New System.Drawing.Point(423, 94)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(100, 21)
        Me.txtFax.TabIndex = 0
        Me.txtFax.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'btProcurarLocalidade
        '
        Me.btProcurarLocalidade.BackColor = System.Drawing.Color.White
        Me.btProcurarLocalidade.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btProcurarLocalidade.ForeColor = System.Drawing.Color.Blue
        Me.btProcurarLocalidade.Location = New System.Drawing.Point(611, 64)
        Me.btProcurarLocalidade.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
        Me.btProcurarLocalidade.Name = "btProcurarLocalidade"
        Me.btProcurarLocalidade.Size = New System.Drawing.Size(23, 21)
        Me.btProcurarLocalidade.TabIndex = 0
        Me.btProcurarLocalidade.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btProcurarLocalidade, "Consultar tabela de Códigos Postais")
        '
        'cmbDistritoResidencia
        '
        Me.cmbDistritoResidencia.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbDistritoResidencia.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbDistritoResidencia.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDistritoResidencia.ForeColor = System.Drawing.Color.DimGray
        Me.cmbDistritoResidencia.Location = New System.Drawing.Point(87, 35)
        Me.cmbDistritoResidencia.Name = "cmbDistritoResidencia"
        Me.cmbDistritoResidencia.Size = New System.Drawing.Size(186, 21)
        Me.cmbDistritoResidencia.TabIndex = 0
        '
        'txtLocalidade
        '
        Me.txtLocalidade.AllowDrag = False
        Me.txtLocalidade.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtLocalidade.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtLocalidade.ForeColor = System.Drawing.Color.DimGray
        Me.txtLocalidade.Location = New System.Drawing.Point(249, 64)
        Me.txtLocalidade.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
        Me.txtLocalidade.Name = "txtLocalidade"
        Me.txtLocalidade.ReadOnly = True
        Me.txtLocalidade.Size = New System.Drawing.Size(357, 21)
        Me.txtLocalidade.TabIndex = 0
        '
        'grpAlunos
        '
        Me.grpAlunos.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(216, Byte), Integer)))
        Me.grpAlunos.Controls.Add(Me.txtProcesso)
        Me.grpAlunos.Controls.Add(Label30)
        Me.grpAlunos.Controls.Add(Me.txtNome)
        Me.grpAlunos.Controls.Add(Me.PADadosPessoais)
        Me.grpAlunos.Controls.Add(lblNumArquivo)
        Me.grpAlunos.Controls.Add(Me.txtArquivo)
        Me.grpAlunos.Controls.Add(lblProcesso)
        Me.grpAlunos.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.grpAlunos.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.grpAlunos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAlunos.ForeColor = System.Drawing.Color.Blue
        Me.grpAlunos.Location = New System.Drawing.Point(0, 0)
        Me.grpAlunos.Name = "grpAlunos"
        Me.grpAlunos.Size = New System.Drawing.Size(951, 312)
        Me.grpAlunos.TabIndex = 0
        Me.grpAlunos.TabStop = False
        Me.grpAlunos.Text = "Aluno"
        '
        'txtProcesso
        '
        Me.txtProcesso.AllowDrag = False
        Me.txtProcesso.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtProcesso.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtProcesso.ForeColor = System.Drawing.Color.DimGray
        Me.txtProcesso.Location = New System.Drawing.Point(856, 18)
        Me.txtProcesso.Name = "txtProcesso"
        Me.txtProcesso.ReadOnly = True
        Me.txtProcesso.Size = New System.Drawing.Size(81, 21)
        Me.txtProcesso.TabIndex = 0
        Me.txtProcesso.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtNome
        '
        Me.txtNome.AllowDrag = False
        Me.txtNome.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtNome.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtNome.ForeColor = System.Drawing.Color.DimGray
        Me.txtNome.Location = New System.Drawing.Point(59, 18)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(416, 21)
        Me.txtNome.TabIndex = 0
        '
        'PADadosPessoais
        '
        Me.PADadosPessoais.Controls.Add(lblSistemaDeSaude)
        Me.PADadosPessoais.Controls.Add(Me.txtObservacoes)
        Me.PADadosPessoais.Controls.Add(lblNumAgregadoFamiliar)
        Me.PADadosPessoais.Controls.Add(lblObservacoes)
        Me.PADadosPessoais.Controls.Add(Me.cmbSistemaDeSaude)
        Me.PADadosPessoais.Controls.Add(lblTipoIdent)
        Me.PADadosPessoais.Controls.Add(lblDistrito)
        Me.PADadosPessoais.Controls.Add(Me.txtSIGO)
        Me.PADadosPessoais.Controls.Add(lblNumBeneficiario)
        Me.PADadosPessoais.Controls.Add(lblNumSigo)
        Me.PADadosPessoais.Controls.Add(Me.txtNumeroElementosAgregadoFamiliar)
        Me.PADadosPessoais.Controls.Add(Me.msktxtDataNascimento)
        Me.PADadosPessoais.Controls.Add(Me.txtNumeroBeneficiario)
        Me.PADadosPessoais.Controls.Add(lblDataNascimento)
        Me.PADadosPessoais.Controls.Add(lblNaturalidade)
        Me.PADadosPessoais.Controls.Add(Me.msktxtValidadeBI)
        Me.PADadosPessoais.Controls.Add(lblTransporte)
        Me.PADadosPessoais.Controls.Add(lblValidadeIdent)
        Me.PADadosPessoais.Controls.Add(Me.cmbDistrito)
        Me.PADadosPessoais.Controls.Add(Me.rbtSexoMasculino)
        Me.PADadosPessoais.Controls.Add(Me.cmbTipoTransporte)
        Me.PADadosPessoais.Controls.Add(Me.txtBIDigitoControlo)
        Me.PADadosPessoais.Controls.Add(lblPercurso)
        Me.PADadosPessoais.Controls.Add(Me.txtIdentificacao)
        Me.PADadosPessoais.Controls.Add(lblNumAbonoFamilia)
        Me.PADadosPessoais.Controls.Add(Me.rbtSexoFeminino)
        Me.PADadosPessoais.Controls.Add(Me.txtPercursoEmMinutos)
        Me.PADadosPessoais.Controls.Add(lblNumIdent)
        Me.PADadosPessoais.Controls.Add(lblConcelho)
        Me.PADadosPessoais.Controls.Add(Me.txtNIB)
        Me.PADadosPessoais.Controls.Add(Me.cmbNaturalidade)
        Me.PADadosPessoais.Controls.Add(Me.cmbTipoIdentificacao)
        Me.PADadosPessoais.Controls.Add(Me.cmbConcelho)
        Me.PADadosPessoais.Controls.Add(lblNIB)
        Me.PADadosPessoais.Controls.Add(lblNIF)
        Me.PADadosPessoais.Controls.Add(lblSexo)
        Me.PADadosPessoais.Controls.Add(lblFreguesia)
        Me.PADadosPessoais.Controls.Add(Me.txtNIF)
        Me.PADadosPessoais.Controls.Add(lblNacionalidade)
        Me.PADadosPessoais.Controls.Add(Me.txtNumeroIdentificativoAbonoFamilia)
        Me.PADadosPessoais.Controls.Add(Me.cmbFreguesia)
        Me.PADadosPessoais.Controls.Add(Me.cmbNacionalidade)
        Me.PADadosPessoais.Controls.Add(Me.cmbNumeroIdentificativoAbonoFamilia)
        Me.PADadosPessoais.Location = New System.Drawing.Point(8, 44)
        Me.PADadosPessoais.Name = "PADadosPessoais"
        Me.PADadosPessoais.Size = New System.Drawing.Size(934, 264)
        Me.PADadosPessoais.TabIndex = 3
        '
        'txtObservacoes
        '
        Me.txtObservacoes.AllowDrag = False
        Me.txtObservacoes.Location = New System.Drawing.Point(118, 220)
        Me.txtObservacoes.Multiline = True
        Me.txtObservacoes.Name = "txtObservacoes"
        Me.txtObservacoes.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.txtObservacoes.Size = New System.Drawing.Size(806, 42)
        Me.txtObservacoes.TabIndex = 2
        '
        'cmbSistemaDeSaude
        '
        Me.cmbSistemaDeSaude.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbSistemaDeSaude.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbSistemaDeSaude.ForeColor = System.Drawing.Color.DimGray
        Me.cmbSistemaDeSaude.Location = New System.Drawing.Point(118, 193)
        Me.cmbSistemaDeSaude.Name = "cmbSistemaDeSaude"
        Me.cmbSistemaDeSaude.Size = New System.Drawing.Size(485, 21)
        Me.cmbSistemaDeSaude.TabIndex = 0
        '
        'txtSIGO
        '
        Me.txtSIGO.AllowDrag = False
        Me.txtSIGO.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtSIGO.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtSIGO.ForeColor = System.Drawing.Color.DimGray
        Me.txtSIGO.Location = New System.Drawing.Point(828, 2)
        Me.txtSIGO.Margin = New Gizmox.WebGUI.Forms.Padding(22, 0, 0, 0)
        Me.txtSIGO.MaxLength = 9
        Me.txtSIGO.Name = "txtSIGO"
        Me.txtSIGO.Size = New System.Drawing.Size(100, 21)
        Me.txtSIGO.TabIndex = 0
        Me.txtSIGO.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtNumeroElementosAgregadoFamiliar
        '
        Me.txtNumeroElementosAgregadoFamiliar.AllowDrag = False
        Me.txtNumeroElementosAgregadoFamiliar.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtNumeroElementosAgregadoFamiliar.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtNumeroElementosAgregadoFamiliar.ForeColor = System.Drawing.Color.DimGray
        Me.txtNumeroElementosAgregadoFamiliar.Location = New System.Drawing.Point(208, 166)
        Me.txtNumeroElementosAgregadoFamiliar.Name = "txtNumeroElementosAgregadoFamiliar"
        Me.txtNumeroElementosAgregadoFamiliar.Size = New System.Drawing.Size(28, 21)
        Me.txtNumeroElementosAgregadoFamiliar.TabIndex = 0
        Me.txtNumeroElementosAgregadoFamiliar.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'msktxtDataNascimento
        '
        Me.msktxtDataNascimento.BackColor = System.Drawing.Color.White
        Me.msktxtDataNascimento.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.msktxtDataNascimento.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.msktxtDataNascimento.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.msktxtDataNascimento.ForeColor = System.Drawing.Color.DimGray
        Me.msktxtDataNascimento.Location = New System.Drawing.Point(620, 2)
        Me.msktxtDataNascimento.Name = "msktxtDataNascimento"
        Me.msktxtDataNascimento.Size = New System.Drawing.Size(81, 21)
        Me.msktxtDataNascimento.TabIndex = 8
        Me.msktxtDataNascimento.Text = "__-__-____"
        Me.msktxtDataNascimento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNumeroBeneficiario
        '
        Me.txtNumeroBeneficiario.AllowDrag = False
        Me.txtNumeroBeneficiario.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtNumeroBeneficiario.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtNumeroBeneficiario.ForeColor = System.Drawing.Color.DimGray
        Me.txtNumeroBeneficiario.Location = New System.Drawing.Point(828, 193)
        Me.txtNumeroBeneficiario.Name = "txtNumeroBeneficiario"
        Me.txtNumeroBeneficiario.Size = New System.Drawing.Size(100, 21)
        Me.txtNumeroBeneficiario.TabIndex = 0
        Me.txtNumeroBeneficiario.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'msktxtValidadeBI
        '
        Me.msktxtValidadeBI.BackColor = System.Drawing.Color.White
        Me.msktxtValidadeBI.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.msktxtValidadeBI.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.msktxtValidadeBI.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.msktxtValidadeBI.ForeColor = System.Drawing.Color.DimGray
        Me.msktxtValidadeBI.Location = New System.Drawing.Point(828, 32)
        Me.msktxtValidadeBI.Name = "msktxtValidadeBI"
        Me.msktxtValidadeBI.Size = New System.Drawing.Size(81, 21)
        Me.msktxtValidadeBI.TabIndex = 8
        Me.msktxtValidadeBI.Text = "__-__-____"
        Me.msktxtValidadeBI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbDistrito
        '
        Me.cmbDistrito.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbDistrito.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbDistrito.ForeColor = System.Drawing.Color.DimGray
        Me.cmbDistrito.Location = New System.Drawing.Point(118, 139)
        Me.cmbDistrito.Name = "cmbDistrito"
        Me.cmbDistrito.Size = New System.Drawing.Size(209, 21)
        Me.cmbDistrito.TabIndex = 0
        '
        'rbtSexoMasculino
        '
        Me.rbtSexoMasculino.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Bottom Or Gizmox.WebGUI.Forms.AnchorStyles.Left), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.rbtSexoMasculino.ForeColor = System.Drawing.Color.DimGray
        Me.rbtSexoMasculino.Location = New System.Drawing.Point(155, 7)
        Me.rbtSexoMasculino.Margin = New Gizmox.WebGUI.Forms.Padding(0, 3, 0, 0)
        Me.rbtSexoMasculino.Name = "rbtSexoMasculino"
        Me.rbtSexoMasculino.Size = New System.Drawing.Size(90, 17)
        Me.rbtSexoMasculino.TabIndex = 0
        Me.rbtSexoMasculino.Text = "Masculino"
        '
        'cmbTipoTransporte
        '
        Me.cmbTipoTransporte.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbTipoTransporte.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoTransporte.ForeColor = System.Drawing.Color.DimGray
        Me.cmbTipoTransporte.Location = New System.Drawing.Point(496, 166)
        Me.cmbTipoTransporte.Name = "cmbTipoTransporte"
        Me.cmbTipoTransporte.Size = New System.Drawing.Size(136, 21)
        Me.cmbTipoTransporte.TabIndex = 0
        '
        'txtBIDigitoControlo
        '
        Me.txtBIDigitoControlo.AllowDrag = False
        Me.txtBIDigitoControlo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtBIDigitoControlo.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtBIDigitoControlo.CustomTemplate = "TemporarioTextBox"
        Me.txtBIDigitoControlo.ForeColor = System.Drawing.Color.DimGray
        Me.txtBIDigitoControlo.Location = New System.Drawing.Point(726, 32)
        Me.txtBIDigitoControlo.MaxLength = 1
        Me.txtBIDigitoControlo.Name = "txtBIDigitoControlo"
        Me.txtBIDigitoControlo.ReadOnly = True
        Me.txtBIDigitoControlo.Size = New System.Drawing.Size(24, 21)
        Me.txtBIDigitoControlo.TabIndex = 10
        Me.txtBIDigitoControlo.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        Me.txtBIDigitoControlo.Visible = False
        '
        'txtIdentificacao
        '
        Me.txtIdentificacao.AllowDrag = False
        Me.txtIdentificacao.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtIdentificacao.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtIdentificacao.ForeColor = System.Drawing.Color.DimGray
        Me.txtIdentificacao.Location = New System.Drawing.Point(620, 32)
        Me.txtIdentificacao.MaxLength = 32
        Me.txtIdentificacao.Name = "txtIdentificacao"
        Me.txtIdentificacao.Size = New System.Drawing.Size(101, 21)
        Me.txtIdentificacao.TabIndex = 0
        Me.txtIdentificacao.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'rbtSexoFeminino
        '
        Me.rbtSexoFeminino.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Bottom Or Gizmox.WebGUI.Forms.AnchorStyles.Left), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.rbtSexoFeminino.ForeColor = System.Drawing.Color.DimGray
        Me.rbtSexoFeminino.Location = New System.Drawing.Point(51, 7)
        Me.rbtSexoFeminino.Margin = New Gizmox.WebGUI.Forms.Padding(0, 3, 0, 0)
        Me.rbtSexoFeminino.Name = "rbtSexoFeminino"
        Me.rbtSexoFeminino.Size = New System.Drawing.Size(90, 17)
        Me.rbtSexoFeminino.TabIndex = 0
        Me.rbtSexoFeminino.Text = "Feminino"
        '
        'txtPercursoEmMinutos
        '
        Me.txtPercursoEmMinutos.AllowDrag = False
        Me.txtPercursoEmMinutos.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtPercursoEmMinutos.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtPercursoEmMinutos.ForeColor = System.Drawing.Color.DimGray
        Me.txtPercursoEmMinutos.Location = New System.Drawing.Point(900, 166)
        Me.txtPercursoEmMinutos.Name = "txtPercursoEmMinutos"
        Me.txtPercursoEmMinutos.Size = New System.Drawing.Size(28, 21)
        Me.txtPercursoEmMinutos.TabIndex = 0
        Me.txtPercursoEmMinutos.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtNIB
        '
        Me.txtNIB.AllowDrag = False
        Me.txtNIB.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtNIB.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtNIB.CustomStyle = "Masked"
        Me.txtNIB.ForeColor = System.Drawing.Color.DimGray
        Me.txtNIB.Location = New System.Drawing.Point(747, 60)
        Me.txtNIB.Mask = "####-####-###########-##"
        Me.txtNIB.Name = "txtNIB"
        Me.txtNIB.Size = New System.Drawing.Size(181, 21)
        Me.txtNIB.TabIndex = 0
        Me.txtNIB.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'cmbNaturalidade
        '
        Me.cmbNaturalidade.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbNaturalidade.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbNaturalidade.ForeColor = System.Drawing.Color.DimGray
        Me.cmbNaturalidade.Location = New System.Drawing.Point(118, 113)
        Me.cmbNaturalidade.Name = "cmbNaturalidade"
        Me.cmbNaturalidade.Size = New System.Drawing.Size(296, 21)
        Me.cmbNaturalidade.TabIndex = 0
        '
        'cmbTipoIdentificacao
        '
        Me.cmbTipoIdentificacao.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbTipoIdentificacao.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoIdentificacao.ForeColor = System.Drawing.Color.DimGray
        Me.cmbTipoIdentificacao.Location = New System.Drawing.Point(118, 32)
        Me.cmbTipoIdentificacao.Name = "cmbTipoIdentificacao"
        Me.cmbTipoIdentificacao.Size = New System.Drawing.Size(215, 21)
        Me.cmbTipoIdentificacao.TabIndex = 0
        '
        'cmbConcelho
        '
        Me.cmbConcelho.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbConcelho.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbConcelho.ForeColor = System.Drawing.Color.DimGray
        Me.cmbConcelho.Location = New System.Drawing.Point(423, 139)
        Me.cmbConcelho.Name = "cmbConcelho"
        Me.cmbConcelho.Size = New System.Drawing.Size(209, 21)
        Me.cmbConcelho.TabIndex = 0
        '
        'txtNIF
        '
        Me.txtNIF.AllowDrag = False
        Me.txtNIF.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtNIF.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtNIF.ForeColor = System.Drawing.Color.DimGray
        Me.txtNIF.Location = New System.Drawing.Point(205, 60)
        Me.txtNIF.Margin = New Gizmox.WebGUI.Forms.Padding(22, 0, 0, 0)
        Me.txtNIF.MaxLength = 9
        Me.txtNIF.Name = "txtNIF"
        Me.txtNIF.Size = New System.Drawing.Size(100, 21)
        Me.txtNIF.TabIndex = 0
        Me.txtNIF.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtNumeroIdentificativoAbonoFamilia
        '
        Me.txtNumeroIdentificativoAbonoFamilia.AllowDrag = False
        Me.txtNumeroIdentificativoAbonoFamilia.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtNumeroIdentificativoAbonoFamilia.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtNumeroIdentificativoAbonoFamilia.ForeColor = System.Drawing.Color.DimGray
        Me.txtNumeroIdentificativoAbonoFamilia.Location = New System.Drawing.Point(747, 87)
        Me.txtNumeroIdentificativoAbonoFamilia.Margin = New Gizmox.WebGUI.Forms.Padding(115, 0, 0, 0)
        Me.txtNumeroIdentificativoAbonoFamilia.MaxLength = 11
        Me.txtNumeroIdentificativoAbonoFamilia.Name = "txtNumeroIdentificativoAbonoFamilia"
        Me.txtNumeroIdentificativoAbonoFamilia.Size = New System.Drawing.Size(181, 21)
        Me.txtNumeroIdentificativoAbonoFamilia.TabIndex = 0
        Me.txtNumeroIdentificativoAbonoFamilia.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'cmbFreguesia
        '
        Me.cmbFreguesia.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbFreguesia.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbFreguesia.ForeColor = System.Drawing.Color.DimGray
        Me.cmbFreguesia.Location = New System.Drawing.Point(718, 139)
        Me.cmbFreguesia.Name = "cmbFreguesia"
        Me.cmbFreguesia.Size = New System.Drawing.Size(209, 21)
        Me.cmbFreguesia.TabIndex = 0
        '
        'cmbNacionalidade
        '
        Me.cmbNacionalidade.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbNacionalidade.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbNacionalidade.ForeColor = System.Drawing.Color.DimGray
        Me.cmbNacionalidade.Location = New System.Drawing.Point(631, 113)
        Me.cmbNacionalidade.Name = "cmbNacionalidade"
        Me.cmbNacionalidade.Size = New System.Drawing.Size(296, 21)
        Me.cmbNacionalidade.TabIndex = 0
        '
        'cmbNumeroIdentificativoAbonoFamilia
        '
        Me.cmbNumeroIdentificativoAbonoFamilia.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbNumeroIdentificativoAbonoFamilia.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbNumeroIdentificativoAbonoFamilia.ForeColor = System.Drawing.Color.DimGray
        Me.cmbNumeroIdentificativoAbonoFamilia.Location = New System.Drawing.Point(205, 87)
        Me.cmbNumeroIdentificativoAbonoFamilia.Name = "cmbNumeroIdentificativoAbonoFamilia"
        Me.cmbNumeroIdentificativoAbonoFamilia.Size = New System.Drawing.Size(209, 21)
        Me.cmbNumeroIdentificativoAbonoFamilia.TabIndex = 0
        '
        'txtArquivo
        '
        Me.txtArquivo.AllowDrag = False
        Me.txtArquivo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtArquivo.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtArquivo.ForeColor = System.Drawing.Color.DimGray
        Me.txtArquivo.Location = New System.Drawing.Point(627, 18)
        Me.txtArquivo.Name = "txtArquivo"
        Me.txtArquivo.Size = New System.Drawing.Size(119, 21)
        Me.txtArquivo.TabIndex = 0
        Me.txtArquivo.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'RegistoDadosAluno
        '
        Me.AutoScroll = True
        Me.Controls.Add(Me.grpVacinas)
        Me.Controls.Add(Me.grpContactos)
        Me.Controls.Add(Me.grpAlunos)
        Me.Size = New System.Drawing.Size(950, 691)
        Me.grpVacinas.ResumeLayout(False)
        Me.PAVacinas.ResumeLayout(False)
        CType(Me.DGVacinas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpContactos.ResumeLayout(False)
        Me.PAContactos.ResumeLayout(False)
        Me.grpAlunos.ResumeLayout(False)
        Me.PADadosPessoais.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rbtSexoFeminino As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtSexoMasculino As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents txtIdentificacao As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents cmbTipoIdentificacao As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents txtNIF As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents cmbNumeroIdentificativoAbonoFamilia As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents txtNumeroIdentificativoAbonoFamilia As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents cmbNacionalidade As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents cmbDistrito As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents cmbConcelho As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents txtNumeroElementosAgregadoFamiliar As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents cmbTipoTransporte As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents txtPercursoEmMinutos As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents cmbSistemaDeSaude As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents txtNumeroBeneficiario As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents grpVacinas As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents txtCorreioElectronico As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtTelefone As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtTelemovel As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtFax As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtCodPostal4 As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtCodPostal3 As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtLocalidade As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents btProcurarLocalidade As Gizmox.WebGUI.Forms.Button
    Friend WithEvents txtResidencia As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents cmbDistritoResidencia As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents cmbConcelhoResidencia As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents cmbFreguesiaResidencia As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents DGVacinas As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents btNovo As Gizmox.WebGUI.Forms.Button
    Friend WithEvents grpContactos As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents dgtDataVacina As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgckbObrigatoriedadeDaVacina As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgtDataProximaDose As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grpAlunos As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents PK_BoletimVacinas As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FK_Vacinas As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VacinaColumntxt As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents msktxtDataNascimento As Gizmox.WebGUI.Forms.Label
    Friend WithEvents btApagar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents txtNome As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtProcesso As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents chkVacinasEmDia As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents txtProximaVacina As Gizmox.WebGUI.Forms.Label
    Friend WithEvents txtNIB As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents msktxtValidadeBI As Gizmox.WebGUI.Forms.Label
    Friend WithEvents cmbFreguesia As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents cmbNaturalidade As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents txtArquivo As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtObservacoes As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents PADadosPessoais As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents PAContactos As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents PAVacinas As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents txtBIDigitoControlo As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtCorreioElectronicoInstitucional As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtSIGO As Gizmox.WebGUI.Forms.TextBox
End Class
