<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuTempos
    Inherits GalmelioMais.Core.Web.UserControlBase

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
        Me.DGTempos = New Gizmox.WebGUI.Forms.DataGridView()
        Me.SuspendLayout()
        '
        'DGTempos
        '
        Me.DGTempos.AllowUserToAddRows = False
        Me.DGTempos.AllowUserToDeleteRows = False
        Me.DGTempos.RowHeadersVisible = False
        Me.DGTempos.ReadOnly = True
        Me.DGTempos.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGTempos.Name = "DGTempos"
        '
        'MenuTempos
        '
        Me.Controls.Add(Me.DGTempos)
        Me.Size = New System.Drawing.Size(874, 339)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DGTempos As Gizmox.WebGUI.Forms.DataGridView
End Class
