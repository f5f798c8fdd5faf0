<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JConfigComp
    Inherits GalmelioMais.Core.Web.FormBase

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rbtLEGeral1011 = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtEsp1011 = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtEsp12 = New Gizmox.WebGUI.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'rbtLEGeral1011
        '
        Me.rbtLEGeral1011.AutoSize = True
        Me.rbtLEGeral1011.ForeColor = System.Drawing.Color.Blue
        Me.rbtLEGeral1011.Location = New System.Drawing.Point(19, 9)
        Me.rbtLEGeral1011.Name = "rbtLEGeral1011"
        Me.rbtLEGeral1011.Size = New System.Drawing.Size(99, 17)
        Me.rbtLEGeral1011.TabIndex = 3
        Me.rbtLEGeral1011.Text = "Geral (10º/11º)"
        '
        'rbtEsp1011
        '
        Me.rbtEsp1011.AutoSize = True
        Me.rbtEsp1011.ForeColor = System.Drawing.Color.Blue
        Me.rbtEsp1011.Location = New System.Drawing.Point(19, 36)
        Me.rbtEsp1011.Name = "rbtEsp1011"
        Me.rbtEsp1011.Size = New System.Drawing.Size(121, 17)
        Me.rbtEsp1011.TabIndex = 3
        Me.rbtEsp1011.Text = "Específica (10º/11º)"
        '
        'rbtEsp12
        '
        Me.rbtEsp12.AutoSize = True
        Me.rbtEsp12.ForeColor = System.Drawing.Color.Blue
        Me.rbtEsp12.Location = New System.Drawing.Point(19, 63)
        Me.rbtEsp12.Name = "rbtEsp12"
        Me.rbtEsp12.Size = New System.Drawing.Size(100, 17)
        Me.rbtEsp12.TabIndex = 3
        Me.rbtEsp12.Text = "Específica (12º)"
        '
        'JConfigComp
        '
        Me.BackColor = System.Drawing.Color.White
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.rbtEsp12)
        Me.Controls.Add(Me.rbtEsp1011)
        Me.Controls.Add(Me.rbtLEGeral1011)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Size = New System.Drawing.Size(184, 95)
        Me.Text = "CONFIGURAR COMPONENTE"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rbtLEGeral1011 As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtEsp1011 As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtEsp12 As Gizmox.WebGUI.Forms.RadioButton
End Class
