<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegistoSumarioCargo
    Inherits Gizmox.WebGUI.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.pnlBotoes = New Gizmox.WebGUI.Forms.Panel()
        Me.lblCargo = New Gizmox.WebGUI.Forms.Label()
        Me.BtNovo = New Gizmox.WebGUI.Forms.Button()
        Me.DGSumarios = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtData = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtTipo = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtSumario = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.SuspendLayout()
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.pnlBotoes.Size = New System.Drawing.Size(570, 28)
        Me.pnlBotoes.Name = "pnlBotoes"
        '
        'lblCargo
        '
        Me.lblCargo.Location = New System.Drawing.Point(3, 4)
        Me.lblCargo.Size = New System.Drawing.Size(400, 20)
        Me.lblCargo.Name = "lblCargo"
        Me.lblCargo.Text = ""
        '
        'BtNovo
        '
        Me.BtNovo.Location = New System.Drawing.Point(540, 3)
        Me.BtNovo.Size = New System.Drawing.Size(23, 21)
        Me.BtNovo.Name = "BtNovo"
        Me.BtNovo.Text = "+"
        Me.ToolTip1.SetToolTip(Me.BtNovo, "Novo Sumário")
        '
        'DGSumarios
        '
        Me.dgtData.HeaderText = "Data"
        Me.dgtData.Name = "dgtData"
        Me.dgtData.ReadOnly = True
        Me.dgtTipo.HeaderText = "Tipo"
        Me.dgtTipo.Name = "dgtTipo"
        Me.dgtTipo.ReadOnly = True
        Me.dgtSumario.HeaderText = "Sumário"
        Me.dgtSumario.Name = "dgtSumario"
        Me.dgtSumario.ReadOnly = True
        Me.DGSumarios.AllowUserToAddRows = False
        Me.DGSumarios.AllowUserToDeleteRows = False
        Me.DGSumarios.RowHeadersVisible = False
        Me.DGSumarios.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtData, Me.dgtTipo, Me.dgtSumario})
        Me.DGSumarios.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGSumarios.Name = "DGSumarios"
        '
        'RegistoSumarioCargo
        '
        Me.pnlBotoes.Controls.Add(Me.BtNovo)
        Me.pnlBotoes.Controls.Add(Me.lblCargo)
        Me.Controls.Add(Me.DGSumarios)
        Me.Controls.Add(Me.pnlBotoes)
        Me.Size = New System.Drawing.Size(570, 356)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents pnlBotoes As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents lblCargo As Gizmox.WebGUI.Forms.Label
    Friend WithEvents BtNovo As Gizmox.WebGUI.Forms.Button
    Friend WithEvents DGSumarios As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtData As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtTipo As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtSumario As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
End Class
