<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JResultadosDaPesquisa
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
        Me.DGResultados = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtProcesso = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtNome = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtAno = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtTurma = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.SuspendLayout()
        '
        'DGResultados
        '
        Me.dgtProcesso.HeaderText = "Processo"
        Me.dgtProcesso.Name = "dgtProcesso"
        Me.dgtProcesso.ReadOnly = True
        Me.dgtNome.HeaderText = "Nome"
        Me.dgtNome.Name = "dgtNome"
        Me.dgtNome.ReadOnly = True
        Me.dgtNome.DefaultCellStyle.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.dgtNome.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgtAno.HeaderText = "Ano"
        Me.dgtAno.Name = "dgtAno"
        Me.dgtAno.ReadOnly = True
        Me.dgtTurma.HeaderText = "Turma"
        Me.dgtTurma.Name = "dgtTurma"
        Me.dgtTurma.ReadOnly = True
        Me.DGResultados.AllowUserToAddRows = False
        Me.DGResultados.AllowUserToDeleteRows = False
        Me.DGResultados.RowHeadersVisible = False
        Me.DGResultados.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtProcesso, Me.dgtNome, Me.dgtAno, Me.dgtTurma})
        Me.DGResultados.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGResultados.Name = "DGResultados"
        '
        'JResultadosDaPesquisa
        '
        Me.Controls.Add(Me.DGResultados)
        Me.Size = New System.Drawing.Size(520, 360)
        Me.Text = "Resultados da Pesquisa"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DGResultados As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtProcesso As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtNome As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtAno As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtTurma As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
End Class
