<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EscolherAluno_Todos_Seleccionado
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
        Me.CkbAlunoSeleccionado = New Gizmox.WebGUI.Forms.RadioButton()
        Me.CkbTodosAlunos = New Gizmox.WebGUI.Forms.RadioButton()
        Me.BtImprimir = New Gizmox.WebGUI.Forms.Button()
        Me.SuspendLayout()
        '
        'CkbAlunoSeleccionado
        '
        Me.CkbAlunoSeleccionado.Location = New System.Drawing.Point(10, 10)
        Me.CkbAlunoSeleccionado.Size = New System.Drawing.Size(230, 20)
        Me.CkbAlunoSeleccionado.Name = "CkbAlunoSeleccionado"
        Me.CkbAlunoSeleccionado.Text = "Aluno seleccionado"
        Me.CkbAlunoSeleccionado.Checked = True
        '
        'CkbTodosAlunos
        '
        Me.CkbTodosAlunos.Location = New System.Drawing.Point(10, 35)
        Me.CkbTodosAlunos.Size = New System.Drawing.Size(230, 20)
        Me.CkbTodosAlunos.Name = "CkbTodosAlunos"
        Me.CkbTodosAlunos.Text = "Todos os alunos da turma"
        '
        'BtImprimir
        '
        Me.BtImprimir.Location = New System.Drawing.Point(145, 70)
        Me.BtImprimir.Size = New System.Drawing.Size(100, 21)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Text = "Imprimir"
        '
        'EscolherAluno_Todos_Seleccionado
        '
        Me.Controls.Add(Me.BtImprimir)
        Me.Controls.Add(Me.CkbTodosAlunos)
        Me.Controls.Add(Me.CkbAlunoSeleccionado)
        Me.Size = New System.Drawing.Size(260, 110)
        Me.Text = "Imprimir"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CkbAlunoSeleccionado As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents CkbTodosAlunos As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents BtImprimir As Gizmox.WebGUI.Forms.Button
End Class
