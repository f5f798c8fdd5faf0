<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class JEscolhe_AnoParaRenovacao
    Inherits GalmelioMais.Core.Web.FormBase

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.btnSave = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.rbtAnoCorrente = New Gizmox.WebGUI.Forms.RadioButton()
        Me.RadioButton2 = New Gizmox.WebGUI.Forms.RadioButton()
        Me.ckbTurmaToda = New Gizmox.WebGUI.Forms.CheckBox()
        Me.txtAssinatura = New Gizmox.WebGUI.Forms.TextBox()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.ckbModulos = New Gizmox.WebGUI.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.CustomTemplate = "BtImprime_Style"
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Blue
        Me.btnSave.Location = New System.Drawing.Point(222, 179)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(23, 25)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "I"
        Me.ToolTip1.SetToolTip(Me.btnSave, "Imprimir")
        '
        'rbtAnoCorrente
        '
        Me.rbtAnoCorrente.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Empty)
        Me.rbtAnoCorrente.ForeColor = System.Drawing.Color.Blue
        Me.rbtAnoCorrente.Location = New System.Drawing.Point(9, 38)
        Me.rbtAnoCorrente.Margin = New Gizmox.WebGUI.Forms.Padding(0, 5, 0, 0)
        Me.rbtAnoCorrente.Name = "rbtAnoCorrente"
        Me.rbtAnoCorrente.Size = New System.Drawing.Size(192, 24)
        Me.rbtAnoCorrente.TabIndex = 2
        Me.rbtAnoCorrente.Tag = "1"
        Me.rbtAnoCorrente.Text = "Ano corrente"
        '
        'RadioButton2
        '
        Me.RadioButton2.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Empty)
        Me.RadioButton2.ForeColor = System.Drawing.Color.Blue
        Me.RadioButton2.Location = New System.Drawing.Point(9, 67)
        Me.RadioButton2.Margin = New Gizmox.WebGUI.Forms.Padding(0, 5, 0, 0)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(192, 24)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.Tag = "1"
        Me.RadioButton2.Text = "Próximo ano"
        '
        'ckbTurmaToda
        '
        Me.ckbTurmaToda.Location = New System.Drawing.Point(9, 9)
        Me.ckbTurmaToda.Name = "ckbTurmaToda"
        Me.ckbTurmaToda.Size = New System.Drawing.Size(213, 24)
        Me.ckbTurmaToda.TabIndex = 3
        Me.ckbTurmaToda.Text = "Imprimir para a turma toda"
        '
        'txtAssinatura
        '
        Me.txtAssinatura.AllowDrag = False
        Me.txtAssinatura.Location = New System.Drawing.Point(12, 148)
        Me.txtAssinatura.Name = "txtAssinatura"
        Me.txtAssinatura.Size = New System.Drawing.Size(233, 20)
        Me.txtAssinatura.TabIndex = 4
        Me.txtAssinatura.Text = "Rubrica do Professor,"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 126)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Assinatura"
        '
        'ckbModulos
        '
        Me.ckbModulos.Location = New System.Drawing.Point(9, 96)
        Me.ckbModulos.Name = "ckbModulos"
        Me.ckbModulos.Size = New System.Drawing.Size(236, 24)
        Me.ckbModulos.TabIndex = 3
        Me.ckbModulos.Text = "Incluir módulos não concluídos"
        '
        'JEscolhe_AnoParaRenovacao
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.ckbModulos)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtAssinatura)
        Me.Controls.Add(Me.ckbTurmaToda)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.rbtAnoCorrente)
        Me.Controls.Add(Me.btnSave)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(254, 213)
        Me.StartPosition = Gizmox.WebGUI.Forms.FormStartPosition.CenterScreen
        Me.Text = "OPÇÕES IMPRESSÃO"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSave As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents rbtAnoCorrente As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents RadioButton2 As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents ckbTurmaToda As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents txtAssinatura As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents ckbModulos As Gizmox.WebGUI.Forms.CheckBox

End Class
