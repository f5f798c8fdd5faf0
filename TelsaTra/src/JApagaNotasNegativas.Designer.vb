<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JApagaNotasNegativas
    Inherits GalmelioMais.Core.Web.FormBase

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
        Me.lblInfo = New Gizmox.WebGUI.Forms.Label()
        Me.btApagar = New Gizmox.WebGUI.Forms.Button()
        Me.SuspendLayout()
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(10, 10)
        Me.lblInfo.Size = New System.Drawing.Size(400, 60)
        Me.lblInfo.Name = "lblInfo"
        '
        'btApagar
        '
        Me.btApagar.Location = New System.Drawing.Point(300, 80)
        Me.btApagar.Size = New System.Drawing.Size(100, 21)
        Me.btApagar.Name = "btApagar"
        Me.btApagar.Text = "Apagar"
        '
        'JApagaNotasNegativas
        '
        Me.Controls.Add(Me.btApagar)
        Me.Controls.Add(Me.lblInfo)
        Me.Size = New System.Drawing.Size(420, 120)
        Me.Text = "Apagar Notas Negativas"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblInfo As Gizmox.WebGUI.Forms.Label
    Friend WithEvents btApagar As Gizmox.WebGUI.Forms.Button
End Class
