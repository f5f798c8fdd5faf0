<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RGPD_LogSearcher
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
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
    Private Sub InitializeComponent()
        Me.LogsMainViewer1 = New RGPD_UI.LogsMainViewer()
        Me.SuspendLayout()
        '
        'LogsMainViewer1
        '
        Me.LogsMainViewer1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.LogsMainViewer1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.LogsMainViewer1.Location = New System.Drawing.Point(0, 0)
        Me.LogsMainViewer1.Name = "LogsMainViewer1"
        Me.LogsMainViewer1.Size = New System.Drawing.Size(1000, 500)
        Me.LogsMainViewer1.TabIndex = 0
        '
        'RGPD_LogSearcher
        '
        Me.Controls.Add(Me.LogsMainViewer1)
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.Sizable
        Me.Size = New System.Drawing.Size(1000, 500)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LogsMainViewer1 As RGPD_UI.LogsMainViewer
End Class
