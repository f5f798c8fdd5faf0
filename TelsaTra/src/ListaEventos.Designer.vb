<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListaEventos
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
        Me.lblTextoAdicional = New Gizmox.WebGUI.Forms.Label()
        Me.lblTexto = New Gizmox.WebGUI.Forms.Label()
        Me.SuspendLayout()
        '
        'lblTextoAdicional
        '
        Me.lblTextoAdicional.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.lblTextoAdicional.Size = New System.Drawing.Size(600, 20)
        Me.lblTextoAdicional.Name = "lblTextoAdicional"
        '
        'lblTexto
        '
        Me.lblTexto.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.lblTexto.Name = "lblTexto"
        '
        'ListaEventos
        '
        Me.Controls.Add(Me.lblTexto)
        Me.Controls.Add(Me.lblTextoAdicional)
        Me.Size = New System.Drawing.Size(600, 40)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTextoAdicional As Gizmox.WebGUI.Forms.Label
    Friend WithEvents lblTexto As Gizmox.WebGUI.Forms.Label
End Class
