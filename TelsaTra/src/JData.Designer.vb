<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JData
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Gizmox WebGUI Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Gizmox WebGUI Form Designer
    'It can be modified using the Gizmox WebGUI Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdApagar = New Gizmox.WebGUI.Forms.Button()
        Me.cmdOK = New Gizmox.WebGUI.Forms.Button()
        Me.txtData = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.SuspendLayout()
        '
        'cmdApagar
        '
        Me.cmdApagar.BackColor = System.Drawing.Color.White
        Me.cmdApagar.CustomTemplate = "BtApagar_Style"
        Me.cmdApagar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdApagar.ForeColor = System.Drawing.Color.Blue
        Me.cmdApagar.Location = New System.Drawing.Point(118, 12)
        Me.cmdApagar.Name = "cmdApagar"
        Me.cmdApagar.Size = New System.Drawing.Size(23, 21)
        Me.cmdApagar.TabIndex = 2
        Me.cmdApagar.Text = "A"
        Me.ToolTip1.SetToolTip(Me.cmdApagar, "Apagar Data")
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.Color.White
        Me.cmdOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.Color.Blue
        Me.cmdOK.Location = New System.Drawing.Point(89, 12)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(23, 21)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "Ok"
        '
        'txtData
        '
        Me.txtData.AllowDrag = False
        Me.txtData.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtData.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.None
        Me.txtData.CustomStyle = "Masked"
        Me.txtData.ForeColor = System.Drawing.Color.DimGray
        Me.txtData.Location = New System.Drawing.Point(14, 13)
        Me.txtData.Mask = "##-##-####"
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(69, 20)
        Me.txtData.TabIndex = 0
        Me.txtData.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'JData
        '
        Me.BackColor = System.Drawing.Color.Blue
        Me.Controls.Add(Me.cmdApagar)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.txtData)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.FormStyle = Gizmox.WebGUI.Forms.FormStyle.Dialog
        Me.Size = New System.Drawing.Size(156, 46)
        Me.StartPosition = Gizmox.WebGUI.Forms.FormStartPosition.CenterParent
        Me.Text = "Data"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtData As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents cmdOK As Gizmox.WebGUI.Forms.Button
    Friend WithEvents cmdApagar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
End Class
