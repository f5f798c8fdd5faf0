<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AreaDocente_MenuPercurso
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
        Me.SeleccaoAluno1 = New TelsaTra.SeleccaoAluno()
        Me.DGPercurso = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtAnoLectivo = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtNivel = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtAnoEscolar = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtEscola = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtTransita = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.SuspendLayout()
        '
        'SeleccaoAluno1
        '
        Me.SeleccaoAluno1.Dock = Gizmox.WebGUI.Forms.DockStyle.Left
        Me.SeleccaoAluno1.Size = New System.Drawing.Size(319, 365)
        Me.SeleccaoAluno1.Name = "SeleccaoAluno1"
        '
        'DGPercurso
        '
        Me.dgtAnoLectivo.HeaderText = "Ano Lectivo"
        Me.dgtAnoLectivo.Name = "dgtAnoLectivo"
        Me.dgtAnoLectivo.ReadOnly = True
        Me.dgtNivel.HeaderText = "Nível"
        Me.dgtNivel.Name = "dgtNivel"
        Me.dgtNivel.ReadOnly = True
        Me.dgtAnoEscolar.HeaderText = "Ano"
        Me.dgtAnoEscolar.Name = "dgtAnoEscolar"
        Me.dgtAnoEscolar.ReadOnly = True
        Me.dgtEscola.HeaderText = "Escola"
        Me.dgtEscola.Name = "dgtEscola"
        Me.dgtEscola.ReadOnly = True
        Me.dgtTransita.HeaderText = "Transita"
        Me.dgtTransita.Name = "dgtTransita"
        Me.dgtTransita.ReadOnly = True
        Me.DGPercurso.AllowUserToAddRows = False
        Me.DGPercurso.AllowUserToDeleteRows = False
        Me.DGPercurso.RowHeadersVisible = False
        Me.DGPercurso.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtAnoLectivo, Me.dgtNivel, Me.dgtAnoEscolar, Me.dgtEscola, Me.dgtTransita})
        Me.DGPercurso.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGPercurso.Name = "DGPercurso"
        '
        'AreaDocente_MenuPercurso
        '
        Me.Controls.Add(Me.DGPercurso)
        Me.Controls.Add(Me.SeleccaoAluno1)
        Me.Size = New System.Drawing.Size(992, 365)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SeleccaoAluno1 As TelsaTra.SeleccaoAluno
    Friend WithEvents DGPercurso As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtAnoLectivo As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtNivel As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtAnoEscolar As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtEscola As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtTransita As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
End Class
