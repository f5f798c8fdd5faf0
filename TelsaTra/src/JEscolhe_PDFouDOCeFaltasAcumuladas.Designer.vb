<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JEscolhe_PDFouDOCeFaltasAcumuladas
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
        Dim GroupBox1 As Gizmox.WebGUI.Forms.GroupBox
        Dim GroupBox2 As Gizmox.WebGUI.Forms.GroupBox
        Me.rbtPDF = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtDoc = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtAcumulado = New Gizmox.WebGUI.Forms.RadioButton()
        Me.RadioButton2 = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbt3p = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbt2p = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbt1p = New Gizmox.WebGUI.Forms.RadioButton()
        Me.btnSave = New Gizmox.WebGUI.Forms.Button()
        Me.ckbPresenciais = New Gizmox.WebGUI.Forms.CheckBox()
        Me.ckbNImpEquivalencias = New Gizmox.WebGUI.Forms.CheckBox()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.cmbObs = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.ckbComFaltas = New Gizmox.WebGUI.Forms.CheckBox()
        GroupBox3 = New Gizmox.WebGUI.Forms.GroupBox()
        GroupBox1 = New Gizmox.WebGUI.Forms.GroupBox()
        GroupBox2 = New Gizmox.WebGUI.Forms.GroupBox()
        GroupBox3.SuspendLayout()
        GroupBox1.SuspendLayout()
        GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        GroupBox3.Controls.Add(Me.rbtPDF)
        GroupBox3.Controls.Add(Me.rbtDoc)
        GroupBox3.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox3.ForeColor = System.Drawing.Color.Blue
        GroupBox3.Location = New System.Drawing.Point(9, 9)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New System.Drawing.Size(268, 60)
        GroupBox3.TabIndex = 4
        GroupBox3.TabStop = False
        GroupBox3.Text = "Formato"
        '
        'rbtPDF
        '
        Me.rbtPDF.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Empty)
        Me.rbtPDF.Checked = True
        Me.rbtPDF.ForeColor = System.Drawing.Color.Blue
        Me.rbtPDF.Location = New System.Drawing.Point(53, 24)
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
        Me.rbtDoc.Location = New System.Drawing.Point(156, 24)
        Me.rbtDoc.Margin = New Gizmox.WebGUI.Forms.Padding(0, 5, 0, 0)
        Me.rbtDoc.Name = "rbtDoc"
        Me.rbtDoc.Size = New System.Drawing.Size(75, 24)
        Me.rbtDoc.TabIndex = 3
        Me.rbtDoc.Tag = "2"
        Me.rbtDoc.Text = "Word"
        '
        'GroupBox1
        '
        GroupBox1.Controls.Add(Me.rbtAcumulado)
        GroupBox1.Controls.Add(Me.RadioButton2)
        GroupBox1.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox1.ForeColor = System.Drawing.Color.Blue
        GroupBox1.Location = New System.Drawing.Point(9, 74)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New System.Drawing.Size(268, 60)
        GroupBox1.TabIndex = 4
        GroupBox1.TabStop = False
        GroupBox1.Text = "Faltas Acumuladas"
        '
        'rbtAcumulado
        '
        Me.rbtAcumulado.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Empty)
        Me.rbtAcumulado.ForeColor = System.Drawing.Color.Blue
        Me.rbtAcumulado.Location = New System.Drawing.Point(53, 24)
        Me.rbtAcumulado.Margin = New Gizmox.WebGUI.Forms.Padding(0, 5, 0, 0)
        Me.rbtAcumulado.Name = "rbtAcumulado"
        Me.rbtAcumulado.Size = New System.Drawing.Size(75, 24)
        Me.rbtAcumulado.TabIndex = 2
        Me.rbtAcumulado.Tag = "1"
        Me.rbtAcumulado.Text = "Sim"
        '
        'RadioButton2
        '
        Me.RadioButton2.Checked = True
        Me.RadioButton2.ForeColor = System.Drawing.Color.Blue
        Me.RadioButton2.Location = New System.Drawing.Point(156, 24)
        Me.RadioButton2.Margin = New Gizmox.WebGUI.Forms.Padding(0, 5, 0, 0)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(75, 24)
        Me.RadioButton2.TabIndex = 3
        Me.RadioButton2.Tag = "2"
        Me.RadioButton2.Text = "Não"
        '
        'GroupBox2
        '
        GroupBox2.Controls.Add(Me.rbt3p)
        GroupBox2.Controls.Add(Me.rbt2p)
        GroupBox2.Controls.Add(Me.rbt1p)
        GroupBox2.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox2.ForeColor = System.Drawing.Color.Blue
        GroupBox2.Location = New System.Drawing.Point(9, 139)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New System.Drawing.Size(268, 60)
        GroupBox2.TabIndex = 4
        GroupBox2.TabStop = False
        GroupBox2.Text = "Período"
        '
        'rbt3p
        '
        Me.rbt3p.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Empty)
        Me.rbt3p.ForeColor = System.Drawing.Color.Blue
        Me.rbt3p.Location = New System.Drawing.Point(184, 24)
        Me.rbt3p.Margin = New Gizmox.WebGUI.Forms.Padding(0, 5, 0, 0)
        Me.rbt3p.Name = "rbt3p"
        Me.rbt3p.Size = New System.Drawing.Size(75, 24)
        Me.rbt3p.TabIndex = 2
        Me.rbt3p.Tag = "1"
        Me.rbt3p.Text = "3º P"
        '
        'rbt2p
        '
        Me.rbt2p.Checked = True
        Me.rbt2p.ForeColor = System.Drawing.Color.Blue
        Me.rbt2p.Location = New System.Drawing.Point(109, 24)
        Me.rbt2p.Margin = New Gizmox.WebGUI.Forms.Padding(0, 5, 0, 0)
        Me.rbt2p.Name = "rbt2p"
        Me.rbt2p.Size = New System.Drawing.Size(75, 24)
        Me.rbt2p.TabIndex = 3
        Me.rbt2p.Tag = "2"
        Me.rbt2p.Text = "2º P"
        '
        'rbt1p
        '
        Me.rbt1p.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Empty)
        Me.rbt1p.ForeColor = System.Drawing.Color.Blue
        Me.rbt1p.Location = New System.Drawing.Point(34, 24)
        Me.rbt1p.Margin = New Gizmox.WebGUI.Forms.Padding(0, 5, 0, 0)
        Me.rbt1p.Name = "rbt1p"
        Me.rbt1p.Size = New System.Drawing.Size(75, 24)
        Me.rbt1p.TabIndex = 2
        Me.rbt1p.Tag = "1"
        Me.rbt1p.Text = "1º P"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Bottom Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.CustomTemplate = "BtImprime_Style"
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Blue
        Me.btnSave.Location = New System.Drawing.Point(254, 352)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(23, 25)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "I"
        Me.ToolTip1.SetToolTip(Me.btnSave, "Imprimir")
        '
        'ckbPresenciais
        '
        Me.ckbPresenciais.AutoSize = True
        Me.ckbPresenciais.ForeColor = System.Drawing.Color.Blue
        Me.ckbPresenciais.Location = New System.Drawing.Point(43, 207)
        Me.ckbPresenciais.Name = "ckbPresenciais"
        Me.ckbPresenciais.Size = New System.Drawing.Size(164, 17)
        Me.ckbPresenciais.TabIndex = 5
        Me.ckbPresenciais.Text = "Imprimir só notas presenciais"
        '
        'ckbNImpEquivalencias
        '
        Me.ckbNImpEquivalencias.AutoSize = True
        Me.ckbNImpEquivalencias.ForeColor = System.Drawing.Color.Blue
        Me.ckbNImpEquivalencias.Location = New System.Drawing.Point(43, 234)
        Me.ckbNImpEquivalencias.Name = "ckbNImpEquivalencias"
        Me.ckbNImpEquivalencias.Size = New System.Drawing.Size(151, 17)
        Me.ckbNImpEquivalencias.TabIndex = 5
        Me.ckbNImpEquivalencias.Text = "Não imprimir equivalências"
        '
        'cmbObs
        '
        Me.cmbObs.AllowDrag = False
        Me.cmbObs.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbObs.FormattingEnabled = True
        Me.cmbObs.Location = New System.Drawing.Point(9, 321)
        Me.cmbObs.Name = "cmbObs"
        Me.cmbObs.Size = New System.Drawing.Size(268, 21)
        Me.cmbObs.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 300)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Observações"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckbComFaltas
        '
        Me.ckbComFaltas.AutoSize = True
        Me.ckbComFaltas.Checked = True
        Me.ckbComFaltas.CheckState = Gizmox.WebGUI.Forms.CheckState.Checked
        Me.ckbComFaltas.ForeColor = System.Drawing.Color.Blue
        Me.ckbComFaltas.Location = New System.Drawing.Point(42, 260)
        Me.ckbComFaltas.Name = "ckbComFaltas"
        Me.ckbComFaltas.Size = New System.Drawing.Size(116, 17)
        Me.ckbComFaltas.TabIndex = 5
        Me.ckbComFaltas.Text = "Imprimir com faltas"
        '
        'JEscolhe_PDFouDOCeFaltasAcumuladas
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.ckbComFaltas)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbObs)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.ckbNImpEquivalencias)
        Me.Controls.Add(Me.ckbPresenciais)
        Me.Controls.Add(GroupBox2)
        Me.Controls.Add(GroupBox1)
        Me.Controls.Add(GroupBox3)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(287, 387)
        Me.StartPosition = Gizmox.WebGUI.Forms.FormStartPosition.CenterScreen
        Me.Text = "OPÇÕES IMPRESSÃO"
        GroupBox3.ResumeLayout(False)
        GroupBox1.ResumeLayout(False)
        GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSave As Gizmox.WebGUI.Forms.Button
    Friend WithEvents rbtPDF As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtDoc As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtAcumulado As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents RadioButton2 As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbt1p As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbt2p As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbt3p As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents ckbPresenciais As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents ckbNImpEquivalencias As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents cmbObs As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents ckbComFaltas As Gizmox.WebGUI.Forms.CheckBox
End Class
