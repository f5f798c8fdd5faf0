<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JListaDocentes
    Inherits GalmelioMais.Core.Web.FormBase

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
        Me.DGDocentes = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgcEscolhido = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtNome = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtEmail = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.BtOK = New Gizmox.WebGUI.Forms.Button()
        Me.SuspendLayout()
        '
        'DGDocentes
        '
        Me.dgcEscolhido.HeaderText = ""
        Me.dgcEscolhido.Name = "dgcEscolhido"
        Me.dgtNome.HeaderText = "Nome"
        Me.dgtNome.Name = "dgtNome"
        Me.dgtNome.ReadOnly = True
        Me.dgtEmail.HeaderText = "Email"
        Me.dgtEmail.Name = "dgtEmail"
        Me.dgtEmail.ReadOnly = True
        Me.DGDocentes.AllowUserToAddRows = False
        Me.DGDocentes.AllowUserToDeleteRows = False
        Me.DGDocentes.RowHeadersVisible = False
        Me.DGDocentes.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgcEscolhido, Me.dgtNome, Me.dgtEmail})
        Me.DGDocentes.Location = New System.Drawing.Point(10, 10)
        Me.DGDocentes.Size = New System.Drawing.Size(455, 345)
        Me.DGDocentes.Name = "DGDocentes"
        '
        'BtOK
        '
        Me.BtOK.Location = New System.Drawing.Point(365, 365)
        Me.BtOK.Size = New System.Drawing.Size(100, 21)
        Me.BtOK.Name = "BtOK"
        Me.BtOK.Text = "OK"
        '
        'JListaDocentes
        '
        Me.Controls.Add(Me.BtOK)
        Me.Controls.Add(Me.DGDocentes)
        Me.Size = New System.Drawing.Size(480, 400)
        Me.Text = "Docentes"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DGDocentes As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgcEscolhido As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgtNome As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtEmail As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtOK As Gizmox.WebGUI.Forms.Button
End Class
