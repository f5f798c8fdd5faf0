<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class R35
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
        Me.cmdReport = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.SuspendLayout()
        '
        'cmdReport
        '
        Me.cmdReport.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.cmdReport.CustomStyle = "F"
        Me.cmdReport.CustomTemplate = "BtReport_Style"
        Me.cmdReport.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.cmdReport.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Standard
        Me.cmdReport.ForeColor = System.Drawing.Color.White
        Me.cmdReport.Location = New System.Drawing.Point(0, 0)
        Me.cmdReport.Name = "cmdReport"
        Me.cmdReport.Size = New System.Drawing.Size(40, 25)
        Me.cmdReport.TabIndex = 0
        Me.cmdReport.Text = "R35"
        Me.ToolTip1.SetToolTip(Me.cmdReport, "Imprimir Diploma")
        '
        'R35
        '
        Me.Controls.Add(Me.cmdReport)
        Me.Size = New System.Drawing.Size(40, 25)
        Me.Tag = "P032"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmdReport As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
End Class
