<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnexoEmail
    Inherits Gizmox.WebGUI.Forms.UserControl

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
        Me.lblNome = New Gizmox.WebGUI.Forms.Label()
        Me.SuspendLayout()
        '
        'lblNome
        '
        Me.lblNome.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.lblNome.Name = "lblNome"
        '
        'AnexoEmail
        '
        Me.Controls.Add(Me.lblNome)
        Me.Size = New System.Drawing.Size(200, 22)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblNome As Gizmox.WebGUI.Forms.Label
End Class
