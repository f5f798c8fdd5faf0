<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuSumarios
    Inherits GalmelioMais.Core.Web.UserControlBase

    'UserControl overrides dispose to clean up the component list.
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
        Me.TabSumarios = New Gizmox.WebGUI.Forms.TabControl()
        Me.TabAulas = New Gizmox.WebGUI.Forms.TabPage()
        Me.MenuSumariosAulas1 = New TelsaTra.MenuSumariosAulas()
        Me.TabCargos = New Gizmox.WebGUI.Forms.TabPage()
        Me.MenuSumarioscargos1 = New TelsaTra.MenuSumarioscargos()
        Me.TabCronograma = New Gizmox.WebGUI.Forms.TabPage()
        Me.SuspendLayout()
        '
        'TabSumarios
        '
        Me.TabSumarios.Anchor = CType(0,Global.Gizmox.WebGUI.Forms.AnchorStyles)
        Me.TabSumarios.Controls.Add(Me.TabAulas)
        Me.TabSumarios.Controls.Add(Me.TabCargos)
        Me.TabSumarios.Controls.Add(Me.TabCronograma)
        Me.TabSumarios.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabSumarios.Location = New System.Drawing.Point(0, 0)
        Me.TabSumarios.Multiline = false
        Me.TabSumarios.Name = "TabSumarios"
        Me.TabSumarios.SelectedIndex = 0
        Me.TabSumarios.Size = New System.Drawing.Size(1000, 391)
        Me.TabSumarios.TabIndex = 0
        '
        'TabAulas
        '
        Me.TabAulas.BackColor = System.Drawing.Color.White
        Me.TabAulas.Controls.Add(Me.MenuSumariosAulas1)
        Me.TabAulas.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabAulas.Location = New System.Drawing.Point(4, 22)
        Me.TabAulas.Name = "TabAulas"
        Me.TabAulas.Size = New System.Drawing.Size(992, 365)
        Me.TabAulas.TabIndex = 0
        Me.TabAulas.Text = "Aulas"
        '
        'MenuSumariosAulas1
        '
        Me.MenuSumariosAulas1.Anchor = CType(0,Global.Gizmox.WebGUI.Forms.AnchorStyles)
        Me.MenuSumariosAulas1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MenuSumariosAulas1.Location = New System.Drawing.Point(0, 0)
        Me.MenuSumariosAulas1.Name = "MenuSumariosAulas1"
        Me.MenuSumariosAulas1.Size = New System.Drawing.Size(992, 365)
        Me.MenuSumariosAulas1.TabIndex = 0
        '
        'TabCargos
        '
        Me.TabCargos.BackColor = System.Drawing.Color.White
        Me.TabCargos.Controls.Add(Me.MenuSumarioscargos1)
        Me.TabCargos.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabCargos.Location = New System.Drawing.Point(4, 22)
        Me.TabCargos.Name = "TabCargos"
        Me.TabCargos.Size = New System.Drawing.Size(992, 365)
        Me.TabCargos.TabIndex = 1
        Me.TabCargos.Text = "Cargos"
        '
        'MenuSumarioscargos1
        '
        Me.MenuSumarioscargos1.Anchor = CType(0,Global.Gizmox.WebGUI.Forms.AnchorStyles)
        Me.MenuSumarioscargos1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MenuSumarioscargos1.FK_Professor = 0
        Me.MenuSumarioscargos1.idCargo = 0
        Me.MenuSumarioscargos1.Location = New System.Drawing.Point(0, 0)
        Me.MenuSumarioscargos1.Name = "MenuSumarioscargos1"
        Me.MenuSumarioscargos1.Professor = Nothing
        Me.MenuSumarioscargos1.Size = New System.Drawing.Size(992, 365)
        Me.MenuSumarioscargos1.TabIndex = 0
        '
        'TabCronograma
        '
        Me.TabCronograma.BackColor = System.Drawing.Color.White
        Me.TabCronograma.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabCronograma.Location = New System.Drawing.Point(0, 0)
        Me.TabCronograma.Name = "TabCronograma"
        Me.TabCronograma.Size = New System.Drawing.Size(100, 100)
        Me.TabCronograma.TabIndex = 2
        Me.TabCronograma.Text = "Cronograma"
        '
        'MenuSumarios
        '
        Me.Controls.Add(Me.TabSumarios)
        Me.Size = New System.Drawing.Size(1000, 391)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents TabSumarios As Gizmox.WebGUI.Forms.TabControl
    Friend WithEvents TabAulas As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents TabCargos As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents MenuSumariosAulas1 As TelsaTra.MenuSumariosAulas
    Friend WithEvents MenuSumarioscargos1 As TelsaTra.MenuSumarioscargos
    Friend WithEvents TabCronograma As Gizmox.WebGUI.Forms.TabPage
End Class
