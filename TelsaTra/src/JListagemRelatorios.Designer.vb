<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JListagemRelatorios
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
        Me.DGRelatorios = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtCodigo = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtDescricao = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.SuspendLayout()
        '
        'DGRelatorios
        '
        Me.dgtCodigo.HeaderText = "Relatório"
        Me.dgtCodigo.Name = "dgtCodigo"
        Me.dgtCodigo.ReadOnly = True
        Me.dgtDescricao.HeaderText = "Descrição"
        Me.dgtDescricao.Name = "dgtDescricao"
        Me.dgtDescricao.ReadOnly = True
        Me.DGRelatorios.AllowUserToAddRows = False
        Me.DGRelatorios.AllowUserToDeleteRows = False
        Me.DGRelatorios.RowHeadersVisible = False
        Me.DGRelatorios.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtCodigo, Me.dgtDescricao})
        Me.DGRelatorios.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGRelatorios.Name = "DGRelatorios"
        '
        'JListagemRelatorios
        '
        Me.Controls.Add(Me.DGRelatorios)
        Me.Size = New System.Drawing.Size(480, 340)
        Me.Text = "Relatórios"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DGRelatorios As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtCodigo As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtDescricao As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
End Class
