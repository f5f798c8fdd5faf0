<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JShowErros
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JShowErros))
        Me.DG = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtAluno = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtDisciplina = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtNota = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.ckbApaga = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.Button1 = New Gizmox.WebGUI.Forms.Button()
        Me.CheckBox1 = New Gizmox.WebGUI.Forms.CheckBox()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG
        '
        Me.DG.AllowDrag = False
        Me.DG.AllowDragTargetsPropagation = False
        Me.DG.AllowUserToAddRows = False
        Me.DG.AllowUserToDeleteRows = False
        Me.DG.AllowUserToResizeColumns = False
        Me.DG.AllowUserToResizeRows = False
        Me.DG.ColumnHeadersHeightSizeMode = Gizmox.WebGUI.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtAluno, Me.dgtDisciplina, Me.dgtNota, Me.ckbApaga})
        Me.DG.Location = New System.Drawing.Point(9, 96)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DG.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DG.Size = New System.Drawing.Size(574, 311)
        Me.DG.TabIndex = 0
        Me.DG.UseInternalPaging = False
        '
        'dgtAluno
        '
        Me.dgtAluno.HeaderText = "Aluno"
        Me.dgtAluno.Name = "dgtAluno"
        Me.dgtAluno.Width = 278
        '
        'dgtDisciplina
        '
        Me.dgtDisciplina.HeaderText = "Disciplina/Módulos"
        Me.dgtDisciplina.Name = "dgtDisciplina"
        Me.dgtDisciplina.Width = 200
        '
        'dgtNota
        '
        Me.dgtNota.HeaderText = "Nota"
        Me.dgtNota.Name = "dgtNota"
        Me.dgtNota.Width = 50
        '
        'ckbApaga
        '
        Me.ckbApaga.HeaderText = "A"
        Me.ckbApaga.Name = "ckbApaga"
        Me.ckbApaga.ToolTipText = "Apagar"
        Me.ckbApaga.Width = 25
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(574, 87)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(508, 412)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Apagar"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(377, 416)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(105, 17)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "Selecionar todos"
        '
        'JShowErros
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DG)
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Size = New System.Drawing.Size(592, 444)
        Me.Text = "Possíveis inscrições erradas"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DG As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtAluno As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtDisciplina As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtNota As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ckbApaga As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents Button1 As Gizmox.WebGUI.Forms.Button
    Friend WithEvents CheckBox1 As Gizmox.WebGUI.Forms.CheckBox
End Class
