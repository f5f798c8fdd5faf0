<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JEscolhaRegimeEAverbamento
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Form Designer
    'It can be modified using the Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rbtPDF = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtDoc = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtPresencial = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtNaoPresencial = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtTodos = New Gizmox.WebGUI.Forms.RadioButton()
        Me.GroupBox1 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.cmbObs = New Gizmox.WebGUI.Forms.ComboBox()
        Me.btnSave = New Gizmox.WebGUI.Forms.Button()
        Me.rbtFaltou = New Gizmox.WebGUI.Forms.RadioButton()
        Me.RadioButton2 = New Gizmox.WebGUI.Forms.RadioButton()
        Dim GroupBox3 As Gizmox.WebGUI.Forms.GroupBox = New Gizmox.WebGUI.Forms.GroupBox()
        Dim GroupBox2 As Gizmox.WebGUI.Forms.GroupBox = New Gizmox.WebGUI.Forms.GroupBox()
        GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        GroupBox3.Controls.Add(Me.rbtPDF)
        GroupBox3.Controls.Add(Me.rbtDoc)
        GroupBox3.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.[Default]
        GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox3.ForeColor = System.Drawing.Color.Blue
        GroupBox3.Location = New System.Drawing.Point(9, 67)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New System.Drawing.Size(287, 53)
        GroupBox3.TabIndex = 4
        GroupBox3.TabStop = False
        GroupBox3.Text = "Formato"
        '
        'rbtPDF
        '
        Me.rbtPDF.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Empty)
        Me.rbtPDF.Checked = True
        Me.rbtPDF.ForeColor = System.Drawing.Color.Blue
        Me.rbtPDF.Location = New System.Drawing.Point(65, 19)
        Me.rbtPDF.Margin = New Gizmox.WebGUI.Forms.Padding(0, 5, 0, 0)
        Me.rbtPDF.Name = "rbtPDF"
        Me.rbtPDF.Size = New System.Drawing.Size(75, 24)
        Me.rbtPDF.TabIndex = 2
        Me.rbtPDF.Tag = "1"
        Me.rbtPDF.Text = "PDF"
        '
        'rbtDoc
        '
        Me.rbtDoc.ForeColor = System.Drawing.Color.Blue
        Me.rbtDoc.Location = New System.Drawing.Point(153, 19)
        Me.rbtDoc.Margin = New Gizmox.WebGUI.Forms.Padding(0, 5, 0, 0)
        Me.rbtDoc.Name = "rbtDoc"
        Me.rbtDoc.Size = New System.Drawing.Size(75, 24)
        Me.rbtDoc.TabIndex = 3
        Me.rbtDoc.Tag = "2"
        Me.rbtDoc.Text = "Word"
        '
        'rbtPresencial
        '
        Me.rbtPresencial.Checked = True
        Me.rbtPresencial.ForeColor = System.Drawing.Color.Blue
        Me.rbtPresencial.Location = New System.Drawing.Point(16, 20)
        Me.rbtPresencial.Name = "rbtPresencial"
        Me.rbtPresencial.Size = New System.Drawing.Size(75, 17)
        Me.rbtPresencial.TabIndex = 3
        Me.rbtPresencial.Text = "Presencial"
        '
        'rbtNaoPresencial
        '
        Me.rbtNaoPresencial.ForeColor = System.Drawing.Color.Blue
        Me.rbtNaoPresencial.Location = New System.Drawing.Point(107, 20)
        Me.rbtNaoPresencial.Name = "rbtNaoPresencial"
        Me.rbtNaoPresencial.Size = New System.Drawing.Size(98, 17)
        Me.rbtNaoPresencial.TabIndex = 3
        Me.rbtNaoPresencial.Text = "Não Presencial"
        '
        'rbtTodos
        '
        Me.rbtTodos.ForeColor = System.Drawing.Color.Blue
        Me.rbtTodos.Location = New System.Drawing.Point(217, 20)
        Me.rbtTodos.Name = "rbtTodos"
        Me.rbtTodos.Size = New System.Drawing.Size(62, 17)
        Me.rbtTodos.TabIndex = 3
        Me.rbtTodos.Text = "Todos"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtPresencial)
        Me.GroupBox1.Controls.Add(Me.rbtNaoPresencial)
        Me.GroupBox1.Controls.Add(Me.rbtTodos)
        Me.GroupBox1.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.[Default]
        Me.GroupBox1.Location = New System.Drawing.Point(9, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(287, 53)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Regime"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(9, 191)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 23)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Observações"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbObs
        '
        Me.cmbObs.AllowDrag = False
        Me.cmbObs.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbObs.FormattingEnabled = True
        Me.cmbObs.Location = New System.Drawing.Point(9, 214)
        Me.cmbObs.Name = "cmbObs"
        Me.cmbObs.Size = New System.Drawing.Size(287, 21)
        Me.cmbObs.TabIndex = 7
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.CustomTemplate = "BtImprime_Style"
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Blue
        Me.btnSave.Location = New System.Drawing.Point(273, 245)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(23, 25)
        Me.btnSave.TabIndex = 11
        Me.btnSave.Text = "I"
        '
        'rbtFaltou
        '
        Me.rbtFaltou.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Empty)
        Me.rbtFaltou.Checked = True
        Me.rbtFaltou.ForeColor = System.Drawing.Color.Blue
        Me.rbtFaltou.Location = New System.Drawing.Point(15, 19)
        Me.rbtFaltou.Margin = New Gizmox.WebGUI.Forms.Padding(0, 5, 0, 0)
        Me.rbtFaltou.Name = "rbtFaltou"
        Me.rbtFaltou.Size = New System.Drawing.Size(125, 24)
        Me.rbtFaltou.TabIndex = 2
        Me.rbtFaltou.Tag = "1"
        Me.rbtFaltou.Text = "Faltou"
        '
        'RadioButton2
        '
        Me.RadioButton2.ForeColor = System.Drawing.Color.Blue
        Me.RadioButton2.Location = New System.Drawing.Point(153, 19)
        Me.RadioButton2.Margin = New Gizmox.WebGUI.Forms.Padding(0, 5, 0, 0)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(125, 24)
        Me.RadioButton2.TabIndex = 3
        Me.RadioButton2.Tag = "2"
        Me.RadioButton2.Text = "Não aprovado"
        '
        'GroupBox2
        '
        GroupBox2.Controls.Add (Me.rbtFaltou)
        GroupBox2.Controls.Add (Me.RadioButton2)
        GroupBox2.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.[Default]
        GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox2.ForeColor = System.Drawing.Color.Blue
        GroupBox2.Location = New System.Drawing.Point(10, 125)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New System.Drawing.Size(287, 53)
        GroupBox2.TabIndex = 4
        GroupBox2.TabStop = False
        GroupBox2.Text  = "Situação a apresentar em caso de falta"
        '
        'JEscolhaRegimeEAverbamento
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add (GroupBox2)
        Me.Controls.Add (Me.btnSave)
        Me.Controls.Add (Me.cmbObs)
        Me.Controls.Add (Me.Label1)
        Me.Controls.Add (Me.GroupBox1)
        Me.Controls.Add (GroupBox3)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(307, 279)
        Me.Text = "SELECCIONAR REGIME E TIPO"
        GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rbtPresencial As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtNaoPresencial As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtTodos As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtPDF As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtDoc As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents GroupBox1 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents cmbObs As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents btnSave As Gizmox.WebGUI.Forms.Button
    Friend WithEvents rbtFaltou As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents RadioButton2 As Gizmox.WebGUI.Forms.RadioButton
End Class
