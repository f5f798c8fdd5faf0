<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuAuxilios
    Inherits GalmelioMais.Core.Web.UserControlBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Web Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Web Form Designer
    'It can be modified using the Web Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btMudancaTurma = New Gizmox.WebGUI.Forms.Button()
        Me.btExpJPM = New Gizmox.WebGUI.Forms.Button()
        Me.btApagarNotasNegativasHab = New Gizmox.WebGUI.Forms.Button()
        Me.Button1 = New Gizmox.WebGUI.Forms.Button()
        Me.GroupBox1 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.Button2 = New Gizmox.WebGUI.Forms.Button()
        Me.Label3 = New Gizmox.WebGUI.Forms.Label()
        Me.cmbTipo = New Gizmox.WebGUI.Forms.ComboBox()
        Me.txtAno = New Gizmox.WebGUI.Forms.TextBox()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.Label2 = New Gizmox.WebGUI.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btMudancaTurma
        '
        Me.btMudancaTurma.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btMudancaTurma.ForeColor = System.Drawing.Color.Blue
        Me.btMudancaTurma.Location = New System.Drawing.Point(15, 13)
        Me.btMudancaTurma.Name = "btMudancaTurma"
        Me.btMudancaTurma.Size = New System.Drawing.Size(131, 25)
        Me.btMudancaTurma.TabIndex = 0
        Me.btMudancaTurma.Text = "Mudar de Turma"
        '
        'btExpJPM
        '
        Me.btExpJPM.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btExpJPM.ForeColor = System.Drawing.Color.Blue
        Me.btExpJPM.Location = New System.Drawing.Point(15, 48)
        Me.btExpJPM.Name = "btExpJPM"
        Me.btExpJPM.Size = New System.Drawing.Size(131, 25)
        Me.btExpJPM.TabIndex = 0
        Me.btExpJPM.Text = "Exp. p/ Cartões JPM"
        '
        'btApagarNotasNegativasHab
        '
        Me.btApagarNotasNegativasHab.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btApagarNotasNegativasHab.ForeColor = System.Drawing.Color.Blue
        Me.btApagarNotasNegativasHab.Location = New System.Drawing.Point(15, 83)
        Me.btApagarNotasNegativasHab.Name = "btApagarNotasNegativasHab"
        Me.btApagarNotasNegativasHab.Size = New System.Drawing.Size(241, 25)
        Me.btApagarNotasNegativasHab.TabIndex = 0
        Me.btApagarNotasNegativasHab.Text = "Apagar notas negativas habilitações"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Blue
        Me.Button1.Location = New System.Drawing.Point(15, 118)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(241, 25)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Limpar habilitações"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cmbTipo)
        Me.GroupBox1.Controls.Add(Me.txtAno)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(15, 156)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(302, 106)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Criar EE"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(154, 71)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(137, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Criar EEs"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Tipo"
        '
        'cmbTipo
        '
        Me.cmbTipo.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipo.FormattingEnabled = True
        Me.cmbTipo.Location = New System.Drawing.Point(208, 45)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(83, 21)
        Me.cmbTipo.TabIndex = 2
        '
        'txtAno
        '
        Me.txtAno.AllowDrag = False
        Me.txtAno.Location = New System.Drawing.Point(208, 17)
        Me.txtAno.Name = "txtAno"
        Me.txtAno.Size = New System.Drawing.Size(83, 20)
        Me.txtAno.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Ano Letivo"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Ano Letivo (ex: ""2016"" para 2016/17)"
        '
        'MenuAuxilios
        '
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btApagarNotasNegativasHab)
        Me.Controls.Add(Me.btExpJPM)
        Me.Controls.Add(Me.btMudancaTurma)
        Me.Size = New System.Drawing.Size(992, 365)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btMudancaTurma As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btExpJPM As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btApagarNotasNegativasHab As Gizmox.WebGUI.Forms.Button
    Friend WithEvents Button1 As Gizmox.WebGUI.Forms.Button
    Friend WithEvents GroupBox1 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents Button2 As Gizmox.WebGUI.Forms.Button
    Friend WithEvents Label3 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents cmbTipo As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents txtAno As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents Label2 As Gizmox.WebGUI.Forms.Label
End Class
