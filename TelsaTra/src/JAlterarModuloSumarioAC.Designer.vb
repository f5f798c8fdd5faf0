<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JAlterarModuloSumarioAC
    Inherits GalmelioMais.Core.Web.FormBase

    'Gizmox WebGUI Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Gizmox WebGUI Form is required by the Gizmox WebGUI Form Designer.
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Gizmox WebGUI Form
    'It can be modified using the Gizmox WebGUI Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.lstModulos = New Gizmox.WebGUI.Forms.ListBox()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.SuspendLayout()
        '
        'lstModulos
        '
        Me.lstModulos.Location = New System.Drawing.Point(9, 9)
        Me.lstModulos.Name = "lstModulos"
        Me.lstModulos.SelectionMode = Gizmox.WebGUI.Forms.SelectionMode.MultiExtended
        Me.lstModulos.Size = New System.Drawing.Size(401, 108)
        Me.lstModulos.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(9, 122)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(217, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = " (Duplo clique para selecionar o módulo)"
        '
        'JAlterarModuloSumarioAC
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstModulos)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Size = New System.Drawing.Size(421, 150)
        Me.Text = "ALTERAR MÓDULO DO SUMÁRIO"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents lstModulos As Gizmox.WebGUI.Forms.ListBox
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
End Class
