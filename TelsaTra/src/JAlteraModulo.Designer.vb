<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JAlteraModulo
    Inherits GalmelioMais.Core.Web.FormBase

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido por Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Gerenciador de Componentes
    'Pode ser modificado usando o Gerenciador de Componentes.  Não o modifique 
    'usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btGravar = New Gizmox.WebGUI.Forms.Button()
        Me.grpAno = New Gizmox.WebGUI.Forms.GroupBox()
        Me.cmbSituacao3 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.cmbSituacao2 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.cmbSituacao1 = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label3 = New Gizmox.WebGUI.Forms.Label()
        Me.Label2 = New Gizmox.WebGUI.Forms.Label()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.grpAno.SuspendLayout()
        Me.SuspendLayout()
        '
        'btGravar
        '
        Me.btGravar.BackColor = System.Drawing.Color.White
        Me.btGravar.CustomTemplate = "BtGravar_Style"
        Me.btGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGravar.ForeColor = System.Drawing.Color.Blue
        Me.btGravar.Location = New System.Drawing.Point(467, 19)
        Me.btGravar.Name = "btGravar"
        Me.btGravar.Size = New System.Drawing.Size(23, 25)
        Me.btGravar.TabIndex = 0
        Me.btGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGravar, "Gravar")
        '
        'grpAno
        '
        Me.grpAno.Controls.Add(Me.btGravar)
        Me.grpAno.Controls.Add(Me.cmbSituacao3)
        Me.grpAno.Controls.Add(Me.cmbSituacao2)
        Me.grpAno.Controls.Add(Me.cmbSituacao1)
        Me.grpAno.Controls.Add(Me.Label3)
        Me.grpAno.Controls.Add(Me.Label2)
        Me.grpAno.Controls.Add(Me.Label1)
        Me.grpAno.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.grpAno.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAno.Location = New System.Drawing.Point(9, 9)
        Me.grpAno.Name = "grpAno"
        Me.grpAno.Size = New System.Drawing.Size(500, 59)
        Me.grpAno.TabIndex = 3
        Me.grpAno.TabStop = False
        '
        'cmbSituacao3
        '
        Me.cmbSituacao3.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.cmbSituacao3.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbSituacao3.FormattingEnabled = True
        Me.cmbSituacao3.Location = New System.Drawing.Point(397, 21)
        Me.cmbSituacao3.Name = "cmbSituacao3"
        Me.cmbSituacao3.Size = New System.Drawing.Size(60, 21)
        Me.cmbSituacao3.TabIndex = 5
        '
        'cmbSituacao2
        '
        Me.cmbSituacao2.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.cmbSituacao2.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbSituacao2.FormattingEnabled = True
        Me.cmbSituacao2.Location = New System.Drawing.Point(236, 21)
        Me.cmbSituacao2.Name = "cmbSituacao2"
        Me.cmbSituacao2.Size = New System.Drawing.Size(60, 21)
        Me.cmbSituacao2.TabIndex = 4
        '
        'cmbSituacao1
        '
        Me.cmbSituacao1.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.cmbSituacao1.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbSituacao1.FormattingEnabled = True
        Me.cmbSituacao1.Location = New System.Drawing.Point(83, 21)
        Me.cmbSituacao1.Name = "cmbSituacao1"
        Me.cmbSituacao1.Size = New System.Drawing.Size(60, 21)
        Me.cmbSituacao1.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(317, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "3º Modulo"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(157, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "2º Modulo"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(4, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "1º Modulo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'JAlteraModulo
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.grpAno)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(518, 79)
        Me.Text = "CONFIGURAÇÃO DOS MODULOS"
        Me.grpAno.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents grpAno As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents cmbSituacao3 As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents cmbSituacao2 As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents cmbSituacao1 As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents Label3 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents Label2 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
End Class
