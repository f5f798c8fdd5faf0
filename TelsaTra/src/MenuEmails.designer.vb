<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuEmails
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
        Dim Label1 As Gizmox.WebGUI.Forms.Label
        Dim Label2 As Gizmox.WebGUI.Forms.Label
        Dim Label3 As Gizmox.WebGUI.Forms.Label
        Dim Label5 As Gizmox.WebGUI.Forms.Label
        Dim Label4 As Gizmox.WebGUI.Forms.Label
        Dim DataGridViewTextBoxColumn3 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
        Dim DataGridViewCellStyle10 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.DGAlunos = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtProcesso = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtAluno = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtEmailParaAluno = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtEmailEE = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.flAnexos = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Me.txtTextoEmail = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtAssunto = New Gizmox.WebGUI.Forms.TextBox()
        Me.lbEmailDestinatario = New Gizmox.WebGUI.Forms.Label()
        Me.txtDestinatario = New Gizmox.WebGUI.Forms.TextBox()
        Me.TableLayoutPanel1 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.BarraImpressoes2 = New TelsaTra.BarraImpressoes()
        Me.Panel4 = New Gizmox.WebGUI.Forms.Panel()
        Me.TabControl2 = New Gizmox.WebGUI.Forms.TabControl()
        Me.TabPage1 = New Gizmox.WebGUI.Forms.TabPage()
        Me.TableLayoutPanel3 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.btEnviarEmailNormal = New Gizmox.WebGUI.Forms.Button()
        Me.btListaDocentes = New Gizmox.WebGUI.Forms.Button()
        Me.txtEmailNormalTexto = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtEmailNormalDest = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtEmailNormalAssunto = New Gizmox.WebGUI.Forms.TextBox()
        Me.Panel5 = New Gizmox.WebGUI.Forms.Panel()
        Me.btNovoAnexoEmailNormal = New Gizmox.WebGUI.Forms.Button()
        Me.btApagarAnexoEmailNormal = New Gizmox.WebGUI.Forms.Button()
        Me.DGEmailNormalAnexos = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtEmailNormalAnexo = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New Gizmox.WebGUI.Forms.TabPage()
        Me.TableLayoutPanel4 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.DGAnexosTurma = New Gizmox.WebGUI.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.FlowLayoutPanel1 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Me.chkTodosAlunos = New Gizmox.WebGUI.Forms.CheckBox()
        Me.chkTodosEE = New Gizmox.WebGUI.Forms.CheckBox()
        Me.txtAssuntoTurma = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtTextoEmailTurma = New Gizmox.WebGUI.Forms.TextBox()
        Me.btEnviarEmailTurma = New Gizmox.WebGUI.Forms.Button()
        Me.FlowLayoutPanel2 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Me.btApagarAnexoTurma = New Gizmox.WebGUI.Forms.Button()
        Me.btNovoAnexoTurma = New Gizmox.WebGUI.Forms.Button()
        Me.btMapasPDF = New Gizmox.WebGUI.Forms.Button()
        Me.Panel1 = New Gizmox.WebGUI.Forms.Panel()
        Me.EmailEnviado2 = New TelsaTra.EmailEnviado()
        Me.tabDetalhe = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.lblTitulo = New Gizmox.WebGUI.Forms.Label()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.OpenFileDialog1 = New Gizmox.WebGUI.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New Gizmox.WebGUI.Forms.OpenFileDialog()
        Label1 = New Gizmox.WebGUI.Forms.Label()
        Label2 = New Gizmox.WebGUI.Forms.Label()
        Label3 = New Gizmox.WebGUI.Forms.Label()
        Label5 = New Gizmox.WebGUI.Forms.Label()
        Label4 = New Gizmox.WebGUI.Forms.Label()
        DataGridViewTextBoxColumn3 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        CType(Me.DGAlunos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.DGEmailNormalAnexos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.DGAnexosTurma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.Gray, System.Drawing.Color))
        Label1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(0, 80)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(292, 25)
        Label1.TabIndex = 0
        Label1.Text = "Assunto"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Label2.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.Gray, System.Drawing.Color))
        Label2.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(0, 30)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(292, 25)
        Label2.TabIndex = 0
        Label2.Text = "Destinatário"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Label3.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.Gray, System.Drawing.Color))
        Label3.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(0, 50)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(455, 25)
        Label3.TabIndex = 0
        Label3.Text = "Assunto"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Label5.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.Gray, System.Drawing.Color))
        Label5.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.Color.Blue
        Label5.Location = New System.Drawing.Point(0, 0)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(455, 25)
        Label5.TabIndex = 0
        Label5.Text = "Destinatário"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Label4.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.Gray, System.Drawing.Color))
        Label4.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ForeColor = System.Drawing.Color.Blue
        Label4.Location = New System.Drawing.Point(0, 480)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(455, 25)
        Label4.TabIndex = 0
        Label4.Text = "Assunto"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewTextBoxColumn3.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle10
        DataGridViewTextBoxColumn3.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        DataGridViewTextBoxColumn3.HeaderText = " "
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewTextBoxColumn3.ReadOnly = True
        DataGridViewTextBoxColumn3.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn3.Width = 19
        '
        'DGAlunos
        '
        Me.DGAlunos.AllowDrag = False
        Me.DGAlunos.AllowUserToAddRows = False
        Me.DGAlunos.AllowUserToDeleteRows = False
        Me.DGAlunos.AllowUserToOrderColumns = True
        Me.DGAlunos.AllowUserToResizeColumns = False
        Me.DGAlunos.AllowUserToResizeRows = False
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle11.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGAlunos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.DGAlunos.AutoSizeColumnsMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGAlunos.BackgroundColor = System.Drawing.Color.White
        Me.DGAlunos.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.LightSteelBlue, System.Drawing.Color))
        Me.DGAlunos.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.DGAlunos.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle12.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle12.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGAlunos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DGAlunos.ColumnHeadersHeight = 26
        Me.DGAlunos.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtProcesso, Me.dgtAluno, Me.dgtEmailParaAluno, Me.dgtEmailEE})
        Me.TableLayoutPanel4.SetColumnSpan(Me.DGAlunos, 2)
        Me.DGAlunos.DisableNavigation = True
        Me.DGAlunos.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGAlunos.ItemsPerPage = 30
        Me.DGAlunos.Location = New System.Drawing.Point(0, 25)
        Me.DGAlunos.Name = "DGAlunos"
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle13.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(181, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGAlunos.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DGAlunos.RowHeadersVisible = False
        Me.DGAlunos.RowHeadersWidth = 50
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGAlunos.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGAlunos.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGAlunos.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGAlunos.Size = New System.Drawing.Size(480, 445)
        Me.DGAlunos.TabIndex = 0
        Me.DGAlunos.UseInternalPaging = False
        '
        'dgtProcesso
        '
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.dgtProcesso.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgtProcesso.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtProcesso.HeaderText = "Proc."
        Me.dgtProcesso.Name = "dgtProcesso"
        Me.dgtProcesso.ReadOnly = True
        Me.dgtProcesso.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtProcesso.Width = 5
        '
        'dgtAluno
        '
        Me.dgtAluno.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle3.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle3.Padding = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.dgtAluno.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgtAluno.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtAluno.HeaderText = "Aluno(a)"
        Me.dgtAluno.Name = "dgtAluno"
        Me.dgtAluno.ReadOnly = True
        Me.dgtAluno.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgtEmailParaAluno
        '
        DataGridViewCellStyle4.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle4.NullValue = CType(False, Object)
        DataGridViewCellStyle4.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 0, 0)
        Me.dgtEmailParaAluno.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgtEmailParaAluno.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtEmailParaAluno.HeaderText = "P/ Aluno"
        Me.dgtEmailParaAluno.Name = "dgtEmailParaAluno"
        Me.dgtEmailParaAluno.Width = 5
        '
        'dgtEmailEE
        '
        DataGridViewCellStyle5.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.NullValue = CType(False, Object)
        Me.dgtEmailEE.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgtEmailEE.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtEmailEE.HeaderText = "P/ E.E."
        Me.dgtEmailEE.Name = "dgtEmailEE"
        Me.dgtEmailEE.Width = 5
        '
        'flAnexos
        '
        Me.flAnexos.AutoScroll = True
        Me.flAnexos.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.tabDetalhe.SetColumnSpan(Me.flAnexos, 2)
        Me.flAnexos.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.flAnexos.Location = New System.Drawing.Point(0, 220)
        Me.flAnexos.Name = "flAnexos"
        Me.flAnexos.Size = New System.Drawing.Size(487, 50)
        Me.flAnexos.TabIndex = 1
        '
        'txtTextoEmail
        '
        Me.txtTextoEmail.AllowDrag = False
        Me.txtTextoEmail.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.LightSteelBlue, System.Drawing.Color))
        Me.txtTextoEmail.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.tabDetalhe.SetColumnSpan(Me.txtTextoEmail, 2)
        Me.txtTextoEmail.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.txtTextoEmail.ForeColor = System.Drawing.Color.DimGray
        Me.txtTextoEmail.Location = New System.Drawing.Point(3, 133)
        Me.txtTextoEmail.Multiline = True
        Me.txtTextoEmail.Name = "txtTextoEmail"
        Me.txtTextoEmail.ReadOnly = True
        Me.txtTextoEmail.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.txtTextoEmail.Size = New System.Drawing.Size(481, 84)
        Me.txtTextoEmail.TabIndex = 0
        '
        'txtAssunto
        '
        Me.txtAssunto.AllowDrag = False
        Me.txtAssunto.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left) _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.txtAssunto.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.LightSteelBlue, System.Drawing.Color))
        Me.txtAssunto.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.tabDetalhe.SetColumnSpan(Me.txtAssunto, 2)
        Me.txtAssunto.Enabled = False
        Me.txtAssunto.ForeColor = System.Drawing.Color.DimGray
        Me.txtAssunto.Location = New System.Drawing.Point(3, 108)
        Me.txtAssunto.Name = "txtAssunto"
        Me.txtAssunto.Size = New System.Drawing.Size(481, 19)
        Me.txtAssunto.TabIndex = 0
        '
        'lbEmailDestinatario
        '
        Me.lbEmailDestinatario.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.Gray, System.Drawing.Color))
        Me.lbEmailDestinatario.Dock = Gizmox.WebGUI.Forms.DockStyle.Right
        Me.lbEmailDestinatario.Font = New System.Drawing.Font("Trebuchet MS", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEmailDestinatario.ForeColor = System.Drawing.Color.DimGray
        Me.lbEmailDestinatario.Location = New System.Drawing.Point(292, 55)
        Me.lbEmailDestinatario.Name = "lbEmailDestinatario"
        Me.lbEmailDestinatario.Padding = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
        Me.lbEmailDestinatario.Size = New System.Drawing.Size(195, 19)
        Me.lbEmailDestinatario.TabIndex = 0
        Me.lbEmailDestinatario.Text = "Destinatário"
        Me.lbEmailDestinatario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDestinatario
        '
        Me.txtDestinatario.AllowDrag = False
        Me.txtDestinatario.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left) _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.txtDestinatario.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.LightSteelBlue, System.Drawing.Color))
        Me.txtDestinatario.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.txtDestinatario.Enabled = False
        Me.txtDestinatario.ForeColor = System.Drawing.Color.DimGray
        Me.txtDestinatario.Location = New System.Drawing.Point(3, 58)
        Me.txtDestinatario.Name = "txtDestinatario"
        Me.txtDestinatario.Size = New System.Drawing.Size(286, 19)
        Me.txtDestinatario.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.BarraImpressoes2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1000, 834)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'BarraImpressoes2
        '
        Me.BarraImpressoes2.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.TableLayoutPanel1.SetColumnSpan(Me.BarraImpressoes2, 3)
        Me.BarraImpressoes2.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes2.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.BarraImpressoes2.Location = New System.Drawing.Point(0, 809)
        Me.BarraImpressoes2.Name = "BarraImpressoes1"
        Me.BarraImpressoes2.Size = New System.Drawing.Size(1000, 25)
        Me.BarraImpressoes2.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TabControl2)
        Me.Panel4.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(502, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(498, 809)
        Me.Panel4.TabIndex = 0
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(498, 809)
        Me.TabControl2.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabPage1.DockPadding.All = 5
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New Gizmox.WebGUI.Forms.Padding(5)
        Me.TabPage1.Size = New System.Drawing.Size(490, 775)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Enviar email normal"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.btEnviarEmailNormal, 1, 8)
        Me.TableLayoutPanel3.Controls.Add(Label5, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btListaDocentes, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.txtEmailNormalTexto, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.txtEmailNormalDest, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Label3, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtEmailNormalAssunto, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel5, 0, 7)
        Me.TableLayoutPanel3.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(5, 5)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 9
        Me.TableLayoutPanel3.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 170.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(480, 765)
        Me.TableLayoutPanel3.TabIndex = 3
        '
        'btEnviarEmailNormal
        '
        Me.btEnviarEmailNormal.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Bottom Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btEnviarEmailNormal.BackColor = System.Drawing.Color.White
        Me.btEnviarEmailNormal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btEnviarEmailNormal.ForeColor = System.Drawing.Color.Blue
        Me.btEnviarEmailNormal.Location = New System.Drawing.Point(457, 740)
        Me.btEnviarEmailNormal.Name = "btEnviarEmailNormal"
        Me.btEnviarEmailNormal.Size = New System.Drawing.Size(19, 19)
        Me.btEnviarEmailNormal.TabIndex = 2
        Me.btEnviarEmailNormal.Text = "E"
        Me.ToolTip1.SetToolTip(Me.btEnviarEmailNormal, "Enviar Email")
        '
        'btListaDocentes
        '
        Me.btListaDocentes.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btListaDocentes.BackColor = System.Drawing.Color.White
        Me.btListaDocentes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btListaDocentes.ForeColor = System.Drawing.Color.Blue
        Me.btListaDocentes.Location = New System.Drawing.Point(457, 25)
        Me.btListaDocentes.Name = "btListaDocentes"
        Me.btListaDocentes.Size = New System.Drawing.Size(19, 19)
        Me.btListaDocentes.TabIndex = 2
        Me.btListaDocentes.Text = "D"
        Me.ToolTip1.SetToolTip(Me.btListaDocentes, "Lista de Docentes")
        '
        'txtEmailNormalTexto
        '
        Me.txtEmailNormalTexto.AllowDrag = False
        Me.txtEmailNormalTexto.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.LightSteelBlue, System.Drawing.Color))
        Me.txtEmailNormalTexto.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.TableLayoutPanel3.SetColumnSpan(Me.txtEmailNormalTexto, 2)
        Me.txtEmailNormalTexto.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.txtEmailNormalTexto.ForeColor = System.Drawing.Color.DimGray
        Me.txtEmailNormalTexto.Location = New System.Drawing.Point(3, 113)
        Me.txtEmailNormalTexto.Multiline = True
        Me.txtEmailNormalTexto.Name = "txtEmailNormalTexto"
        Me.txtEmailNormalTexto.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.txtEmailNormalTexto.Size = New System.Drawing.Size(474, 444)
        Me.txtEmailNormalTexto.TabIndex = 0
        '
        'txtEmailNormalDest
        '
        Me.txtEmailNormalDest.AllowDrag = False
        Me.txtEmailNormalDest.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left) _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.txtEmailNormalDest.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.LightSteelBlue, System.Drawing.Color))
        Me.txtEmailNormalDest.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.txtEmailNormalDest.ForeColor = System.Drawing.Color.DimGray
        Me.txtEmailNormalDest.Location = New System.Drawing.Point(3, 28)
        Me.txtEmailNormalDest.Name = "txtEmailNormalDest"
        Me.txtEmailNormalDest.Size = New System.Drawing.Size(449, 19)
        Me.txtEmailNormalDest.TabIndex = 0
        '
        'txtEmailNormalAssunto
        '
        Me.txtEmailNormalAssunto.AllowDrag = False
        Me.txtEmailNormalAssunto.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left) _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.txtEmailNormalAssunto.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.LightSteelBlue, System.Drawing.Color))
        Me.txtEmailNormalAssunto.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.TableLayoutPanel3.SetColumnSpan(Me.txtEmailNormalAssunto, 2)
        Me.txtEmailNormalAssunto.ForeColor = System.Drawing.Color.DimGray
        Me.txtEmailNormalAssunto.Location = New System.Drawing.Point(3, 78)
        Me.txtEmailNormalAssunto.Name = "txtEmailNormalAssunto"
        Me.txtEmailNormalAssunto.Size = New System.Drawing.Size(474, 19)
        Me.txtEmailNormalAssunto.TabIndex = 0
        '
        'Panel5
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.Panel5, 2)
        Me.Panel5.Controls.Add(Me.btNovoAnexoEmailNormal)
        Me.Panel5.Controls.Add(Me.btApagarAnexoEmailNormal)
        Me.Panel5.Controls.Add(Me.DGEmailNormalAnexos)
        Me.Panel5.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 570)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(480, 170)
        Me.Panel5.TabIndex = 0
        '
        'btNovoAnexoEmailNormal
        '
        Me.btNovoAnexoEmailNormal.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btNovoAnexoEmailNormal.BackColor = System.Drawing.Color.White
        Me.btNovoAnexoEmailNormal.CustomTemplate = "BtAdicionar_Style"
        Me.btNovoAnexoEmailNormal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btNovoAnexoEmailNormal.ForeColor = System.Drawing.Color.Blue
        Me.btNovoAnexoEmailNormal.Location = New System.Drawing.Point(432, 1)
        Me.btNovoAnexoEmailNormal.Name = "btNovoAnexoEmailNormal"
        Me.btNovoAnexoEmailNormal.Size = New System.Drawing.Size(23, 25)
        Me.btNovoAnexoEmailNormal.TabIndex = 2
        Me.btNovoAnexoEmailNormal.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btNovoAnexoEmailNormal, "Inserir Anexo")
        '
        'btApagarAnexoEmailNormal
        '
        Me.btApagarAnexoEmailNormal.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btApagarAnexoEmailNormal.BackColor = System.Drawing.Color.White
        Me.btApagarAnexoEmailNormal.CustomTemplate = "BtApagar_Style"
        Me.btApagarAnexoEmailNormal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btApagarAnexoEmailNormal.ForeColor = System.Drawing.Color.Blue
        Me.btApagarAnexoEmailNormal.Location = New System.Drawing.Point(456, 1)
        Me.btApagarAnexoEmailNormal.Name = "btApagarAnexoEmailNormal"
        Me.btApagarAnexoEmailNormal.Size = New System.Drawing.Size(23, 25)
        Me.btApagarAnexoEmailNormal.TabIndex = 2
        Me.btApagarAnexoEmailNormal.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagarAnexoEmailNormal, "Apagar Anexo")
        '
        'DGEmailNormalAnexos
        '
        Me.DGEmailNormalAnexos.AllowDrag = False
        Me.DGEmailNormalAnexos.AllowUserToAddRows = False
        Me.DGEmailNormalAnexos.AllowUserToDeleteRows = False
        Me.DGEmailNormalAnexos.AllowUserToOrderColumns = True
        Me.DGEmailNormalAnexos.AllowUserToResizeColumns = False
        Me.DGEmailNormalAnexos.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGEmailNormalAnexos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DGEmailNormalAnexos.AutoSizeColumnsMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGEmailNormalAnexos.BackgroundColor = System.Drawing.Color.White
        Me.DGEmailNormalAnexos.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.Gainsboro, System.Drawing.Color))
        Me.DGEmailNormalAnexos.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.DGEmailNormalAnexos.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle7.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle7.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGEmailNormalAnexos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DGEmailNormalAnexos.ColumnHeadersHeight = 26
        Me.DGEmailNormalAnexos.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtEmailNormalAnexo})
        Me.DGEmailNormalAnexos.DisableNavigation = True
        Me.DGEmailNormalAnexos.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGEmailNormalAnexos.ItemsPerPage = 30
        Me.DGEmailNormalAnexos.Location = New System.Drawing.Point(0, 0)
        Me.DGEmailNormalAnexos.Name = "DGEmailNormalAnexos"
        Me.DGEmailNormalAnexos.ReadOnly = True
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle8.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(181, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGEmailNormalAnexos.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DGEmailNormalAnexos.RowHeadersVisible = False
        Me.DGEmailNormalAnexos.RowHeadersWidth = 50
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle9.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGEmailNormalAnexos.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DGEmailNormalAnexos.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGEmailNormalAnexos.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGEmailNormalAnexos.Size = New System.Drawing.Size(480, 170)
        Me.DGEmailNormalAnexos.TabIndex = 0
        Me.DGEmailNormalAnexos.UseInternalPaging = False
        '
        'dgtEmailNormalAnexo
        '
        Me.dgtEmailNormalAnexo.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle15.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle15.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.dgtEmailNormalAnexo.DefaultCellStyle = DataGridViewCellStyle15
        Me.dgtEmailNormalAnexo.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtEmailNormalAnexo.HeaderText = "Anexo(s)"
        Me.dgtEmailNormalAnexo.Name = "dgtEmailNormalAnexo"
        Me.dgtEmailNormalAnexo.ReadOnly = True
        Me.dgtEmailNormalAnexo.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage2.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabPage2.DockPadding.All = 5
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New Gizmox.WebGUI.Forms.Padding(5)
        Me.TabPage2.Size = New System.Drawing.Size(490, 775)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Enviar email turma/aluno(s)"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.DGAnexosTurma, 0, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.FlowLayoutPanel1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.DGAlunos, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Label4, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.txtAssuntoTurma, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.txtTextoEmailTurma, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.btEnviarEmailTurma, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.FlowLayoutPanel2, 0, 7)
        Me.TableLayoutPanel4.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(5, 5)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 10
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(480, 765)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'DGAnexosTurma
        '
        Me.DGAnexosTurma.AllowDrag = False
        Me.DGAnexosTurma.AllowUserToAddRows = False
        Me.DGAnexosTurma.AllowUserToDeleteRows = False
        Me.DGAnexosTurma.AllowUserToOrderColumns = True
        Me.DGAnexosTurma.AllowUserToResizeColumns = False
        Me.DGAnexosTurma.AllowUserToResizeRows = False
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle16.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGAnexosTurma.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle16
        Me.DGAnexosTurma.AutoSizeColumnsMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGAnexosTurma.BackgroundColor = System.Drawing.Color.White
        Me.DGAnexosTurma.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.LightSteelBlue, System.Drawing.Color))
        Me.DGAnexosTurma.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.DGAnexosTurma.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle17.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle17.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGAnexosTurma.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.DGAnexosTurma.ColumnHeadersHeight = 26
        Me.DGAnexosTurma.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, DataGridViewTextBoxColumn3})
        Me.TableLayoutPanel4.SetColumnSpan(Me.DGAnexosTurma, 2)
        Me.DGAnexosTurma.DisableNavigation = True
        Me.DGAnexosTurma.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGAnexosTurma.ItemsPerPage = 30
        Me.DGAnexosTurma.Location = New System.Drawing.Point(0, 665)
        Me.DGAnexosTurma.Name = "DGAnexosTurma"
        Me.DGAnexosTurma.ReadOnly = True
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle18.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(181, Byte), Integer))
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGAnexosTurma.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.DGAnexosTurma.RowHeadersVisible = False
        Me.DGAnexosTurma.RowHeadersWidth = 50
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle19.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGAnexosTurma.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.DGAnexosTurma.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGAnexosTurma.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGAnexosTurma.Size = New System.Drawing.Size(480, 100)
        Me.DGAnexosTurma.TabIndex = 0
        Me.DGAnexosTurma.UseInternalPaging = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle20.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle20.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn1.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DataGridViewTextBoxColumn1.HeaderText = "Anexo(s)"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.Width = 460
        '
        'FlowLayoutPanel1
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.FlowLayoutPanel1, 2)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkTodosAlunos)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkTodosEE)
        Me.FlowLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.FlowDirection = Gizmox.WebGUI.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(480, 25)
        Me.FlowLayoutPanel1.TabIndex = 2
        '
        'chkTodosAlunos
        '
        Me.chkTodosAlunos.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.chkTodosAlunos.Font = New System.Drawing.Font("Trebuchet MS", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTodosAlunos.Location = New System.Drawing.Point(273, 0)
        Me.chkTodosAlunos.Name = "chkTodosAlunos"
        Me.chkTodosAlunos.Size = New System.Drawing.Size(207, 25)
        Me.chkTodosAlunos.TabIndex = 1
        Me.chkTodosAlunos.Text = "Selecionar todos os alunos"
        Me.ToolTip1.SetToolTip(Me.chkTodosAlunos, "Seleccionar / Desseleccionar Alunos")
        '
        'chkTodosEE
        '
        Me.chkTodosEE.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.chkTodosEE.Font = New System.Drawing.Font("Trebuchet MS", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTodosEE.Location = New System.Drawing.Point(89, 0)
        Me.chkTodosEE.Name = "chkTodosEE"
        Me.chkTodosEE.Size = New System.Drawing.Size(184, 25)
        Me.chkTodosEE.TabIndex = 1
        Me.chkTodosEE.Text = "Selecionar todos os E.E."
        Me.ToolTip1.SetToolTip(Me.chkTodosEE, "Seleccionar / Desseleccionar Encarregados de Educação")
        '
        'txtAssuntoTurma
        '
        Me.txtAssuntoTurma.AllowDrag = False
        Me.txtAssuntoTurma.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left) _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.txtAssuntoTurma.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.LightSteelBlue, System.Drawing.Color))
        Me.txtAssuntoTurma.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.txtAssuntoTurma.ForeColor = System.Drawing.Color.DimGray
        Me.txtAssuntoTurma.Location = New System.Drawing.Point(3, 508)
        Me.txtAssuntoTurma.Name = "txtAssuntoTurma"
        Me.txtAssuntoTurma.Size = New System.Drawing.Size(449, 19)
        Me.txtAssuntoTurma.TabIndex = 0
        '
        'txtTextoEmailTurma
        '
        Me.txtTextoEmailTurma.AllowDrag = False
        Me.txtTextoEmailTurma.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.LightSteelBlue, System.Drawing.Color))
        Me.txtTextoEmailTurma.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.TableLayoutPanel4.SetColumnSpan(Me.txtTextoEmailTurma, 2)
        Me.txtTextoEmailTurma.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.txtTextoEmailTurma.ForeColor = System.Drawing.Color.DimGray
        Me.txtTextoEmailTurma.Location = New System.Drawing.Point(3, 533)
        Me.txtTextoEmailTurma.Multiline = True
        Me.txtTextoEmailTurma.Name = "txtTextoEmailTurma"
        Me.txtTextoEmailTurma.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.txtTextoEmailTurma.Size = New System.Drawing.Size(474, 94)
        Me.txtTextoEmailTurma.TabIndex = 0
        '
        'btEnviarEmailTurma
        '
        Me.btEnviarEmailTurma.BackColor = System.Drawing.Color.White
        Me.btEnviarEmailTurma.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btEnviarEmailTurma.ForeColor = System.Drawing.Color.Blue
        Me.btEnviarEmailTurma.Location = New System.Drawing.Point(455, 505)
        Me.btEnviarEmailTurma.Name = "btEnviarEmailTurma"
        Me.btEnviarEmailTurma.Size = New System.Drawing.Size(23, 25)
        Me.btEnviarEmailTurma.TabIndex = 2
        Me.btEnviarEmailTurma.Text = "E"
        Me.ToolTip1.SetToolTip(Me.btEnviarEmailTurma, "Enviar Email")
        '
        'FlowLayoutPanel2
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.FlowLayoutPanel2, 2)
        Me.FlowLayoutPanel2.Controls.Add(Me.btApagarAnexoTurma)
        Me.FlowLayoutPanel2.Controls.Add(Me.btNovoAnexoTurma)
        Me.FlowLayoutPanel2.Controls.Add(Me.btMapasPDF)
        Me.FlowLayoutPanel2.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.FlowDirection = Gizmox.WebGUI.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(0, 635)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(480, 25)
        Me.FlowLayoutPanel2.TabIndex = 0
        '
        'btApagarAnexoTurma
        '
        Me.btApagarAnexoTurma.BackColor = System.Drawing.Color.White
        Me.btApagarAnexoTurma.CustomTemplate = "BtApagar_Style"
        Me.btApagarAnexoTurma.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btApagarAnexoTurma.ForeColor = System.Drawing.Color.Blue
        Me.btApagarAnexoTurma.Location = New System.Drawing.Point(457, 0)
        Me.btApagarAnexoTurma.Name = "btApagarAnexoTurma"
        Me.btApagarAnexoTurma.Size = New System.Drawing.Size(23, 25)
        Me.btApagarAnexoTurma.TabIndex = 2
        Me.btApagarAnexoTurma.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagarAnexoTurma, "Apagar Anexo")
        '
        'btNovoAnexoTurma
        '
        Me.btNovoAnexoTurma.BackColor = System.Drawing.Color.White
        Me.btNovoAnexoTurma.CustomTemplate = "BtAdicionar_Style"
        Me.btNovoAnexoTurma.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btNovoAnexoTurma.ForeColor = System.Drawing.Color.Blue
        Me.btNovoAnexoTurma.Location = New System.Drawing.Point(434, 0)
        Me.btNovoAnexoTurma.Name = "btNovoAnexoTurma"
        Me.btNovoAnexoTurma.Size = New System.Drawing.Size(23, 25)
        Me.btNovoAnexoTurma.TabIndex = 2
        Me.btNovoAnexoTurma.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btNovoAnexoTurma, "Inserir Anexo")
        '
        'btMapasPDF
        '
        Me.btMapasPDF.BackColor = System.Drawing.Color.White
        Me.btMapasPDF.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btMapasPDF.ForeColor = System.Drawing.Color.Blue
        Me.btMapasPDF.Location = New System.Drawing.Point(411, 0)
        Me.btMapasPDF.Name = "btMapasPDF"
        Me.btMapasPDF.Size = New System.Drawing.Size(23, 25)
        Me.btMapasPDF.TabIndex = 2
        Me.btMapasPDF.Text = "M"
        Me.ToolTip1.SetToolTip(Me.btMapasPDF, "Lista de Relatórios para enviar em anexo")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.EmailEnviado2)
        Me.Panel1.Controls.Add(Me.tabDetalhe)
        Me.Panel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.Panel1.DockPadding.All = 5
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New Gizmox.WebGUI.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(497, 809)
        Me.Panel1.TabIndex = 4
        '
        'EmailEnviado2
        '
        Me.EmailEnviado2.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.EmailEnviado2.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.LightSteelBlue, System.Drawing.Color))
        Me.EmailEnviado2.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.EmailEnviado2.IDDisciplina = 0
        Me.EmailEnviado2.IDOfertaTurno = 0
        Me.EmailEnviado2.IDProfessor = 0
        Me.EmailEnviado2.IDTurma = 0
        Me.EmailEnviado2.Location = New System.Drawing.Point(5, 5)
        Me.EmailEnviado2.Name = "EmailEnviado1"
        Me.EmailEnviado2.Size = New System.Drawing.Size(487, 529)
        Me.EmailEnviado2.TabIndex = 0
        '
        'tabDetalhe
        '
        Me.tabDetalhe.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.tabDetalhe.ColumnCount = 2
        Me.tabDetalhe.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 60.0!))
        Me.tabDetalhe.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 40.0!))
        Me.tabDetalhe.Controls.Add(Me.lblTitulo, 0, 0)
        Me.tabDetalhe.Controls.Add(Me.lbEmailDestinatario, 1, 2)
        Me.tabDetalhe.Controls.Add(Me.flAnexos, 0, 6)
        Me.tabDetalhe.Controls.Add(Label2, 0, 1)
        Me.tabDetalhe.Controls.Add(Me.txtDestinatario, 0, 2)
        Me.tabDetalhe.Controls.Add(Label1, 0, 3)
        Me.tabDetalhe.Controls.Add(Me.txtTextoEmail, 0, 5)
        Me.tabDetalhe.Controls.Add(Me.txtAssunto, 0, 4)
        Me.tabDetalhe.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.tabDetalhe.Location = New System.Drawing.Point(5, 534)
        Me.tabDetalhe.Name = "tabDetalhe"
        Me.tabDetalhe.RowCount = 7
        Me.tabDetalhe.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 30.0!))
        Me.tabDetalhe.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.tabDetalhe.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.tabDetalhe.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.tabDetalhe.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.tabDetalhe.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.tabDetalhe.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 50.0!))
        Me.tabDetalhe.Size = New System.Drawing.Size(487, 270)
        Me.tabDetalhe.TabIndex = 2
        '
        'lblTitulo
        '
        Me.lblTitulo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.Gray, System.Drawing.Color))
        Me.tabDetalhe.SetColumnSpan(Me.lblTitulo, 2)
        Me.lblTitulo.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.lblTitulo.Font = New System.Drawing.Font("Trebuchet MS", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.Color.Blue
        Me.lblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(487, 30)
        Me.lblTitulo.TabIndex = 0
        Me.lblTitulo.Text = "Detalhes do Envio"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Theme = ""
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.Theme = ""
        '
        'MenuEmails
        '
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Size = New System.Drawing.Size(1000, 834)
        CType(Me.DGAlunos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.DGEmailNormalAnexos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DGAnexosTurma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents txtDestinatario As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtTextoEmail As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtAssunto As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents flAnexos As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents lbEmailDestinatario As Gizmox.WebGUI.Forms.Label
    Friend WithEvents txtEmailNormalTexto As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtEmailNormalAssunto As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtEmailNormalDest As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents DGEmailNormalAnexos As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtEmailNormalAnexo As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btEnviarEmailNormal As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btNovoAnexoEmailNormal As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btApagarAnexoEmailNormal As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btListaDocentes As Gizmox.WebGUI.Forms.Button
    Friend WithEvents OpenFileDialog1 As Gizmox.WebGUI.Forms.OpenFileDialog
    Friend WithEvents DGAlunos As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtProcesso As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtAluno As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtEmailParaAluno As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgtEmailEE As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btApagarAnexoTurma As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btNovoAnexoTurma As Gizmox.WebGUI.Forms.Button
    Friend WithEvents DGAnexosTurma As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btEnviarEmailTurma As Gizmox.WebGUI.Forms.Button
    Friend WithEvents txtAssuntoTurma As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtTextoEmailTurma As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents btMapasPDF As Gizmox.WebGUI.Forms.Button
    Friend WithEvents chkTodosEE As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents chkTodosAlunos As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents OpenFileDialog2 As Gizmox.WebGUI.Forms.OpenFileDialog
    Friend WithEvents EmailEnviado2 As TelsaTra.EmailEnviado
    Friend WithEvents BarraImpressoes2 As TelsaTra.BarraImpressoes
    Friend WithEvents Panel4 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents TabControl2 As Gizmox.WebGUI.Forms.TabControl
    Friend WithEvents TabPage1 As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents TabPage2 As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents TableLayoutPanel3 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents Panel5 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents FlowLayoutPanel1 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents TableLayoutPanel4 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents FlowLayoutPanel2 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents tabDetalhe As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents lblTitulo As Gizmox.WebGUI.Forms.Label

End Class
