<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JConfiguraImpR17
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
        Me.lblDisciplina = New Gizmox.WebGUI.Forms.Label()
        Me.cmbDisciplina = New Gizmox.WebGUI.Forms.ComboBox()
        Me.lblPeriodo = New Gizmox.WebGUI.Forms.Label()
        Me.cmbPeriodo = New Gizmox.WebGUI.Forms.ComboBox()
        Me.lblSituacoes = New Gizmox.WebGUI.Forms.Label()
        Me.clbSituacoes = New Gizmox.WebGUI.Forms.CheckedListBox()
        Me.ckbTurma = New Gizmox.WebGUI.Forms.CheckBox()
        Me.ckbNegativas = New Gizmox.WebGUI.Forms.CheckBox()
        Me.ckbFaltas = New Gizmox.WebGUI.Forms.CheckBox()
        Me.BtImprimir = New Gizmox.WebGUI.Forms.Button()
        Me.SuspendLayout()
        '
        'lblDisciplina
        '
        Me.lblDisciplina.Location = New System.Drawing.Point(10, 10)
        Me.lblDisciplina.Size = New System.Drawing.Size(90, 20)
        Me.lblDisciplina.Name = "lblDisciplina"
        Me.lblDisciplina.Text = "Disciplina:"
        '
        'cmbDisciplina
        '
        Me.cmbDisciplina.Location = New System.Drawing.Point(105, 10)
        Me.cmbDisciplina.Size = New System.Drawing.Size(300, 21)
        Me.cmbDisciplina.Name = "cmbDisciplina"
        '
        'lblPeriodo
        '
        Me.lblPeriodo.Location = New System.Drawing.Point(10, 40)
        Me.lblPeriodo.Size = New System.Drawing.Size(90, 20)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Text = "Período:"
        '
        'cmbPeriodo
        '
        Me.cmbPeriodo.Location = New System.Drawing.Point(105, 40)
        Me.cmbPeriodo.Size = New System.Drawing.Size(100, 21)
        Me.cmbPeriodo.Name = "cmbPeriodo"
        '
        'lblSituacoes
        '
        Me.lblSituacoes.Location = New System.Drawing.Point(10, 70)
        Me.lblSituacoes.Size = New System.Drawing.Size(90, 20)
        Me.lblSituacoes.Name = "lblSituacoes"
        Me.lblSituacoes.Text = "Situações:"
        '
        'clbSituacoes
        '
        Me.clbSituacoes.Location = New System.Drawing.Point(105, 70)
        Me.clbSituacoes.Size = New System.Drawing.Size(300, 130)
        Me.clbSituacoes.Name = "clbSituacoes"
        '
        'ckbTurma
        '
        Me.ckbTurma.Location = New System.Drawing.Point(105, 210)
        Me.ckbTurma.Size = New System.Drawing.Size(300, 20)
        Me.ckbTurma.Name = "ckbTurma"
        Me.ckbTurma.Text = "Só os alunos da turma"
        Me.ckbTurma.Checked = True
        '
        'ckbNegativas
        '
        Me.ckbNegativas.Location = New System.Drawing.Point(105, 235)
        Me.ckbNegativas.Size = New System.Drawing.Size(300, 20)
        Me.ckbNegativas.Name = "ckbNegativas"
        Me.ckbNegativas.Text = "Só os alunos com negativas"
        '
        'ckbFaltas
        '
        Me.ckbFaltas.Location = New System.Drawing.Point(105, 260)
        Me.ckbFaltas.Size = New System.Drawing.Size(300, 20)
        Me.ckbFaltas.Name = "ckbFaltas"
        Me.ckbFaltas.Text = "Com faltas"
        Me.ckbFaltas.Checked = True
        '
        'BtImprimir
        '
        Me.BtImprimir.Location = New System.Drawing.Point(305, 290)
        Me.BtImprimir.Size = New System.Drawing.Size(100, 21)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Text = "Imprimir"
        '
        'JConfiguraImpR17
        '
        Me.Controls.Add(Me.BtImprimir)
        Me.Controls.Add(Me.ckbFaltas)
        Me.Controls.Add(Me.ckbNegativas)
        Me.Controls.Add(Me.ckbTurma)
        Me.Controls.Add(Me.clbSituacoes)
        Me.Controls.Add(Me.lblSituacoes)
        Me.Controls.Add(Me.cmbPeriodo)
        Me.Controls.Add(Me.lblPeriodo)
        Me.Controls.Add(Me.cmbDisciplina)
        Me.Controls.Add(Me.lblDisciplina)
        Me.Size = New System.Drawing.Size(420, 330)
        Me.Text = "Pauta de Avaliação"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblDisciplina As Gizmox.WebGUI.Forms.Label
    Friend WithEvents cmbDisciplina As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents lblPeriodo As Gizmox.WebGUI.Forms.Label
    Friend WithEvents cmbPeriodo As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents lblSituacoes As Gizmox.WebGUI.Forms.Label
    Friend WithEvents clbSituacoes As Gizmox.WebGUI.Forms.CheckedListBox
    Friend WithEvents ckbTurma As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents ckbNegativas As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents ckbFaltas As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents BtImprimir As Gizmox.WebGUI.Forms.Button
End Class
