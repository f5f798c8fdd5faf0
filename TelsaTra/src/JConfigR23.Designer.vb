<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JConfigR23
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
        Dim GroupBox3 As Gizmox.WebGUI.Forms.GroupBox
        Me.rbtPDF = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtDoc = New Gizmox.WebGUI.Forms.RadioButton()
        Me.btnSave = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.cmbObs = New Gizmox.WebGUI.Forms.ComboBox()
        Me.rbtDT = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtOrgao = New Gizmox.WebGUI.Forms.RadioButton()
        Me.GroupBox2 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.ckbModulosEquiv = New Gizmox.WebGUI.Forms.CheckBox()
        Me.ckbTurma = New Gizmox.WebGUI.Forms.CheckBox()
        GroupBox3 = New Gizmox.WebGUI.Forms.GroupBox()
        GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        GroupBox3.Controls.Add(Me.rbtPDF)
        GroupBox3.Controls.Add(Me.rbtDoc)
        GroupBox3.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox3.ForeColor = System.Drawing.Color.Blue
        GroupBox3.Location = New System.Drawing.Point(9, 9)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New System.Drawing.Size(284, 47)
        GroupBox3.TabIndex = 4
        GroupBox3.TabStop = False
        GroupBox3.Text = "Formato"
        '
        'rbtPDF
        '
        Me.rbtPDF.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Empty)
        Me.rbtPDF.Checked = True
        Me.rbtPDF.ForeColor = System.Drawing.Color.Blue
        Me.rbtPDF.Location = New System.Drawing.Point(50, 18)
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
        Me.rbtDoc.Location = New System.Drawing.Point(153, 18)
        Me.rbtDoc.Margin = New Gizmox.WebGUI.Forms.Padding(0, 5, 0, 0)
        Me.rbtDoc.Name = "rbtDoc"
        Me.rbtDoc.Size = New System.Drawing.Size(75, 24)
        Me.rbtDoc.TabIndex = 3
        Me.rbtDoc.Tag = "2"
        Me.rbtDoc.Text = "Word"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.CustomTemplate = "BtImprime_Style"
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Blue
        Me.btnSave.Location = New System.Drawing.Point(270, 252)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(23, 25)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "I"
        Me.ToolTip1.SetToolTip(Me.btnSave, "Imprimir")
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(9, 200)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Observações"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbObs
        '
        Me.cmbObs.AllowDrag = False
        Me.cmbObs.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbObs.FormattingEnabled = True
        Me.cmbObs.Location = New System.Drawing.Point(9, 221)
        Me.cmbObs.Name = "cmbObs"
        Me.cmbObs.Size = New System.Drawing.Size(284, 21)
        Me.cmbObs.TabIndex = 7
        '
        'rbtDT
        '
        Me.rbtDT.Location = New System.Drawing.Point(50, 45)
        Me.rbtDT.Name = "rbtDT"
        Me.rbtDT.Size = New System.Drawing.Size(166, 17)
        Me.rbtDT.TabIndex = 0
        Me.rbtDT.Text = "Diretor de turma"
        '
        'rbtOrgao
        '
        Me.rbtOrgao.Checked = True
        Me.rbtOrgao.Location = New System.Drawing.Point(50, 23)
        Me.rbtOrgao.Name = "rbtOrgao"
        Me.rbtOrgao.Size = New System.Drawing.Size(166, 17)
        Me.rbtOrgao.TabIndex = 0
        Me.rbtOrgao.Text = "Orgão de gestão da escola"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtDT)
        Me.GroupBox2.Controls.Add(Me.rbtOrgao)
        Me.GroupBox2.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox2.Location = New System.Drawing.Point(9, 61)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(284, 73)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Assinatura"
        '
        'ckbModulosEquiv
        '
        Me.ckbModulosEquiv.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckbModulosEquiv.ForeColor = System.Drawing.Color.Blue
        Me.ckbModulosEquiv.Location = New System.Drawing.Point(59, 141)
        Me.ckbModulosEquiv.Name = "ckbModulosEquiv"
        Me.ckbModulosEquiv.Size = New System.Drawing.Size(185, 24)
        Me.ckbModulosEquiv.TabIndex = 3
        Me.ckbModulosEquiv.Text = "Indicar módulos de equivalência"
        '
        'ckbTurma
        '
        Me.ckbTurma.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckbTurma.ForeColor = System.Drawing.Color.Blue
        Me.ckbTurma.Location = New System.Drawing.Point(59, 170)
        Me.ckbTurma.Name = "ckbTurma"
        Me.ckbTurma.Size = New System.Drawing.Size(185, 24)
        Me.ckbTurma.TabIndex = 3
        Me.ckbTurma.Text = "Imprimir para toda a turma"
        '
        'JConfigR23
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.ckbTurma)
        Me.Controls.Add(Me.ckbModulosEquiv)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmbObs)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(GroupBox3)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(302, 288)
        Me.StartPosition = Gizmox.WebGUI.Forms.FormStartPosition.CenterScreen
        Me.Text = "OPÇÕES IMPRESSÃO"
        GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSave As Gizmox.WebGUI.Forms.Button
    Friend WithEvents rbtPDF As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtDoc As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents cmbObs As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents rbtDT As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtOrgao As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents GroupBox2 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents ckbModulosEquiv As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents ckbTurma As Gizmox.WebGUI.Forms.CheckBox
End Class
