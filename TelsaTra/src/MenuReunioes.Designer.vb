<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuReunioes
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

    'NOTE: The following procedure is required by the component designer
    'It can be modified using the component designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New Gizmox.WebGUI.Forms.TabControl()
        Me.TabConvocatorias = New Gizmox.WebGUI.Forms.TabPage()
        Me.MenuConvocatorias1 = New TelsaTra.MenuConvocatorias()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.TabControl1.Controls.Add(Me.TabConvocatorias)
        Me.TabControl1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Multiline = False
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1000, 391)
        Me.TabControl1.TabIndex = 0
        '
        'TabConvocatorias
        '
        Me.TabConvocatorias.BackColor = System.Drawing.Color.White
        Me.TabConvocatorias.Controls.Add(Me.MenuConvocatorias1)
        Me.TabConvocatorias.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabConvocatorias.Location = New System.Drawing.Point(4, 22)
        Me.TabConvocatorias.Name = "TabConvocatorias"
        Me.TabConvocatorias.Size = New System.Drawing.Size(192, 74)
        Me.TabConvocatorias.TabIndex = 0
        Me.TabConvocatorias.Text = "Diretor de Turma"
        '
        'MenuConvocatorias1
        '
        Me.MenuConvocatorias1.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.MenuConvocatorias1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MenuConvocatorias1.Location = New System.Drawing.Point(0, 0)
        Me.MenuConvocatorias1.Name = "MenuConvocatorias1"
        Me.MenuConvocatorias1.Size = New System.Drawing.Size(992, 365)
        Me.MenuConvocatorias1.TabIndex = 0
        '
        'MenuReunioes
        '
        Me.Controls.Add(Me.TabControl1)
        Me.Size = New System.Drawing.Size(1000, 391)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As Gizmox.WebGUI.Forms.TabControl
    Friend WithEvents TabConvocatorias As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents MenuConvocatorias1 As TelsaTra.MenuConvocatorias
End Class
