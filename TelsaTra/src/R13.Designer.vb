<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class R13
    Inherits GalmelioMais.Core.Web.UserControlBase

    'UserControl1 overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Web Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Web Form Designer
    'It can be modified using the Web Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btRpt = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.SuspendLayout()
        '
        'btRpt
        '
        Me.btRpt.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.btRpt.CustomStyle = "F"
        Me.btRpt.CustomTemplate = "BtReport_Style"
        Me.btRpt.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.btRpt.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.btRpt.ForeColor = System.Drawing.Color.White
        Me.btRpt.Location = New System.Drawing.Point(0, 0)
        Me.btRpt.Name = "btRpt"
        Me.btRpt.Size = New System.Drawing.Size(40, 25)
        Me.btRpt.TabIndex = 0
        Me.btRpt.Text = "R13"
        Me.ToolTip1.SetToolTip(Me.btRpt, "Imprimir Listagem Alunos Por Regime")
        '
        'R13
        '
        Me.Controls.Add(Me.btRpt)
        Me.Size = New System.Drawing.Size(40, 25)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btRpt As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip

End Class
