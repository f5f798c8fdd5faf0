<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DadosHabilitacoesNew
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
        Dim Label5 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label4 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label11 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label10 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label9 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label8 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label7 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label6 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label1 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Me.GroupBox1 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.txtMediaAcessoEnsinoSuperior = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtMediaCurso = New Gizmox.WebGUI.Forms.TextBox()
        Me.btGravar = New Gizmox.WebGUI.Forms.Button()
        Me.GroupBox2 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.mskData = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.mkbDataCartaCurso = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.txtAnoLectivoConclusao_AnoFim = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtFolhaTermos = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtLivroTermos = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtAnoLectivoConclusao_AnoInicio = New Gizmox.WebGUI.Forms.TextBox()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Label5.ForeColor = System.Drawing.Color.Blue
        Label5.Location = New System.Drawing.Point(14, 51)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(185, 23)
        Label5.TabIndex = 4
        Label5.Text = "Média Final do Curso em Pontos"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label5.Visible = False
        '
        'Label4
        '
        Label4.ForeColor = System.Drawing.Color.Blue
        Label4.Location = New System.Drawing.Point(14, 23)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(134, 23)
        Label4.TabIndex = 3
        Label4.Text = "Média Final do Curso"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Label11.ForeColor = System.Drawing.Color.Blue
        Label11.Location = New System.Drawing.Point(198, 26)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(10, 23)
        Label11.TabIndex = 10
        Label11.Text = "/"
        '
        'Label10
        '
        Label10.ForeColor = System.Drawing.Color.Blue
        Label10.Location = New System.Drawing.Point(163, 101)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(37, 23)
        Label10.TabIndex = 4
        Label10.Text = "Folha"
        Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Label9.ForeColor = System.Drawing.Color.Blue
        Label9.Location = New System.Drawing.Point(72, 101)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(54, 23)
        Label9.TabIndex = 3
        Label9.Text = "Livro"
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Label8.ForeColor = System.Drawing.Color.Blue
        Label8.Location = New System.Drawing.Point(14, 101)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(51, 23)
        Label8.TabIndex = 2
        Label8.Text = "Termos:"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Label7.ForeColor = System.Drawing.Color.Blue
        Label7.Location = New System.Drawing.Point(14, 73)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(134, 23)
        Label7.TabIndex = 1
        Label7.Text = "Data da Carta de Curso"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Label6.ForeColor = System.Drawing.Color.Blue
        Label6.Location = New System.Drawing.Point(14, 21)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(134, 23)
        Label6.TabIndex = 0
        Label6.Text = "Ano Letivo de Conclusão"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(14, 47)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(128, 23)
        Label1.TabIndex = 1
        Label1.Text = "Data de Conclusão"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtMediaAcessoEnsinoSuperior)
        Me.GroupBox1.Controls.Add(Me.txtMediaCurso)
        Me.GroupBox1.Controls.Add(Label5)
        Me.GroupBox1.Controls.Add(Label4)
        Me.GroupBox1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.GroupBox1.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(260, 85)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Resultados  "
        '
        'txtMediaAcessoEnsinoSuperior
        '
        Me.txtMediaAcessoEnsinoSuperior.AllowDrag = False
        Me.txtMediaAcessoEnsinoSuperior.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtMediaAcessoEnsinoSuperior.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtMediaAcessoEnsinoSuperior.ForeColor = System.Drawing.Color.DimGray
        Me.txtMediaAcessoEnsinoSuperior.Location = New System.Drawing.Point(201, 52)
        Me.txtMediaAcessoEnsinoSuperior.Name = "txtMediaAcessoEnsinoSuperior"
        Me.txtMediaAcessoEnsinoSuperior.Size = New System.Drawing.Size(35, 20)
        Me.txtMediaAcessoEnsinoSuperior.TabIndex = 9
        Me.txtMediaAcessoEnsinoSuperior.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        Me.txtMediaAcessoEnsinoSuperior.Visible = False
        '
        'txtMediaCurso
        '
        Me.txtMediaCurso.AllowDrag = False
        Me.txtMediaCurso.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtMediaCurso.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtMediaCurso.ForeColor = System.Drawing.Color.DimGray
        Me.txtMediaCurso.Location = New System.Drawing.Point(201, 24)
        Me.txtMediaCurso.Name = "txtMediaCurso"
        Me.txtMediaCurso.Size = New System.Drawing.Size(35, 20)
        Me.txtMediaCurso.TabIndex = 8
        Me.txtMediaCurso.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'btGravar
        '
        Me.btGravar.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Bottom Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btGravar.BackColor = System.Drawing.Color.White
        Me.btGravar.CustomTemplate = "BtGravar_Style"
        Me.btGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGravar.ForeColor = System.Drawing.Color.Blue
        Me.btGravar.Location = New System.Drawing.Point(237, 218)
        Me.btGravar.Name = "btGravar"
        Me.btGravar.Size = New System.Drawing.Size(23, 25)
        Me.btGravar.TabIndex = 0
        Me.btGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGravar, "Gravar Resultados/Outros Dados")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.mskData)
        Me.GroupBox2.Controls.Add(Label1)
        Me.GroupBox2.Controls.Add(Me.mkbDataCartaCurso)
        Me.GroupBox2.Controls.Add(Label11)
        Me.GroupBox2.Controls.Add(Me.txtAnoLectivoConclusao_AnoFim)
        Me.GroupBox2.Controls.Add(Me.txtFolhaTermos)
        Me.GroupBox2.Controls.Add(Me.txtLivroTermos)
        Me.GroupBox2.Controls.Add(Me.txtAnoLectivoConclusao_AnoInicio)
        Me.GroupBox2.Controls.Add(Label10)
        Me.GroupBox2.Controls.Add(Label9)
        Me.GroupBox2.Controls.Add(Label8)
        Me.GroupBox2.Controls.Add(Label7)
        Me.GroupBox2.Controls.Add(Label6)
        Me.GroupBox2.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.GroupBox2.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.System
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(0, 85)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(260, 133)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Outros Dados  "
        '
        'mskData
        '
        Me.mskData.AllowDrag = False
        Me.mskData.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.mskData.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.mskData.CustomStyle = "Masked"
        Me.mskData.ForeColor = System.Drawing.Color.DimGray
        Me.mskData.Location = New System.Drawing.Point(145, 50)
        Me.mskData.Mask = "##-##-####"
        Me.mskData.Name = "mskData"
        Me.mskData.Size = New System.Drawing.Size(91, 20)
        Me.mskData.TabIndex = 11
        Me.mskData.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'mkbDataCartaCurso
        '
        Me.mkbDataCartaCurso.AllowDrag = False
        Me.mkbDataCartaCurso.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.mkbDataCartaCurso.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.mkbDataCartaCurso.CustomStyle = "Masked"
        Me.mkbDataCartaCurso.ForeColor = System.Drawing.Color.DimGray
        Me.mkbDataCartaCurso.Location = New System.Drawing.Point(145, 75)
        Me.mkbDataCartaCurso.Mask = "##-##-####"
        Me.mkbDataCartaCurso.Name = "mkbDataCartaCurso"
        Me.mkbDataCartaCurso.Size = New System.Drawing.Size(91, 20)
        Me.mkbDataCartaCurso.TabIndex = 11
        Me.mkbDataCartaCurso.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtAnoLectivoConclusao_AnoFim
        '
        Me.txtAnoLectivoConclusao_AnoFim.AllowDrag = False
        Me.txtAnoLectivoConclusao_AnoFim.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtAnoLectivoConclusao_AnoFim.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtAnoLectivoConclusao_AnoFim.ForeColor = System.Drawing.Color.DimGray
        Me.txtAnoLectivoConclusao_AnoFim.Location = New System.Drawing.Point(211, 23)
        Me.txtAnoLectivoConclusao_AnoFim.Name = "txtAnoLectivoConclusao_AnoFim"
        Me.txtAnoLectivoConclusao_AnoFim.ReadOnly = True
        Me.txtAnoLectivoConclusao_AnoFim.Size = New System.Drawing.Size(25, 20)
        Me.txtAnoLectivoConclusao_AnoFim.TabIndex = 9
        Me.txtAnoLectivoConclusao_AnoFim.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtFolhaTermos
        '
        Me.txtFolhaTermos.AllowDrag = False
        Me.txtFolhaTermos.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtFolhaTermos.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtFolhaTermos.ForeColor = System.Drawing.Color.DimGray
        Me.txtFolhaTermos.Location = New System.Drawing.Point(201, 103)
        Me.txtFolhaTermos.Name = "txtFolhaTermos"
        Me.txtFolhaTermos.Size = New System.Drawing.Size(35, 20)
        Me.txtFolhaTermos.TabIndex = 8
        Me.txtFolhaTermos.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtLivroTermos
        '
        Me.txtLivroTermos.AllowDrag = False
        Me.txtLivroTermos.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtLivroTermos.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtLivroTermos.ForeColor = System.Drawing.Color.DimGray
        Me.txtLivroTermos.Location = New System.Drawing.Point(110, 103)
        Me.txtLivroTermos.Name = "txtLivroTermos"
        Me.txtLivroTermos.Size = New System.Drawing.Size(35, 20)
        Me.txtLivroTermos.TabIndex = 7
        Me.txtLivroTermos.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtAnoLectivoConclusao_AnoInicio
        '
        Me.txtAnoLectivoConclusao_AnoInicio.AllowDrag = False
        Me.txtAnoLectivoConclusao_AnoInicio.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtAnoLectivoConclusao_AnoInicio.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtAnoLectivoConclusao_AnoInicio.ForeColor = System.Drawing.Color.DimGray
        Me.txtAnoLectivoConclusao_AnoInicio.Location = New System.Drawing.Point(145, 23)
        Me.txtAnoLectivoConclusao_AnoInicio.Name = "txtAnoLectivoConclusao_AnoInicio"
        Me.txtAnoLectivoConclusao_AnoInicio.Size = New System.Drawing.Size(45, 20)
        Me.txtAnoLectivoConclusao_AnoInicio.TabIndex = 5
        Me.txtAnoLectivoConclusao_AnoInicio.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'DadosHabilitacoesNew
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.btGravar)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Size = New System.Drawing.Size(260, 247)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents txtMediaAcessoEnsinoSuperior As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtMediaCurso As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents mkbDataCartaCurso As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents txtAnoLectivoConclusao_AnoFim As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtFolhaTermos As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtLivroTermos As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtAnoLectivoConclusao_AnoInicio As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents GroupBox1 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents GroupBox2 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents mskData As Gizmox.WebGUI.Forms.MaskedTextBox
End Class
