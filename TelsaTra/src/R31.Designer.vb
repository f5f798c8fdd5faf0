<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class R31
    Inherits GalmelioMais.Core.Web.UserControlBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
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
        Me.btPrint.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.btPrint.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.btPrint.ForeColor = System.Drawing.Color.White
        Me.btPrint.Location = New System.Drawing.Point(0, 0)
        Me.btPrint.Name = "btPrint"
        Me.btPrint.Size = New System.Drawing.Size(40, 25)
        Me.btPrint.TabIndex = 0
        Me.btPrint.Text = "R31"
        Me.ToolTip1.SetToolTip(Me.btPrint, "Registo Individual")
        '
        'R31
        '
        Me.Controls.Add(Me.btPrint)
        Me.Size = New System.Drawing.Size(40, 25)
        Me.Tag = "P088"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents btPrint As Gizmox.WebGUI.Forms.Button

End Class
