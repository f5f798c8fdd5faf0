<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JConfigTipo
    Inherits Gizmox.WebGUI.Forms.Form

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
        Me.BtGravar = New Gizmox.WebGUI.Forms.Button()
        Me.GroupBox1 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.rbtContinuacao = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtIniciacao = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtEsp1 = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtGeral = New Gizmox.WebGUI.Forms.RadioButton()
        Me.GroupBox2 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.rbtEsp2 = New Gizmox.WebGUI.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtGravar
        '
        Me.BtGravar.BackColor = System.Drawing.Color.White
        Me.BtGravar.CustomTemplate = "BtGravar_Style"
        Me.BtGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtGravar.ForeColor = System.Drawing.Color.Blue
        Me.BtGravar.Location = New System.Drawing.Point(248, 194)
        Me.BtGravar.Name = "BtGravar"
        Me.BtGravar.Size = New System.Drawing.Size(23, 25)
        Me.BtGravar.TabIndex = 0
        Me.BtGravar.Text = "G"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtContinuacao)
        Me.GroupBox1.Controls.Add(Me.rbtIniciacao)
        Me.GroupBox1.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(261, 78)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'rbtContinuacao
        '
        Me.rbtContinuacao.Location = New System.Drawing.Point(22, 45)
        Me.rbtContinuacao.Name = "rbtContinuacao"
        Me.rbtContinuacao.Size = New System.Drawing.Size(211, 17)
        Me.rbtContinuacao.TabIndex = 0
        Me.rbtContinuacao.Text = "Continuação"
        '
        'rbtIniciacao
        '
        Me.rbtIniciacao.Location = New System.Drawing.Point(22, 18)
        Me.rbtIniciacao.Name = "rbtIniciacao"
        Me.rbtIniciacao.Size = New System.Drawing.Size(211, 17)
        Me.rbtIniciacao.TabIndex = 0
        Me.rbtIniciacao.Text = "Iniciação"
        '
        'rbtEsp1
        '
        Me.rbtEsp1.Location = New System.Drawing.Point(22, 45)
        Me.rbtEsp1.Name = "rbtEsp1"
        Me.rbtEsp1.Size = New System.Drawing.Size(211, 17)
        Me.rbtEsp1.TabIndex = 0
        Me.rbtEsp1.Text = "Específica grupo 1"
        '
        'rbtGeral
        '
        Me.rbtGeral.Location = New System.Drawing.Point(22, 18)
        Me.rbtGeral.Name = "rbtGeral"
        Me.rbtGeral.Size = New System.Drawing.Size(211, 17)
        Me.rbtGeral.TabIndex = 0
        Me.rbtGeral.Text = "Geral"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtEsp2)
        Me.GroupBox2.Controls.Add(Me.rbtEsp1)
        Me.GroupBox2.Controls.Add(Me.rbtGeral)
        Me.GroupBox2.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox2.Location = New System.Drawing.Point(10, 87)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(261, 102)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'rbtEsp2
        '
        Me.rbtEsp2.Location = New System.Drawing.Point(22, 71)
        Me.rbtEsp2.Name = "rbtEsp2"
        Me.rbtEsp2.Size = New System.Drawing.Size(211, 17)
        Me.rbtEsp2.TabIndex = 0
        Me.rbtEsp2.Text = "Específica grupo 2"
        '
        'JConfigTipo
        '
        Me.BackColor = System.Drawing.Color.White
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.BtGravar)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Size = New System.Drawing.Size(281, 228)
        Me.Text = "CONFIGURAÇÃO DE TIPO"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents GroupBox1 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents rbtContinuacao As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtIniciacao As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtEsp1 As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtGeral As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents GroupBox2 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents rbtEsp2 As Gizmox.WebGUI.Forms.RadioButton
End Class
