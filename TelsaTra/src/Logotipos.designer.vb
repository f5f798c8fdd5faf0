<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Logotipos
    Inherits Gizmox.WebGUI.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Label2 As Gizmox.WebGUI.Forms.Label
        Dim Label1 As Gizmox.WebGUI.Forms.Label
        Dim Label3 As Gizmox.WebGUI.Forms.Label
        Dim Label4 As Gizmox.WebGUI.Forms.Label
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.pictLogotipoME = New Gizmox.WebGUI.Forms.PictureBox()
        Me.pictLogotipoEscola = New Gizmox.WebGUI.Forms.PictureBox()
        Me.chkEsquerda = New Gizmox.WebGUI.Forms.RadioButton()
        Me.chkDireita = New Gizmox.WebGUI.Forms.RadioButton()
        Me.cmdApagarME = New Gizmox.WebGUI.Forms.Button()
        Me.cmdApagarEscola = New Gizmox.WebGUI.Forms.Button()
        Me.cmdApagarLogotipoMT = New Gizmox.WebGUI.Forms.Button()
        Me.pictLogotipoMT = New Gizmox.WebGUI.Forms.PictureBox()
        Me.pictLogotipoFundoSocialEuropeu = New Gizmox.WebGUI.Forms.PictureBox()
        Me.cmdApagarLogotipoFSE = New Gizmox.WebGUI.Forms.Button()
        Me.OpenFileDialog1 = New Gizmox.WebGUI.Forms.OpenFileDialog()
        Label2 = New Gizmox.WebGUI.Forms.Label()
        Label1 = New Gizmox.WebGUI.Forms.Label()
        Label3 = New Gizmox.WebGUI.Forms.Label()
        Label4 = New Gizmox.WebGUI.Forms.Label()
        Me.SuspendLayout()
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(234, 11)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(198, 23)
        Label2.TabIndex = 8
        Label2.Text = "Logotipo do Orgão Regulador  :"
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(6, 11)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(121, 23)
        Label1.TabIndex = 8
        Label1.Text = "Logotipo da Escola :"
        '
        'Label3
        '
        Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(6, 277)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(216, 23)
        Label3.TabIndex = 8
        Label3.Text = "Logotipo do Ministério do Trabalho:"
        '
        'Label4
        '
        Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ForeColor = System.Drawing.Color.Blue
        Label4.Location = New System.Drawing.Point(234, 277)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(216, 23)
        Label4.TabIndex = 8
        Label4.Text = "Logotipo do Fundo Social Europeu:"
        '
        'pictLogotipoME
        '
        Me.pictLogotipoME.BackColor = System.Drawing.Color.Transparent
        Me.pictLogotipoME.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.pictLogotipoME.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.pictLogotipoME.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.pictLogotipoME.Location = New System.Drawing.Point(235, 40)
        Me.pictLogotipoME.Name = "pictLogotipoME"
        Me.pictLogotipoME.Size = New System.Drawing.Size(198, 160)
        Me.pictLogotipoME.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.pictLogotipoME, "Duplo Clique para Inserir/Alterar Logotipo")
        '
        'pictLogotipoEscola
        '
        Me.pictLogotipoEscola.BackColor = System.Drawing.Color.Transparent
        Me.pictLogotipoEscola.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.pictLogotipoEscola.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.pictLogotipoEscola.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.pictLogotipoEscola.Location = New System.Drawing.Point(7, 40)
        Me.pictLogotipoEscola.Name = "pictLogotipoEscola"
        Me.pictLogotipoEscola.Size = New System.Drawing.Size(198, 160)
        Me.pictLogotipoEscola.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.pictLogotipoEscola, "Duplo Clique para Inserir/Alterar Logotipo")
        '
        'chkEsquerda
        '
        Me.chkEsquerda.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.chkEsquerda.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEsquerda.ForeColor = System.Drawing.Color.Blue
        Me.chkEsquerda.Location = New System.Drawing.Point(9, 239)
        Me.chkEsquerda.Name = "chkEsquerda"
        Me.chkEsquerda.Size = New System.Drawing.Size(195, 25)
        Me.chkEsquerda.TabIndex = 10
        Me.chkEsquerda.Text = "Alinhar Logotipo à Esquerda"
        Me.ToolTip1.SetToolTip(Me.chkEsquerda, "Colocar Logotipo da Escola do lado Esquerdo do Cabeçalho do Relatório")
        '
        'chkDireita
        '
        Me.chkDireita.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.chkDireita.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDireita.ForeColor = System.Drawing.Color.Blue
        Me.chkDireita.Location = New System.Drawing.Point(9, 218)
        Me.chkDireita.Name = "chkDireita"
        Me.chkDireita.Size = New System.Drawing.Size(195, 25)
        Me.chkDireita.TabIndex = 10
        Me.chkDireita.Text = "Alinhar Logotipo à Direita"
        Me.ToolTip1.SetToolTip(Me.chkDireita, "Colocar Logotipo da Escola do lado Direito do Cabeçalho do Relatório")
        '
        'cmdApagarME
        '
        Me.cmdApagarME.BackColor = System.Drawing.Color.White
        Me.cmdApagarME.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.cmdApagarME.CustomTemplate = "BtApagar_Style"
        Me.cmdApagarME.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdApagarME.ForeColor = System.Drawing.Color.Blue
        Me.cmdApagarME.Location = New System.Drawing.Point(436, 176)
        Me.cmdApagarME.Name = "cmdApagarME"
        Me.cmdApagarME.Size = New System.Drawing.Size(23, 25)
        Me.cmdApagarME.TabIndex = 1
        Me.cmdApagarME.Text = "A"
        Me.ToolTip1.SetToolTip(Me.cmdApagarME, "Apagar Logotipo")
        '
        'cmdApagarEscola
        '
        Me.cmdApagarEscola.BackColor = System.Drawing.Color.White
        Me.cmdApagarEscola.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.cmdApagarEscola.CustomTemplate = "BtApagar_Style"
        Me.cmdApagarEscola.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdApagarEscola.ForeColor = System.Drawing.Color.Blue
        Me.cmdApagarEscola.Location = New System.Drawing.Point(208, 176)
        Me.cmdApagarEscola.Name = "cmdApagarEscola"
        Me.cmdApagarEscola.Size = New System.Drawing.Size(23, 25)
        Me.cmdApagarEscola.TabIndex = 1
        Me.cmdApagarEscola.Text = "A"
        Me.ToolTip1.SetToolTip(Me.cmdApagarEscola, "Apagar Logotipo")
        '
        'cmdApagarLogotipoMT
        '
        Me.cmdApagarLogotipoMT.BackColor = System.Drawing.Color.White
        Me.cmdApagarLogotipoMT.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.cmdApagarLogotipoMT.CustomTemplate = "BtApagar_Style"
        Me.cmdApagarLogotipoMT.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdApagarLogotipoMT.ForeColor = System.Drawing.Color.Blue
        Me.cmdApagarLogotipoMT.Location = New System.Drawing.Point(208, 441)
        Me.cmdApagarLogotipoMT.Name = "cmdApagarLogotipoMT"
        Me.cmdApagarLogotipoMT.Size = New System.Drawing.Size(23, 25)
        Me.cmdApagarLogotipoMT.TabIndex = 1
        Me.cmdApagarLogotipoMT.Text = "A"
        Me.ToolTip1.SetToolTip(Me.cmdApagarLogotipoMT, "Apagar Logotipo")
        '
        'pictLogotipoMT
        '
        Me.pictLogotipoMT.BackColor = System.Drawing.Color.Transparent
        Me.pictLogotipoMT.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.pictLogotipoMT.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.pictLogotipoMT.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.pictLogotipoMT.Location = New System.Drawing.Point(9, 306)
        Me.pictLogotipoMT.Name = "pictLogotipoMT"
        Me.pictLogotipoMT.Size = New System.Drawing.Size(198, 160)
        Me.pictLogotipoMT.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.pictLogotipoMT, "Duplo Clique para Inserir/Alterar Logotipo")
        '
        'pictLogotipoFundoSocialEuropeu
        '
        Me.pictLogotipoFundoSocialEuropeu.BackColor = System.Drawing.Color.Transparent
        Me.pictLogotipoFundoSocialEuropeu.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.pictLogotipoFundoSocialEuropeu.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.pictLogotipoFundoSocialEuropeu.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.pictLogotipoFundoSocialEuropeu.Location = New System.Drawing.Point(237, 306)
        Me.pictLogotipoFundoSocialEuropeu.Name = "pictLogotipoFundoSocialEuropeu"
        Me.pictLogotipoFundoSocialEuropeu.Size = New System.Drawing.Size(198, 160)
        Me.pictLogotipoFundoSocialEuropeu.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.pictLogotipoFundoSocialEuropeu, "Duplo Clique para Inserir/Alterar Logotipo")
        '
        'cmdApagarLogotipoFSE
        '
        Me.cmdApagarLogotipoFSE.BackColor = System.Drawing.Color.White
        Me.cmdApagarLogotipoFSE.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.cmdApagarLogotipoFSE.CustomTemplate = "BtApagar_Style"
        Me.cmdApagarLogotipoFSE.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdApagarLogotipoFSE.ForeColor = System.Drawing.Color.Blue
        Me.cmdApagarLogotipoFSE.Location = New System.Drawing.Point(436, 441)
        Me.cmdApagarLogotipoFSE.Name = "cmdApagarLogotipoFSE"
        Me.cmdApagarLogotipoFSE.Size = New System.Drawing.Size(23, 25)
        Me.cmdApagarLogotipoFSE.TabIndex = 1
        Me.cmdApagarLogotipoFSE.Text = "A"
        Me.ToolTip1.SetToolTip(Me.cmdApagarLogotipoFSE, "Apagar Logotipo")
        '
        'Logotipos
        '
        Me.Controls.Add(Label4)
        Me.Controls.Add(Me.cmdApagarLogotipoFSE)
        Me.Controls.Add(Me.pictLogotipoFundoSocialEuropeu)
        Me.Controls.Add(Me.pictLogotipoMT)
        Me.Controls.Add(Me.cmdApagarLogotipoMT)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.cmdApagarEscola)
        Me.Controls.Add(Me.cmdApagarME)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.chkDireita)
        Me.Controls.Add(Me.chkEsquerda)
        Me.Controls.Add(Me.pictLogotipoEscola)
        Me.Controls.Add(Me.pictLogotipoME)
        Me.Size = New System.Drawing.Size(464, 474)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents OpenFileDialog1 As Gizmox.WebGUI.Forms.OpenFileDialog
    Friend WithEvents pictLogotipoME As Gizmox.WebGUI.Forms.PictureBox
    Friend WithEvents pictLogotipoEscola As Gizmox.WebGUI.Forms.PictureBox
    Friend WithEvents chkEsquerda As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents chkDireita As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents cmdApagarME As Gizmox.WebGUI.Forms.Button
    Friend WithEvents cmdApagarEscola As Gizmox.WebGUI.Forms.Button
    Friend WithEvents cmdApagarLogotipoMT As Gizmox.WebGUI.Forms.Button
    Friend WithEvents pictLogotipoMT As Gizmox.WebGUI.Forms.PictureBox
    Friend WithEvents pictLogotipoFundoSocialEuropeu As Gizmox.WebGUI.Forms.PictureBox
    Friend WithEvents cmdApagarLogotipoFSE As Gizmox.WebGUI.Forms.Button

End Class
