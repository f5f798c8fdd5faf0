<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyYesOrNoMessageBox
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtMsg = New Gizmox.WebGUI.Forms.TextBox
        Me.BtNao = New Gizmox.WebGUI.Forms.Button
        Me.BtSim = New Gizmox.WebGUI.Forms.Button
        Me.SuspendLayout()
        '
        'txtMsg
        '
        Me.txtMsg.AllowDrag = False
        Me.txtMsg.Anchor = CType((((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom) _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Left) _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.txtMsg.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.DarkGray, System.Drawing.Color))
        Me.txtMsg.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMsg.Location = New System.Drawing.Point(14, 12)
        Me.txtMsg.Multiline = True
        Me.txtMsg.Name = "txtMsg"
        Me.txtMsg.ReadOnly = True
        Me.txtMsg.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.txtMsg.Size = New System.Drawing.Size(294, 146)
        Me.txtMsg.TabIndex = 0
        '
        'BtNao
        '
        Me.BtNao.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.BtNao.BackColor = System.Drawing.Color.White
        Me.BtNao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtNao.ForeColor = System.Drawing.Color.Blue
        Me.BtNao.Location = New System.Drawing.Point(171, 168)
        Me.BtNao.Name = "BtNao"
        Me.BtNao.Size = New System.Drawing.Size(40, 25)
        Me.BtNao.TabIndex = 0
        Me.BtNao.Text = "Não"
        '
        'BtSim
        '
        Me.BtSim.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.BtSim.BackColor = System.Drawing.Color.White
        Me.BtSim.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtSim.ForeColor = System.Drawing.Color.Blue
        Me.BtSim.Location = New System.Drawing.Point(119, 168)
        Me.BtSim.Name = "BtSim"
        Me.BtSim.Size = New System.Drawing.Size(40, 25)
        Me.BtSim.TabIndex = 0
        Me.BtSim.Text = "Sim"
        '
        'MyYesOrNoMessageBox
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(CType(System.Drawing.Color.Blue, System.Drawing.Color))
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.BtSim)
        Me.Controls.Add(Me.BtNao)
        Me.Controls.Add(Me.txtMsg)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Size = New System.Drawing.Size(320, 205)
        Me.StartPosition = Gizmox.WebGUI.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtMsg As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents BtNao As Gizmox.WebGUI.Forms.Button
    Friend WithEvents BtSim As Gizmox.WebGUI.Forms.Button

End Class
