<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuAnoLectivo
    Inherits GalmelioMais.Core.Web.UserControlBase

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
        Dim Label7 As Gizmox.WebGUI.Forms.Label
        Dim Label5 As Gizmox.WebGUI.Forms.Label
        Dim Label8 As Gizmox.WebGUI.Forms.Label
        Dim Label11 As Gizmox.WebGUI.Forms.Label
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.PAEpocaRecuperacao = New Gizmox.WebGUI.Forms.Panel()
        Me.TableLayoutPanel1 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.FlowLayoutPanel1 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Me.cmbAnoLectivo = New Gizmox.WebGUI.Forms.ComboBox()
        Me.btNovo = New Gizmox.WebGUI.Forms.Button()
        Me.btActivar = New Gizmox.WebGUI.Forms.Button()
        Me.FlowLayoutPanel2 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Me.rbtPrimeiroPeriodo = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtSegundoPeriodo = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtTerceiroPeriodo = New Gizmox.WebGUI.Forms.RadioButton()
        Me.FlowLayoutPanel3 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Me.mktxtDataInicioPrimeiroPeriodo = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.mktxtDataInicioSegundoPeriodo = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.mktxtDataInicioTerceiroPeriodo = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.FlowLayoutPanel4 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Me.mktxtDataTermoPrimeiroPeriodo = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.mktxtDataTermoSegundoPeriodo = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.mktxtDataTermoTerceiroPeriodo = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.Panel1 = New Gizmox.WebGUI.Forms.Panel()
        Me.DGAnoLectivo = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtIdTempo = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtTempo = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtInicio = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtTermo = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.btGravar = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.BarraImpressoes1 = New TelsaTra.BarraImpressoes()
        Label7 = New Gizmox.WebGUI.Forms.Label()
        Label5 = New Gizmox.WebGUI.Forms.Label()
        Label8 = New Gizmox.WebGUI.Forms.Label()
        Label11 = New Gizmox.WebGUI.Forms.Label()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.FlowLayoutPanel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DGAnoLectivo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.ForeColor = System.Drawing.Color.Blue
        Label7.Location = New System.Drawing.Point(0, 0)
        Label7.Name = "Label1"
        Label7.Size = New System.Drawing.Size(86, 23)
        Label7.TabIndex = 0
        Label7.Text = "Ano Lectivo"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Label5.ForeColor = System.Drawing.Color.Blue
        Label5.Location = New System.Drawing.Point(0, 0)
        Label5.Name = "Label2"
        Label5.Size = New System.Drawing.Size(65, 23)
        Label5.TabIndex = 0
        Label5.Text = "Período"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Label8.ForeColor = System.Drawing.Color.Blue
        Label8.Location = New System.Drawing.Point(0, 0)
        Label8.Name = "Label3"
        Label8.Size = New System.Drawing.Size(65, 23)
        Label8.TabIndex = 0
        Label8.Text = "Início"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Label11.ForeColor = System.Drawing.Color.Blue
        Label11.Location = New System.Drawing.Point(0, 0)
        Label11.Name = "Label4"
        Label11.Size = New System.Drawing.Size(65, 23)
        Label11.TabIndex = 0
        Label11.Text = "Termo"
        Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PAEpocaRecuperacao
        '
        Me.PAEpocaRecuperacao.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.PAEpocaRecuperacao.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.PAEpocaRecuperacao.Location = New System.Drawing.Point(15, 170)
        Me.PAEpocaRecuperacao.Name = "PAEpocaRecuperacao"
        Me.PAEpocaRecuperacao.Size = New System.Drawing.Size(450, 100)
        Me.PAEpocaRecuperacao.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 450.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 323.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel1, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel2, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel3, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel4, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btGravar, 4, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.PAEpocaRecuperacao, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.BarraImpressoes1, 0, 9)
        Me.TableLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 10
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 6.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1000, 391)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.FlowLayoutPanel1.Controls.Add(Label7)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmbAnoLectivo)
        Me.FlowLayoutPanel1.Controls.Add(Me.btNovo)
        Me.FlowLayoutPanel1.Controls.Add(Me.btActivar)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(15, 30)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(450, 24)
        Me.FlowLayoutPanel1.TabIndex = 0
        Me.FlowLayoutPanel1.WrapContents = false
        '
        'cmbAnoLectivo
        '
        Me.cmbAnoLectivo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbAnoLectivo.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnoLectivo.Location = New System.Drawing.Point(86, 0)
        Me.cmbAnoLectivo.Name = "cmbAnoLectivo"
        Me.cmbAnoLectivo.Size = New System.Drawing.Size(121, 21)
        Me.cmbAnoLectivo.TabIndex = 0
        '
        'btNovo
        '
        Me.btNovo.BackColor = System.Drawing.Color.White
        Me.btNovo.CustomTemplate = "BtAdicionar_Style"
        Me.btNovo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btNovo.ForeColor = System.Drawing.Color.Blue
        Me.btNovo.Location = New System.Drawing.Point(217, 0)
        Me.btNovo.Margin = New Gizmox.WebGUI.Forms.Padding(10, 0, 0, 0)
        Me.btNovo.Name = "btNovo"
        Me.btNovo.Size = New System.Drawing.Size(23, 22)
        Me.btNovo.TabIndex = 0
        Me.btNovo.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btNovo, "Novo Ano Lectivo")
        '
        'btActivar
        '
        Me.btActivar.BackColor = System.Drawing.Color.White
        Me.btActivar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btActivar.ForeColor = System.Drawing.Color.Blue
        Me.btActivar.Location = New System.Drawing.Point(250, 0)
        Me.btActivar.Margin = New Gizmox.WebGUI.Forms.Padding(10, 0, 0, 0)
        Me.btActivar.Name = "btActivar"
        Me.btActivar.Size = New System.Drawing.Size(23, 22)
        Me.btActivar.TabIndex = 0
        Me.btActivar.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btActivar, "Activar o Ano Lectivo")
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.FlowLayoutPanel2.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.FlowLayoutPanel2.Controls.Add(Label5)
        Me.FlowLayoutPanel2.Controls.Add(Me.rbtPrimeiroPeriodo)
        Me.FlowLayoutPanel2.Controls.Add(Me.rbtSegundoPeriodo)
        Me.FlowLayoutPanel2.Controls.Add(Me.rbtTerceiroPeriodo)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(15, 65)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(450, 24)
        Me.FlowLayoutPanel2.TabIndex = 0
        Me.FlowLayoutPanel2.WrapContents = false
        '
        'rbtPrimeiroPeriodo
        '
        Me.rbtPrimeiroPeriodo.ForeColor = System.Drawing.Color.DimGray
        Me.rbtPrimeiroPeriodo.Location = New System.Drawing.Point(86, 5)
        Me.rbtPrimeiroPeriodo.Margin = New Gizmox.WebGUI.Forms.Padding(21, 5, 0, 0)
        Me.rbtPrimeiroPeriodo.Name = "rbtPrimeiroPeriodo"
        Me.rbtPrimeiroPeriodo.Size = New System.Drawing.Size(100, 24)
        Me.rbtPrimeiroPeriodo.TabIndex = 0
        Me.rbtPrimeiroPeriodo.Text = "1º Período"
        '
        'rbtSegundoPeriodo
        '
        Me.rbtSegundoPeriodo.ForeColor = System.Drawing.Color.DimGray
        Me.rbtSegundoPeriodo.Location = New System.Drawing.Point(206, 5)
        Me.rbtSegundoPeriodo.Margin = New Gizmox.WebGUI.Forms.Padding(20, 5, 0, 0)
        Me.rbtSegundoPeriodo.Name = "rbtSegundoPeriodo"
        Me.rbtSegundoPeriodo.Size = New System.Drawing.Size(100, 24)
        Me.rbtSegundoPeriodo.TabIndex = 0
        Me.rbtSegundoPeriodo.Text = "2º Período"
        '
        'rbtTerceiroPeriodo
        '
        Me.rbtTerceiroPeriodo.ForeColor = System.Drawing.Color.DimGray
        Me.rbtTerceiroPeriodo.Location = New System.Drawing.Point(326, 5)
        Me.rbtTerceiroPeriodo.Margin = New Gizmox.WebGUI.Forms.Padding(20, 5, 0, 0)
        Me.rbtTerceiroPeriodo.Name = "rbtTerceiroPeriodo"
        Me.rbtTerceiroPeriodo.Size = New System.Drawing.Size(100, 24)
        Me.rbtTerceiroPeriodo.TabIndex = 0
        Me.rbtTerceiroPeriodo.Text = "3º Período"
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.FlowLayoutPanel3.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.FlowLayoutPanel3.Controls.Add(Label8)
        Me.FlowLayoutPanel3.Controls.Add(Me.mktxtDataInicioPrimeiroPeriodo)
        Me.FlowLayoutPanel3.Controls.Add(Me.mktxtDataInicioSegundoPeriodo)
        Me.FlowLayoutPanel3.Controls.Add(Me.mktxtDataInicioTerceiroPeriodo)
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(15, 100)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(450, 24)
        Me.FlowLayoutPanel3.TabIndex = 0
        Me.FlowLayoutPanel3.WrapContents = false
        '
        'mktxtDataInicioPrimeiroPeriodo
        '
        Me.mktxtDataInicioPrimeiroPeriodo.AllowDrag = false
        Me.mktxtDataInicioPrimeiroPeriodo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.mktxtDataInicioPrimeiroPeriodo.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.mktxtDataInicioPrimeiroPeriodo.CustomStyle = "Masked"
        Me.mktxtDataInicioPrimeiroPeriodo.ForeColor = System.Drawing.Color.DimGray
        Me.mktxtDataInicioPrimeiroPeriodo.Location = New System.Drawing.Point(86, 0)
        Me.mktxtDataInicioPrimeiroPeriodo.Margin = New Gizmox.WebGUI.Forms.Padding(21, 0, 0, 0)
        Me.mktxtDataInicioPrimeiroPeriodo.Mask = "##-##-####"
        Me.mktxtDataInicioPrimeiroPeriodo.Name = "mktxtDataInicioPrimeiroPeriodo"
        Me.mktxtDataInicioPrimeiroPeriodo.Size = New System.Drawing.Size(100, 21)
        Me.mktxtDataInicioPrimeiroPeriodo.TabIndex = 0
        Me.mktxtDataInicioPrimeiroPeriodo.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'mktxtDataInicioSegundoPeriodo
        '
        Me.mktxtDataInicioSegundoPeriodo.AllowDrag = false
        Me.mktxtDataInicioSegundoPeriodo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.mktxtDataInicioSegundoPeriodo.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.mktxtDataInicioSegundoPeriodo.CustomStyle = "Masked"
        Me.mktxtDataInicioSegundoPeriodo.ForeColor = System.Drawing.Color.DimGray
        Me.mktxtDataInicioSegundoPeriodo.Location = New System.Drawing.Point(206, 0)
        Me.mktxtDataInicioSegundoPeriodo.Margin = New Gizmox.WebGUI.Forms.Padding(20, 0, 0, 0)
        Me.mktxtDataInicioSegundoPeriodo.Mask = "##-##-####"
        Me.mktxtDataInicioSegundoPeriodo.Name = "mktxtDataInicioSegundoPeriodo"
        Me.mktxtDataInicioSegundoPeriodo.Size = New System.Drawing.Size(100, 21)
        Me.mktxtDataInicioSegundoPeriodo.TabIndex = 0
        Me.mktxtDataInicioSegundoPeriodo.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'mktxtDataInicioTerceiroPeriodo
        '
        Me.mktxtDataInicioTerceiroPeriodo.AllowDrag = false
        Me.mktxtDataInicioTerceiroPeriodo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.mktxtDataInicioTerceiroPeriodo.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.mktxtDataInicioTerceiroPeriodo.CustomStyle = "Masked"
        Me.mktxtDataInicioTerceiroPeriodo.ForeColor = System.Drawing.Color.DimGray
        Me.mktxtDataInicioTerceiroPeriodo.Location = New System.Drawing.Point(326, 0)
        Me.mktxtDataInicioTerceiroPeriodo.Margin = New Gizmox.WebGUI.Forms.Padding(20, 0, 0, 0)
        Me.mktxtDataInicioTerceiroPeriodo.Mask = "##-##-####"
        Me.mktxtDataInicioTerceiroPeriodo.Name = "mktxtDataInicioTerceiroPeriodo"
        Me.mktxtDataInicioTerceiroPeriodo.Size = New System.Drawing.Size(100, 21)
        Me.mktxtDataInicioTerceiroPeriodo.TabIndex = 0
        Me.mktxtDataInicioTerceiroPeriodo.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'FlowLayoutPanel4
        '
        Me.FlowLayoutPanel4.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.FlowLayoutPanel4.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.FlowLayoutPanel4.Controls.Add(Label11)
        Me.FlowLayoutPanel4.Controls.Add(Me.mktxtDataTermoPrimeiroPeriodo)
        Me.FlowLayoutPanel4.Controls.Add(Me.mktxtDataTermoSegundoPeriodo)
        Me.FlowLayoutPanel4.Controls.Add(Me.mktxtDataTermoTerceiroPeriodo)
        Me.FlowLayoutPanel4.Location = New System.Drawing.Point(15, 135)
        Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        Me.FlowLayoutPanel4.Size = New System.Drawing.Size(450, 24)
        Me.FlowLayoutPanel4.TabIndex = 0
        Me.FlowLayoutPanel4.WrapContents = false
        '
        'mktxtDataTermoPrimeiroPeriodo
        '
        Me.mktxtDataTermoPrimeiroPeriodo.AllowDrag = false
        Me.mktxtDataTermoPrimeiroPeriodo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.mktxtDataTermoPrimeiroPeriodo.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.mktxtDataTermoPrimeiroPeriodo.CustomStyle = "Masked"
        Me.mktxtDataTermoPrimeiroPeriodo.ForeColor = System.Drawing.Color.DimGray
        Me.mktxtDataTermoPrimeiroPeriodo.Location = New System.Drawing.Point(86, 0)
        Me.mktxtDataTermoPrimeiroPeriodo.Margin = New Gizmox.WebGUI.Forms.Padding(21, 0, 0, 0)
        Me.mktxtDataTermoPrimeiroPeriodo.Mask = "##-##-####"
        Me.mktxtDataTermoPrimeiroPeriodo.Name = "mktxtDataTermoPrimeiroPeriodo"
        Me.mktxtDataTermoPrimeiroPeriodo.Size = New System.Drawing.Size(100, 21)
        Me.mktxtDataTermoPrimeiroPeriodo.TabIndex = 0
        Me.mktxtDataTermoPrimeiroPeriodo.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'mktxtDataTermoSegundoPeriodo
        '
        Me.mktxtDataTermoSegundoPeriodo.AllowDrag = false
        Me.mktxtDataTermoSegundoPeriodo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.mktxtDataTermoSegundoPeriodo.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.mktxtDataTermoSegundoPeriodo.CustomStyle = "Masked"
        Me.mktxtDataTermoSegundoPeriodo.ForeColor = System.Drawing.Color.DimGray
        Me.mktxtDataTermoSegundoPeriodo.Location = New System.Drawing.Point(206, 0)
        Me.mktxtDataTermoSegundoPeriodo.Margin = New Gizmox.WebGUI.Forms.Padding(20, 0, 0, 0)
        Me.mktxtDataTermoSegundoPeriodo.Mask = "##-##-####"
        Me.mktxtDataTermoSegundoPeriodo.Name = "mktxtDataTermoSegundoPeriodo"
        Me.mktxtDataTermoSegundoPeriodo.Size = New System.Drawing.Size(100, 21)
        Me.mktxtDataTermoSegundoPeriodo.TabIndex = 0
        Me.mktxtDataTermoSegundoPeriodo.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'mktxtDataTermoTerceiroPeriodo
        '
        Me.mktxtDataTermoTerceiroPeriodo.AllowDrag = false
        Me.mktxtDataTermoTerceiroPeriodo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.mktxtDataTermoTerceiroPeriodo.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.mktxtDataTermoTerceiroPeriodo.CustomStyle = "Masked"
        Me.mktxtDataTermoTerceiroPeriodo.ForeColor = System.Drawing.Color.DimGray
        Me.mktxtDataTermoTerceiroPeriodo.Location = New System.Drawing.Point(326, 0)
        Me.mktxtDataTermoTerceiroPeriodo.Margin = New Gizmox.WebGUI.Forms.Padding(20, 0, 0, 0)
        Me.mktxtDataTermoTerceiroPeriodo.Mask = "##-##-####"
        Me.mktxtDataTermoTerceiroPeriodo.Name = "mktxtDataTermoTerceiroPeriodo"
        Me.mktxtDataTermoTerceiroPeriodo.Size = New System.Drawing.Size(100, 21)
        Me.mktxtDataTermoTerceiroPeriodo.TabIndex = 0
        Me.mktxtDataTermoTerceiroPeriodo.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.Panel1.Controls.Add(Me.DGAnoLectivo)
        Me.Panel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(515, 10)
        Me.Panel1.Name = "Panel1"
        Me.TableLayoutPanel1.SetRowSpan(Me.Panel1, 7)
        Me.Panel1.Size = New System.Drawing.Size(323, 350)
        Me.Panel1.TabIndex = 0
        '
        'DGAnoLectivo
        '
        Me.DGAnoLectivo.AllowDrag = false
        Me.DGAnoLectivo.AllowUserToAddRows = false
        Me.DGAnoLectivo.AllowUserToResizeColumns = false
        Me.DGAnoLectivo.AllowUserToResizeRows = false
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGAnoLectivo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGAnoLectivo.BackgroundColor = System.Drawing.Color.White
        Me.DGAnoLectivo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGAnoLectivo.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.DGAnoLectivo.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGAnoLectivo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGAnoLectivo.ColumnHeadersHeight = 26
        Me.DGAnoLectivo.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtIdTempo, Me.dgtTempo, Me.dgtInicio, Me.dgtTermo})
        Me.DGAnoLectivo.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGAnoLectivo.Location = New System.Drawing.Point(0, 0)
        Me.DGAnoLectivo.Name = "DGAnoLectivo"
        Me.DGAnoLectivo.ReadOnly = true
        DataGridViewCellStyle3.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGAnoLectivo.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGAnoLectivo.RowHeadersVisible = false
        Me.DGAnoLectivo.RowHeadersWidth = 50
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGAnoLectivo.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGAnoLectivo.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGAnoLectivo.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGAnoLectivo.Size = New System.Drawing.Size(323, 350)
        Me.DGAnoLectivo.TabIndex = 0
        Me.DGAnoLectivo.UseInternalPaging = false
        '
        'dgtIdTempo
        '
        Me.dgtIdTempo.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtIdTempo.Name = "dgtIdTempo"
        Me.dgtIdTempo.ReadOnly = true
        Me.dgtIdTempo.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtIdTempo.Visible = false
        '
        'dgtTempo
        '
        Me.dgtTempo.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtTempo.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgtTempo.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtTempo.HeaderText = "Tempo"
        Me.dgtTempo.Name = "dgtTempo"
        Me.dgtTempo.ReadOnly = true
        Me.dgtTempo.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtTempo.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgtInicio
        '
        Me.dgtInicio.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtInicio.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgtInicio.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtInicio.HeaderText = "Início"
        Me.dgtInicio.Name = "dgtInicio"
        Me.dgtInicio.ReadOnly = true
        Me.dgtInicio.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtInicio.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtInicio.Width = 123
        '
        'dgtTermo
        '
        Me.dgtTermo.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtTermo.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgtTermo.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtTermo.HeaderText = "Termo"
        Me.dgtTermo.Name = "dgtTermo"
        Me.dgtTermo.ReadOnly = true
        Me.dgtTermo.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtTermo.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtTermo.Width = 123
        '
        'btGravar
        '
        Me.btGravar.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Bottom Or Gizmox.WebGUI.Forms.AnchorStyles.Left), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btGravar.BackColor = System.Drawing.Color.White
        Me.btGravar.CustomTemplate = "BtGravar_Style"
        Me.btGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGravar.ForeColor = System.Drawing.Color.Blue
        Me.btGravar.Location = New System.Drawing.Point(838, 335)
        Me.btGravar.Name = "btGravar"
        Me.btGravar.Size = New System.Drawing.Size(23, 25)
        Me.btGravar.TabIndex = 1
        Me.btGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGravar, "Gravar Dados do Ano Lectivo")
        '
        'BarraImpressoes1
        '
        Me.BarraImpressoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.TableLayoutPanel1.SetColumnSpan(Me.BarraImpressoes1, 5)
        Me.BarraImpressoes1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.BarraImpressoes1.Location = New System.Drawing.Point(0, 366)
        Me.BarraImpressoes1.Name = "BarraImpressoes1"
        Me.BarraImpressoes1.Size = New System.Drawing.Size(1000, 25)
        Me.BarraImpressoes1.TabIndex = 0
        '
        'MenuAnoLectivo
        '
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Size = New System.Drawing.Size(1000, 391)
        Me.FlowLayoutPanel1.ResumeLayout(false)
        Me.FlowLayoutPanel2.ResumeLayout(false)
        Me.FlowLayoutPanel3.ResumeLayout(false)
        Me.FlowLayoutPanel4.ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        CType(Me.DGAnoLectivo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents TableLayoutPanel1 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents FlowLayoutPanel1 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents cmbAnoLectivo As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents btNovo As Gizmox.WebGUI.Forms.Button
    Friend WithEvents FlowLayoutPanel2 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents rbtPrimeiroPeriodo As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtSegundoPeriodo As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtTerceiroPeriodo As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents FlowLayoutPanel3 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents mktxtDataInicioPrimeiroPeriodo As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents mktxtDataInicioSegundoPeriodo As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents mktxtDataInicioTerceiroPeriodo As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents FlowLayoutPanel4 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents mktxtDataTermoPrimeiroPeriodo As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents mktxtDataTermoSegundoPeriodo As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents mktxtDataTermoTerceiroPeriodo As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents DGAnoLectivo As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents Panel1 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents dgtTempo As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtInicio As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtTermo As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents dgtIdTempo As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btActivar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents PAEpocaRecuperacao As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents BarraImpressoes1 As TelsaTra.BarraImpressoes
End Class
