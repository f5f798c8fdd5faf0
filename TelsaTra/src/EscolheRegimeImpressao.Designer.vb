<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EscolheRegimeImpressao
    Inherits GalmelioMais.Core.Web.FormBase


    'Form overrides dispose to clean up the component list.
    
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    
    Friend WithEvents BtImprimir As Gizmox.WebGUI.Forms.Button
    Friend WithEvents rbtPresencial As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtNaoPresencial As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtAutoPropostos As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbt12 As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbt11 As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbt10 As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents GroupBox1 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents GroupBox2 As Gizmox.WebGUI.Forms.GroupBox

    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BtImprimir = New Gizmox.WebGUI.Forms.Button()
        Me.rbtPresencial = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtNaoPresencial = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtAutoPropostos = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbt12 = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbt11 = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbt10 = New Gizmox.WebGUI.Forms.RadioButton()
        Me.GroupBox1 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.GroupBox2 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtImprimir
        '
        Me.BtImprimir.BackColor = System.Drawing.Color.White
        Me.BtImprimir.CustomTemplate = "BtImprime_Style"
        Me.BtImprimir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtImprimir.ForeColor = System.Drawing.Color.Blue
        Me.BtImprimir.Location = New System.Drawing.Point(224, 121)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Size = New System.Drawing.Size(23, 25)
        Me.BtImprimir.TabIndex = 0
        Me.BtImprimir.Text = "I"
        '
        'rbtPresencial
        '
        Me.rbtPresencial.Checked = True
        Me.rbtPresencial.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtPresencial.ForeColor = System.Drawing.Color.Blue
        Me.rbtPresencial.Location = New System.Drawing.Point(21, 22)
        Me.rbtPresencial.Name = "rbtPresencial"
        Me.rbtPresencial.Size = New System.Drawing.Size(90, 24)
        Me.rbtPresencial.TabIndex = 3
        Me.rbtPresencial.Text = "Presencial"
        '
        'rbtNaoPresencial
        '
        Me.rbtNaoPresencial.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtNaoPresencial.ForeColor = System.Drawing.Color.Blue
        Me.rbtNaoPresencial.Location = New System.Drawing.Point(21, 46)
        Me.rbtNaoPresencial.Name = "rbtNaoPresencial"
        Me.rbtNaoPresencial.Size = New System.Drawing.Size(119, 24)
        Me.rbtNaoPresencial.TabIndex = 3
        Me.rbtNaoPresencial.Text = "Não Presencial"
        '
        'rbtAutoPropostos
        '
        Me.rbtAutoPropostos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtAutoPropostos.ForeColor = System.Drawing.Color.Blue
        Me.rbtAutoPropostos.Location = New System.Drawing.Point(21, 70)
        Me.rbtAutoPropostos.Name = "rbtAutoPropostos"
        Me.rbtAutoPropostos.Size = New System.Drawing.Size(116, 24)
        Me.rbtAutoPropostos.TabIndex = 3
        Me.rbtAutoPropostos.Text = "Auto Propostos"
        '
        'rbt12
        '
        Me.rbt12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt12.ForeColor = System.Drawing.Color.Blue
        Me.rbt12.Location = New System.Drawing.Point(20, 70)
        Me.rbt12.Name = "rbt12"
        Me.rbt12.Size = New System.Drawing.Size(52, 24)
        Me.rbt12.TabIndex = 3
        Me.rbt12.Text = "12º"
        '
        'rbt11
        '
        Me.rbt11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt11.ForeColor = System.Drawing.Color.Blue
        Me.rbt11.Location = New System.Drawing.Point(20, 46)
        Me.rbt11.Name = "rbt11"
        Me.rbt11.Size = New System.Drawing.Size(52, 24)
        Me.rbt11.TabIndex = 3
        Me.rbt11.Text = "11º"
        '
        'rbt10
        '
        Me.rbt10.Checked = True
        Me.rbt10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt10.ForeColor = System.Drawing.Color.Blue
        Me.rbt10.Location = New System.Drawing.Point(20, 22)
        Me.rbt10.Name = "rbt10"
        Me.rbt10.Size = New System.Drawing.Size(58, 24)
        Me.rbt10.TabIndex = 3
        Me.rbt10.Text = "10º"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtPresencial)
        Me.GroupBox1.Controls.Add(Me.rbtNaoPresencial)
        Me.GroupBox1.Controls.Add(Me.rbtAutoPropostos)
        Me.GroupBox1.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(9, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(150, 107)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Regime"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbt10)
        Me.GroupBox2.Controls.Add(Me.rbt12)
        Me.GroupBox2.Controls.Add(Me.rbt11)
        Me.GroupBox2.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(164, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(83, 107)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ano"
        '
        'EscolheRegimeImpressao
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.BtImprimir)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(257, 156)
        Me.Text = "ESCOLHE REGIME E ANO"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
