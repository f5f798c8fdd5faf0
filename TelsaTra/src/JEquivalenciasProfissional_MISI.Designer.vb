<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JEquivalenciasProfissional_MISI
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
        Me.DGEquivalencias = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtDisciplina = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtCodigoME = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtParametro = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.BtGravar = New Gizmox.WebGUI.Forms.Button()
        Me.SuspendLayout()
        '
        'DGEquivalencias
        '
        Me.dgtDisciplina.HeaderText = "Disciplina"
        Me.dgtDisciplina.Name = "dgtDisciplina"
        Me.dgtDisciplina.ReadOnly = True
        Me.dgtCodigoME.HeaderText = "Código ME"
        Me.dgtCodigoME.Name = "dgtCodigoME"
        Me.dgtParametro.HeaderText = "Parâmetro"
        Me.dgtParametro.Name = "dgtParametro"
        Me.DGEquivalencias.AllowUserToAddRows = False
        Me.DGEquivalencias.AllowUserToDeleteRows = False
        Me.DGEquivalencias.RowHeadersVisible = False
        Me.DGEquivalencias.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtDisciplina, Me.dgtCodigoME, Me.dgtParametro})
        Me.DGEquivalencias.Location = New System.Drawing.Point(10, 10)
        Me.DGEquivalencias.Size = New System.Drawing.Size(535, 345)
        Me.DGEquivalencias.Name = "DGEquivalencias"
        '
        'BtGravar
        '
        Me.BtGravar.Location = New System.Drawing.Point(445, 365)
        Me.BtGravar.Size = New System.Drawing.Size(100, 21)
        Me.BtGravar.Name = "BtGravar"
        Me.BtGravar.Text = "Gravar"
        '
        'JEquivalenciasProfissional_MISI
        '
        Me.Controls.Add(Me.BtGravar)
        Me.Controls.Add(Me.DGEquivalencias)
        Me.Size = New System.Drawing.Size(560, 400)
        Me.Text = "Equivalências MISI"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DGEquivalencias As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtDisciplina As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtCodigoME As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtParametro As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtGravar As Gizmox.WebGUI.Forms.Button
End Class
