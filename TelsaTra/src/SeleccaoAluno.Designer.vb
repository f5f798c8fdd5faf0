<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SeleccaoAluno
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
        Me.DGAlunos = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtNumero = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtNome = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtIdade = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtSituacao = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtProcesso = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.SuspendLayout()
        '
        'DGAlunos
        '
        Me.dgtNumero.HeaderText = "Nº"
        Me.dgtNumero.Name = "dgtNumero"
        Me.dgtNumero.ReadOnly = True
        Me.dgtNome.HeaderText = "Nome"
        Me.dgtNome.Name = "dgtNome"
        Me.dgtNome.ReadOnly = True
        Me.dgtIdade.HeaderText = "Idade"
        Me.dgtIdade.Name = "dgtIdade"
        Me.dgtIdade.ReadOnly = True
        Me.dgtSituacao.HeaderText = "Sit."
        Me.dgtSituacao.Name = "dgtSituacao"
        Me.dgtSituacao.ReadOnly = True
        Me.dgtProcesso.HeaderText = "Proc."
        Me.dgtProcesso.Name = "dgtProcesso"
        Me.dgtProcesso.ReadOnly = True
        Me.DGAlunos.AllowUserToAddRows = False
        Me.DGAlunos.AllowUserToDeleteRows = False
        Me.DGAlunos.RowHeadersVisible = False
        Me.DGAlunos.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtNumero, Me.dgtNome, Me.dgtIdade, Me.dgtSituacao, Me.dgtProcesso})
        Me.DGAlunos.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGAlunos.Name = "DGAlunos"
        '
        'SeleccaoAluno
        '
        Me.Controls.Add(Me.DGAlunos)
        Me.Size = New System.Drawing.Size(319, 353)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DGAlunos As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtNumero As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtNome As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtIdade As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtSituacao As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtProcesso As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
End Class
