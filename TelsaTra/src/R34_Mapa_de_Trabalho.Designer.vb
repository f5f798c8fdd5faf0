<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class R34
    Inherits GalmelioMais.Core.Web.UserControlBase

    'UserControl overrides dispose to clean up the component list.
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
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.btPrint = New Gizmox.WebGUI.Forms.Button()
        Me.SuspendLayout()
        '
        'btPrint
        '
        Me.btPrint.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.btPrint.CustomStyle = "F"
        Me.btPrint.CustomTemplate = "BtReport_Style"
        Me.btPrint.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.btPrint.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Standard
        Me.btPrint.ForeColor = System.Drawing.Color.White
        Me.btPrint.Location = New System.Drawing.Point(0, 0)
        Me.btPrint.Name = "btPrint"
        Me.btPrint.Size = New System.Drawing.Size(40, 25)
        Me.btPrint.TabIndex = 0
        Me.btPrint.Text = "R34"
        Me.ToolTip1.SetToolTip(Me.btPrint, "Pauta de Chamada Oral")
        '
        'R34
        '
        Me.Controls.Add(Me.btPrint)
        Me.Size = New System.Drawing.Size(40, 25)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents btPrint As Gizmox.WebGUI.Forms.Button

End Class
