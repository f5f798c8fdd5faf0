<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
    Inherits Gizmox.WebGUI.Forms.Authentication.LogonForm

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
        Me.pnl_dadosInovar = New Gizmox.WebGUI.Forms.Panel()
        Me.PnlDefault = New GalmelioDestaques.VisualizarLoginDefault()
        Me.PnlDestaques = New GalmelioDestaques.VisualizarDestaqueLogin()
        Me.TableLayoutPanel1 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.Panel2 = New Gizmox.WebGUI.Forms.Panel()
        Me.txtSenha = New Gizmox.WebGUI.Forms.WatermarkTextBox()
        Me.txtLogin = New Gizmox.WebGUI.Forms.WatermarkTextBox()
        Me.pb_imagemlogin = New Gizmox.WebGUI.Forms.PictureBox()
        Me.LblNomeEscola = New Gizmox.WebGUI.Forms.Label()
        Me.LblVersao = New Gizmox.WebGUI.Forms.Label()
        Me.PbLogoEscola = New Gizmox.WebGUI.Forms.PictureBox()
        Me.cmdOK = New Gizmox.WebGUI.Forms.Button()
        Me.pb_tituloaplicacao = New Gizmox.WebGUI.Forms.PictureBox()
        Me.lbl_fundoBotttom = New Gizmox.WebGUI.Forms.Label()
        Me.LblDestaques = New Gizmox.WebGUI.Forms.Label()
        Me.lbl_fundoMaiorBotttom = New Gizmox.WebGUI.Forms.Label()
        Me.pnl_dadosInovar.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.pb_imagemlogin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbLogoEscola, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_tituloaplicacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_dadosInovar
        '
        Me.pnl_dadosInovar.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.pnl_dadosInovar.Controls.Add(Me.PnlDefault)
        Me.pnl_dadosInovar.Controls.Add(Me.PnlDestaques)
        Me.pnl_dadosInovar.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.pnl_dadosInovar.Location = New System.Drawing.Point(0, 431)
        Me.pnl_dadosInovar.Name = "pnl_dadosInovar"
        Me.pnl_dadosInovar.Size = New System.Drawing.Size(700, 191)
        Me.pnl_dadosInovar.TabIndex = 3
        Me.pnl_dadosInovar.Text = "fbvsebfaba"
        '
        'PnlDefault
        '
        Me.PnlDefault.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.Inherit
        Me.PnlDefault.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.PnlDefault.Location = New System.Drawing.Point(0, 0)
        Me.PnlDefault.Name = "PnlDefault"
        Me.PnlDefault.Size = New System.Drawing.Size(700, 191)
        Me.PnlDefault.TabIndex = 12
        '
        'PnlDestaques
        '
        Me.PnlDestaques.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.Inherit
        Me.PnlDestaques.BackColor = System.Drawing.Color.Transparent
        Me.PnlDestaques.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.PnlDestaques.Location = New System.Drawing.Point(0, 0)
        Me.PnlDestaques.Name = "PnlDestaques"
        Me.PnlDestaques.Size = New System.Drawing.Size(700, 191)
        Me.PnlDestaques.TabIndex = 11
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 700.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.pnl_dadosInovar, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_fundoBotttom, 0, 3)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 191.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 9.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(689, 631)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.txtSenha)
        Me.Panel2.Controls.Add(Me.txtLogin)
        Me.Panel2.Controls.Add(Me.pb_imagemlogin)
        Me.Panel2.Controls.Add(Me.LblNomeEscola)
        Me.Panel2.Controls.Add(Me.LblVersao)
        Me.Panel2.Controls.Add(Me.PbLogoEscola)
        Me.Panel2.Controls.Add(Me.cmdOK)
        Me.Panel2.Controls.Add(Me.pb_tituloaplicacao)
        Me.Panel2.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.Panel2.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(700, 421)
        Me.Panel2.TabIndex = 0
        '
        'txtSenha
        '
        Me.txtSenha.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.txtSenha.CustomStyle = "Watermark"
        Me.txtSenha.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenha.Location = New System.Drawing.Point(22, 206)
        Me.txtSenha.Message = "Senha"
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenha.Size = New System.Drawing.Size(383, 43)
        Me.txtSenha.TabIndex = 8
        '
        'txtLogin
        '
        Me.txtLogin.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.txtLogin.CustomStyle = "Watermark"
        Me.txtLogin.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLogin.Location = New System.Drawing.Point(22, 151)
        Me.txtLogin.Message = "Login"
        Me.txtLogin.Name = "txtLogin"
        Me.txtLogin.Size = New System.Drawing.Size(383, 43)
        Me.txtLogin.TabIndex = 8
        '
        'pb_imagemlogin
        '
        Me.pb_imagemlogin.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Bottom Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.pb_imagemlogin.BackColor = System.Drawing.Color.White
        Me.pb_imagemlogin.Location = New System.Drawing.Point(539, 169)
        Me.pb_imagemlogin.Name = "pb_imagemlogin"
        Me.pb_imagemlogin.Size = New System.Drawing.Size(150, 252)
        Me.pb_imagemlogin.SizeMode = Gizmox.WebGUI.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_imagemlogin.TabIndex = 3
        Me.pb_imagemlogin.TabStop = False
        '
        'LblNomeEscola
        '
        Me.LblNomeEscola.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.LblNomeEscola.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNomeEscola.Location = New System.Drawing.Point(23, 97)
        Me.LblNomeEscola.Name = "LblNomeEscola"
        Me.LblNomeEscola.Size = New System.Drawing.Size(422, 51)
        Me.LblNomeEscola.TabIndex = 7
        Me.LblNomeEscola.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblVersao
        '
        Me.LblVersao.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.LblVersao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVersao.ForeColor = System.Drawing.Color.DarkGray
        Me.LblVersao.Location = New System.Drawing.Point(23, 83)
        Me.LblVersao.Name = "LblVersao"
        Me.LblVersao.Size = New System.Drawing.Size(410, 14)
        Me.LblVersao.TabIndex = 6
        '
        'PbLogoEscola
        '
        Me.PbLogoEscola.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.PbLogoEscola.BackColor = System.Drawing.Color.Transparent
        Me.PbLogoEscola.Location = New System.Drawing.Point(469, 34)
        Me.PbLogoEscola.Name = "PbLogoEscola"
        Me.PbLogoEscola.Size = New System.Drawing.Size(220, 100)
        Me.PbLogoEscola.TabIndex = 5
        Me.PbLogoEscola.TabStop = False
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.cmdOK.BackColor = System.Drawing.Color.White
        Me.cmdOK.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.cmdOK.CustomStyle = "F"
        Me.cmdOK.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.cmdOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.Color.Blue
        Me.cmdOK.Location = New System.Drawing.Point(22, 264)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(105, 50)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = " "
        '
        'pb_tituloaplicacao
        '
        Me.pb_tituloaplicacao.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.pb_tituloaplicacao.BackColor = System.Drawing.Color.White
        Me.pb_tituloaplicacao.Location = New System.Drawing.Point(22, 34)
        Me.pb_tituloaplicacao.Name = "pb_tituloaplicacao"
        Me.pb_tituloaplicacao.Size = New System.Drawing.Size(312, 49)
        Me.pb_tituloaplicacao.SizeMode = Gizmox.WebGUI.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_tituloaplicacao.TabIndex = 4
        Me.pb_tituloaplicacao.TabStop = False
        '
        'lbl_fundoBotttom
        '
        Me.lbl_fundoBotttom.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.lbl_fundoBotttom.ForeColor = System.Drawing.Color.Silver
        Me.lbl_fundoBotttom.Location = New System.Drawing.Point(0, 622)
        Me.lbl_fundoBotttom.Name = "lbl_fundoBotttom"
        Me.lbl_fundoBotttom.Padding = New Gizmox.WebGUI.Forms.Padding(22, 0, 0, 0)
        Me.lbl_fundoBotttom.Size = New System.Drawing.Size(700, 9)
        Me.lbl_fundoBotttom.TabIndex = 0
        Me.lbl_fundoBotttom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDestaques
        '
        Me.LblDestaques.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.LblDestaques.Location = New System.Drawing.Point(0, 431)
        Me.LblDestaques.Name = "LblDestaques"
        Me.LblDestaques.Size = New System.Drawing.Size(697, 162)
        Me.LblDestaques.TabIndex = 5
        Me.LblDestaques.Text = " "
        '
        'lbl_fundoMaiorBotttom
        '
        Me.lbl_fundoMaiorBotttom.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.lbl_fundoMaiorBotttom.Location = New System.Drawing.Point(0, 593)
        Me.lbl_fundoMaiorBotttom.Name = "lbl_fundoMaiorBotttom"
        Me.lbl_fundoMaiorBotttom.Size = New System.Drawing.Size(697, 38)
        Me.lbl_fundoMaiorBotttom.TabIndex = 6
        '
        'frmLogin
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.LblDestaques)
        Me.Controls.Add(Me.lbl_fundoMaiorBotttom)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.FormStyle = Gizmox.WebGUI.Forms.FormStyle.MDIChild
        Me.Size = New System.Drawing.Size(697, 631)
        Me.Text = "TelsaTra - Login"
        Me.pnl_dadosInovar.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.pb_imagemlogin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbLogoEscola, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_tituloaplicacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnl_dadosInovar As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents lbl_fundoBotttom As Gizmox.WebGUI.Forms.Label
    Friend WithEvents pb_imagemlogin As Gizmox.WebGUI.Forms.PictureBox
    Friend WithEvents pb_tituloaplicacao As Gizmox.WebGUI.Forms.PictureBox
    Friend WithEvents LblDestaques As Gizmox.WebGUI.Forms.Label
    Private WithEvents cmdOK As Gizmox.WebGUI.Forms.Button
    Friend WithEvents PnlDefault As GalmelioDestaques.VisualizarLoginDefault
    Friend WithEvents PnlDestaques As GalmelioDestaques.VisualizarDestaqueLogin
    Friend WithEvents PbLogoEscola As Gizmox.WebGUI.Forms.PictureBox
    Friend WithEvents lbl_fundoMaiorBotttom As Gizmox.WebGUI.Forms.Label
    Friend WithEvents LblVersao As Gizmox.WebGUI.Forms.Label
    Friend WithEvents LblNomeEscola As Gizmox.WebGUI.Forms.Label
    Friend WithEvents txtSenha As Gizmox.WebGUI.Forms.WatermarkTextBox
    Friend WithEvents txtLogin As Gizmox.WebGUI.Forms.WatermarkTextBox
End Class
