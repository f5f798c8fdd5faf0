<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acta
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
        Me.GroupBox1 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.TxtTextoActa = New Gizmox.WebGUI.Forms.TextBox()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(0, Gizmox.WebGUI.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.TxtTextoActa)
        Me.GroupBox1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.GroupBox1.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(592, 124)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Text = " Acta  "
        '
        'TxtTextoActa
        '
        Me.TxtTextoActa.Anchor = CType(15, Gizmox.WebGUI.Forms.AnchorStyles)
        Me.TxtTextoActa.BorderColor = CType(System.Drawing.Color.White, Gizmox.WebGUI.Forms.BorderColor)
        Me.TxtTextoActa.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TxtTextoActa.ForeColor = System.Drawing.Color.Gray
        Me.TxtTextoActa.Location = New System.Drawing.Point(9, 17)
        Me.TxtTextoActa.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
        Me.TxtTextoActa.Multiline = True
        Me.TxtTextoActa.Name = "TxtTextoActa"
        Me.TxtTextoActa.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.TxtTextoActa.Size = New System.Drawing.Size(575, 99)
        Me.TxtTextoActa.TabIndex = 0
        '
        'Acta
        '
        Me.Controls.Add(Me.GroupBox1)
        Me.Size = New System.Drawing.Size(592, 124)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents TxtTextoActa As Gizmox.WebGUI.Forms.TextBox

End Class
