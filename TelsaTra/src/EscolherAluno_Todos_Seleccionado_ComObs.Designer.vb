<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EscolherAluno_Todos_Seleccionado_ComObs
    Inherits GalmelioMais.Core.Web.FormBase

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BtImprimir = New Gizmox.WebGUI.Forms.Button()
        Me.CkbAlunoSeleccionado = New Gizmox.WebGUI.Forms.RadioButton()
        Me.CkbTodosAlunos = New Gizmox.WebGUI.Forms.RadioButton()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.cmbObs = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.SuspendLayout()
        '
        'BtImprimir
        '
        Me.BtImprimir.BackColor = System.Drawing.Color.White
        Me.BtImprimir.CustomTemplate = "BtImprime_Style"
        Me.BtImprimir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtImprimir.ForeColor = System.Drawing.Color.Blue
        Me.BtImprimir.Location = New System.Drawing.Point(303, 96)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Size = New System.Drawing.Size(23, 25)
        Me.BtImprimir.TabIndex = 0
        Me.BtImprimir.Text = "I"
        Me.ToolTip1.SetToolTip(Me.BtImprimir, "Imprimir")
        '
        'CkbAlunoSeleccionado
        '
        Me.CkbAlunoSeleccionado.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CkbAlunoSeleccionado.ForeColor = System.Drawing.Color.Blue
        Me.CkbAlunoSeleccionado.Location = New System.Drawing.Point(9, 13)
        Me.CkbAlunoSeleccionado.Name = "CkbAlunoSeleccionado"
        Me.CkbAlunoSeleccionado.Size = New System.Drawing.Size(144, 24)
        Me.CkbAlunoSeleccionado.TabIndex = 3
        Me.CkbAlunoSeleccionado.Text = "Aluno seleccionado"
        '
        'CkbTodosAlunos
        '
        Me.CkbTodosAlunos.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CkbTodosAlunos.ForeColor = System.Drawing.Color.Blue
        Me.CkbTodosAlunos.Location = New System.Drawing.Point(9, 42)
        Me.CkbTodosAlunos.Name = "CkbTodosAlunos"
        Me.CkbTodosAlunos.Size = New System.Drawing.Size(144, 24)
        Me.CkbTodosAlunos.TabIndex = 4
        Me.CkbTodosAlunos.Text = "Todos os alunos"
        '
        'cmbObs
        '
        Me.cmbObs.AllowDrag = False
        Me.cmbObs.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbObs.FormattingEnabled = True
        Me.cmbObs.Location = New System.Drawing.Point(9, 99)
        Me.cmbObs.Name = "cmbObs"
        Me.cmbObs.Size = New System.Drawing.Size(284, 21)
        Me.cmbObs.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(9, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Observações"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EscolherAluno_Todos_Seleccionado_ComObs
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbObs)
        Me.Controls.Add(Me.BtImprimir)
        Me.Controls.Add(Me.CkbTodosAlunos)
        Me.Controls.Add(Me.CkbAlunoSeleccionado)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(338, 132)
        Me.Text = "SELECCIONAR DADOS PARA A IMPRESSÃO"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtImprimir As Gizmox.WebGUI.Forms.Button
    Friend WithEvents CkbAlunoSeleccionado As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents CkbTodosAlunos As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents cmbObs As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
End Class
