Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JEscolheUmaDeDuasOpcoes
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
    <DebuggerNonUserCode()> _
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
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblmsg = New Gizmox.WebGUI.Forms.Label()
        Me.lblopcaoum = New Gizmox.WebGUI.Forms.Label()
        Me.lblopcaodois = New Gizmox.WebGUI.Forms.Label()
        Me.SuspendLayout()
        '
        'lblmsg
        '
        Me.lblmsg.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left) _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.lblmsg.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmsg.ForeColor = System.Drawing.Color.Blue
        Me.lblmsg.Location = New System.Drawing.Point(12, 9)
        Me.lblmsg.Name = "lblmsg"
        Me.lblmsg.Size = New System.Drawing.Size(294, 130)
        Me.lblmsg.TabIndex = 4
        Me.lblmsg.Text = "..."
        '
        'lblopcaoum
        '
        Me.lblopcaoum.BackColor = System.Drawing.Color.White
        Me.lblopcaoum.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.lblopcaoum.ForeColor = System.Drawing.Color.Blue
        Me.lblopcaoum.Location = New System.Drawing.Point(12, 149)
        Me.lblopcaoum.Name = "lblopcaoum"
        Me.lblopcaoum.Size = New System.Drawing.Size(294, 23)
        Me.lblopcaoum.TabIndex = 0
        Me.lblopcaoum.Text = "..."
        Me.lblopcaoum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblopcaodois
        '
        Me.lblopcaodois.BackColor = System.Drawing.Color.White
        Me.lblopcaodois.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.lblopcaodois.ForeColor = System.Drawing.Color.Blue
        Me.lblopcaodois.Location = New System.Drawing.Point(12, 179)
        Me.lblopcaodois.Name = "lblopcaodois"
        Me.lblopcaodois.Size = New System.Drawing.Size(294, 23)
        Me.lblopcaodois.TabIndex = 0
        Me.lblopcaodois.Text = "..."
        Me.lblopcaodois.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'JEscolheUmaDeDuasOpcoes
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.lblopcaodois)
        Me.Controls.Add(Me.lblopcaoum)
        Me.Controls.Add(Me.lblmsg)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(320, 224)
        Me.StartPosition = Gizmox.WebGUI.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblmsg As Gizmox.WebGUI.Forms.Label
    Friend WithEvents lblopcaoum As Gizmox.WebGUI.Forms.Label
    Friend WithEvents lblopcaodois As Gizmox.WebGUI.Forms.Label
End Class
