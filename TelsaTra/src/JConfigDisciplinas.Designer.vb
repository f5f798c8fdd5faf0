<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JConfigDisciplinas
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
        Me.DGDisciplinas = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgcAtiva = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtDisciplina = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.BtGravar = New Gizmox.WebGUI.Forms.Button()
        Me.SuspendLayout()
        '
        'DGDisciplinas
        '
        Me.dgcAtiva.HeaderText = "Ativa"
        Me.dgcAtiva.Name = "dgcAtiva"
        Me.dgtDisciplina.HeaderText = "Disciplina"
        Me.dgtDisciplina.Name = "dgtDisciplina"
        Me.dgtDisciplina.ReadOnly = True
        Me.DGDisciplinas.AllowUserToAddRows = False
        Me.DGDisciplinas.AllowUserToDeleteRows = False
        Me.DGDisciplinas.RowHeadersVisible = False
        Me.DGDisciplinas.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgcAtiva, Me.dgtDisciplina})
        Me.DGDisciplinas.Location = New System.Drawing.Point(10, 10)
        Me.DGDisciplinas.Size = New System.Drawing.Size(455, 285)
        Me.DGDisciplinas.Name = "DGDisciplinas"
        '
        'BtGravar
        '
        Me.BtGravar.Location = New System.Drawing.Point(365, 305)
        Me.BtGravar.Size = New System.Drawing.Size(100, 21)
        Me.BtGravar.Name = "BtGravar"
        Me.BtGravar.Text = "Gravar"
        '
        'JConfigDisciplinas
        '
        Me.Controls.Add(Me.BtGravar)
        Me.Controls.Add(Me.DGDisciplinas)
        Me.Size = New System.Drawing.Size(480, 340)
        Me.Text = "Configurar Disciplinas"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DGDisciplinas As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgcAtiva As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgtDisciplina As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtGravar As Gizmox.WebGUI.Forms.Button
End Class
