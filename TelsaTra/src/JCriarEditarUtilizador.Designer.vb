<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JCriarEditarUtilizador
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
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
        Me.btGravar = New Gizmox.WebGUI.Forms.Button()
        Me.txtPassword = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtNomeUtilizador = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtLogin = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtPassword1 = New Gizmox.WebGUI.Forms.TextBox()
        Me.lblReptPass = New Gizmox.WebGUI.Forms.Label()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.txtEmail = New Gizmox.WebGUI.Forms.TextBox()
        Me.chkEncerrarAnoLectivo = New Gizmox.WebGUI.Forms.CheckBox()
        Me.DGPerfis = New Gizmox.WebGUI.Forms.DataGridView()
        Me.ckbPerfil = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtPerfil = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Dim Label3 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label2 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim lbNome As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label1 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label4 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        CType(Me.DGPerfis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(13, 118)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(62, 17)
        Label3.TabIndex = 0
        Label3.Text = "Perfis"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(13, 61)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(62, 23)
        Label2.TabIndex = 0
        Label2.Text = "Password"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNome
        '
        lbNome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbNome.ForeColor = System.Drawing.Color.Blue
        lbNome.Location = New System.Drawing.Point(13, 9)
        lbNome.Name = "lbNome"
        lbNome.Size = New System.Drawing.Size(62, 23)
        lbNome.TabIndex = 0
        lbNome.Text = "Nome"
        lbNome.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(13, 35)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(62, 23)
        Label1.TabIndex = 0
        Label1.Text = "Login"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ForeColor = System.Drawing.Color.Blue
        Label4.Location = New System.Drawing.Point(13, 87)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(62, 23)
        Label4.TabIndex = 0
        Label4.Text = "Email"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btGravar
        '
        Me.btGravar.BackColor = System.Drawing.Color.White
        Me.btGravar.CustomTemplate = "BtGravar_Style"
        Me.btGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGravar.ForeColor = System.Drawing.Color.Blue
        Me.btGravar.Location = New System.Drawing.Point(435, 264)
        Me.btGravar.Name = "btGravar"
        Me.btGravar.Size = New System.Drawing.Size(23, 25)
        Me.btGravar.TabIndex = 8
        Me.btGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGravar, "Gravar")
        '
        'txtPassword
        '
        Me.txtPassword.AllowDrag = False
        Me.txtPassword.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtPassword.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtPassword.ForeColor = System.Drawing.Color.DimGray
        Me.txtPassword.Location = New System.Drawing.Point(83, 64)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(181, 20)
        Me.txtPassword.TabIndex = 3
        '
        'txtNomeUtilizador
        '
        Me.txtNomeUtilizador.AllowDrag = False
        Me.txtNomeUtilizador.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtNomeUtilizador.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtNomeUtilizador.ForeColor = System.Drawing.Color.DimGray
        Me.txtNomeUtilizador.Location = New System.Drawing.Point(83, 12)
        Me.txtNomeUtilizador.Name = "txtNomeUtilizador"
        Me.txtNomeUtilizador.Size = New System.Drawing.Size(375, 20)
        Me.txtNomeUtilizador.TabIndex = 1
        '
        'txtLogin
        '
        Me.txtLogin.AllowDrag = False
        Me.txtLogin.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtLogin.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtLogin.ForeColor = System.Drawing.Color.DimGray
        Me.txtLogin.Location = New System.Drawing.Point(83, 38)
        Me.txtLogin.Name = "txtLogin"
        Me.txtLogin.Size = New System.Drawing.Size(181, 20)
        Me.txtLogin.TabIndex = 2
        '
        'txtPassword1
        '
        Me.txtPassword1.AllowDrag = False
        Me.txtPassword1.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtPassword1.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtPassword1.ForeColor = System.Drawing.Color.DimGray
        Me.txtPassword1.Location = New System.Drawing.Point(274, 64)
        Me.txtPassword1.Margin = New Gizmox.WebGUI.Forms.Padding(0)
        Me.txtPassword1.Name = "txtPassword1"
        Me.txtPassword1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword1.Size = New System.Drawing.Size(184, 20)
        Me.txtPassword1.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtPassword1, "Preencher apenas se alterou a password")
        '
        'lblReptPass
        '
        Me.lblReptPass.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReptPass.ForeColor = System.Drawing.Color.Blue
        Me.lblReptPass.Location = New System.Drawing.Point(274, 35)
        Me.lblReptPass.Name = "lblReptPass"
        Me.lblReptPass.Size = New System.Drawing.Size(184, 23)
        Me.lblReptPass.TabIndex = 0
        Me.lblReptPass.Text = "Repetir Password"
        Me.lblReptPass.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtEmail
        '
        Me.txtEmail.AllowDrag = False
        Me.txtEmail.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtEmail.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtEmail.ForeColor = System.Drawing.Color.DimGray
        Me.txtEmail.Location = New System.Drawing.Point(83, 90)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(375, 20)
        Me.txtEmail.TabIndex = 5
        '
        'chkEncerrarAnoLectivo
        '
        Me.chkEncerrarAnoLectivo.ForeColor = System.Drawing.Color.Blue
        Me.chkEncerrarAnoLectivo.Location = New System.Drawing.Point(264, 260)
        Me.chkEncerrarAnoLectivo.Name = "chkEncerrarAnoLectivo"
        Me.chkEncerrarAnoLectivo.Size = New System.Drawing.Size(165, 34)
        Me.chkEncerrarAnoLectivo.TabIndex = 10
        Me.chkEncerrarAnoLectivo.Text = "Pode encerrar ano letivo?"
        Me.chkEncerrarAnoLectivo.Visible = False
        '
        'DGPerfis
        '
        Me.DGPerfis.AllowDrag = False
        Me.DGPerfis.AllowUserToAddRows = False
        Me.DGPerfis.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Black)
        Me.DGPerfis.ColumnHeadersVisible = False
        Me.DGPerfis.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.ckbPerfil, Me.dgtPerfil})
        Me.DGPerfis.CustomTemplate = "already_styled"
        Me.DGPerfis.Location = New System.Drawing.Point(83, 118)
        Me.DGPerfis.Name = "DGPerfis"
        Me.DGPerfis.RowHeadersVisible = False
        Me.DGPerfis.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGPerfis.Size = New System.Drawing.Size(375, 142)
        Me.DGPerfis.TabIndex = 11
        Me.DGPerfis.UseInternalPaging = False
        '
        'ckbPerfil
        '
        Me.ckbPerfil.Name = "ckbPerfil"
        Me.ckbPerfil.Width = 30
        '
        'dgtPerfil
        '
        Me.dgtPerfil.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgtPerfil.Name = "dgtPerfil"
        Me.dgtPerfil.ReadOnly = True
        '
        'JCriarEditarUtilizador
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.DGPerfis)
        Me.Controls.Add(Me.btGravar)
        Me.Controls.Add(Me.chkEncerrarAnoLectivo)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label2)
        Me.Controls.Add(lbNome)
        Me.Controls.Add(Me.lblReptPass)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.txtPassword1)
        Me.Controls.Add(Me.txtNomeUtilizador)
        Me.Controls.Add(Me.txtLogin)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.BorderOnly
        Me.Size = New System.Drawing.Size(468, 298)
        Me.StartPosition = Gizmox.WebGUI.Forms.FormStartPosition.CenterParent
        Me.Text = "EDITAR UTILIZADOR"
        CType(Me.DGPerfis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents btGravar As Gizmox.WebGUI.Forms.Button
    Private WithEvents txtPassword As Gizmox.WebGUI.Forms.TextBox
    Private WithEvents txtNomeUtilizador As Gizmox.WebGUI.Forms.TextBox
    Private WithEvents txtLogin As Gizmox.WebGUI.Forms.TextBox
    Private WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Private WithEvents txtPassword1 As Gizmox.WebGUI.Forms.TextBox
    Private WithEvents lblReptPass As Gizmox.WebGUI.Forms.Label
    Private WithEvents txtEmail As Gizmox.WebGUI.Forms.TextBox
    Private WithEvents chkEncerrarAnoLectivo As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents DGPerfis As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents ckbPerfil As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgtPerfil As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
End Class
