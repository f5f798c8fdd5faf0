<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SeleccaoDisciplinaAulas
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
        Me.lblTurma = New Gizmox.WebGUI.Forms.Label()
        Me.DGDisciplinas = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtDisciplina = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.SuspendLayout()
        '
        'lblTurma
        '
        Me.lblTurma.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.lblTurma.Size = New System.Drawing.Size(240, 20)
        Me.lblTurma.Name = "lblTurma"
        '
        'DGDisciplinas
        '
        Me.dgtDisciplina.HeaderText = "Disciplina"
        Me.dgtDisciplina.Name = "dgtDisciplina"
        Me.dgtDisciplina.ReadOnly = True
        Me.DGDisciplinas.AllowUserToAddRows = False
        Me.DGDisciplinas.AllowUserToDeleteRows = False
        Me.DGDisciplinas.RowHeadersVisible = False
        Me.DGDisciplinas.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtDisciplina})
        Me.DGDisciplinas.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGDisciplinas.Name = "DGDisciplinas"
        '
        'SeleccaoDisciplinaAulas
        '
        Me.Controls.Add(Me.DGDisciplinas)
        Me.Controls.Add(Me.lblTurma)
        Me.Size = New System.Drawing.Size(240, 356)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTurma As Gizmox.WebGUI.Forms.Label
    Friend WithEvents DGDisciplinas As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtDisciplina As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
End Class
