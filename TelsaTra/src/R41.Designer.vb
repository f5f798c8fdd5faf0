<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class R41
    Inherits GalmelioMais.Core.Web.UserControlBase

    'Control overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer 

    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Control designer
    'It can be modified using the Control designer.  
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
        Me.cmdReport.CustomTemplate = "BtReport_RGPD_Style"
        Me.cmdReport.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.cmdReport.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.cmdReport.Location = New System.Drawing.Point(0, 0)
        Me.cmdReport.Name = "cmdReport"
        Me.cmdReport.Size = New System.Drawing.Size(40, 25)
        Me.cmdReport.TabIndex = 0
        Me.cmdReport.Text = "R41"
        Me.ToolTip1.SetToolTip(Me.cmdReport, "Declaração Matricula - Passe Escolar (4_18@escola.tp) (Dados Pessoais)")
        '
        'R41
        '
        Me.Controls.Add(Me.cmdReport)
        Me.Size = New System.Drawing.Size(40, 25)
        Me.Tag = "P114"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdReport As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
End Class
