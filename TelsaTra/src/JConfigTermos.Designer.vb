<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JConfigTermos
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BtImprimir = New Gizmox.WebGUI.Forms.Button()
        Me.CkWord = New Gizmox.WebGUI.Forms.CheckBox()
        Me.DTPDataFim = New Gizmox.WebGUI.Forms.DateTimePicker()
        Me.DTPDataInicio = New Gizmox.WebGUI.Forms.DateTimePicker()
        Me.GroupBox1 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.rbtGeral = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtEntreDatas = New Gizmox.WebGUI.Forms.RadioButton()
        Me.GroupBox2 = New Gizmox.WebGUI.Forms.GroupBox()
        Me.rbtDT = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbtOrgao = New Gizmox.WebGUI.Forms.RadioButton()
        Me.cmbObs = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label3 = New Gizmox.WebGUI.Forms.Label()
        Me.ckbModulosEquiv = New Gizmox.WebGUI.Forms.CheckBox()
        Me.Panel1 = New Gizmox.WebGUI.Forms.Panel()
        Me.pnlHabil = New Gizmox.WebGUI.Forms.Panel()
        Me.ctrHabil = New TelsaTra.EscolherHabilitacao()
        Me.Panel2 = New Gizmox.WebGUI.Forms.Panel()
        Dim Label2 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label1 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlHabil.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(16, 63)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(34, 23)
        Label2.TabIndex = 6
        Label2.Text = "Até"
        '
        'Label1
        '
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(16, 28)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(34, 23)
        Label1.TabIndex = 5
        Label1.Text = "De"
        '
        'BtImprimir
        '
        Me.BtImprimir.BackColor = System.Drawing.Color.White
        Me.BtImprimir.CustomTemplate = "BtImprime_Style"
        Me.BtImprimir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtImprimir.ForeColor = System.Drawing.Color.Blue
        Me.BtImprimir.Location = New System.Drawing.Point(269, 3)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Size = New System.Drawing.Size(23, 25)
        Me.BtImprimir.TabIndex = 0
        Me.BtImprimir.Text = "I"
        '
        'CkWord
        '
        Me.CkWord.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CkWord.ForeColor = System.Drawing.Color.Blue
        Me.CkWord.Location = New System.Drawing.Point(9, 4)
        Me.CkWord.Name = "CkWord"
        Me.CkWord.Size = New System.Drawing.Size(146, 24)
        Me.CkWord.TabIndex = 3
        Me.CkWord.Text = "Gerar Documento Word"
        '
        'DTPDataFim
        '
        Me.DTPDataFim.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.DTPDataFim.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.DTPDataFim.CalendarFirstDayOfWeek = Gizmox.WebGUI.Forms.Day.Default
        Me.DTPDataFim.CustomFormat = "dd-MM-yyyy"
        Me.DTPDataFim.CustomStyle = "dd-mm-yy"
        Me.DTPDataFim.ForeColor = System.Drawing.Color.DimGray
        Me.DTPDataFim.Format = Gizmox.WebGUI.Forms.DateTimePickerFormat.Custom
        Me.DTPDataFim.Location = New System.Drawing.Point(57, 59)
        Me.DTPDataFim.Name = "DTPDataFim"
        Me.DTPDataFim.Size = New System.Drawing.Size(128, 21)
        Me.DTPDataFim.TabIndex = 4
        '
        'DTPDataInicio
        '
        Me.DTPDataInicio.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.DTPDataInicio.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.DTPDataInicio.CalendarFirstDayOfWeek = Gizmox.WebGUI.Forms.Day.Default
        Me.DTPDataInicio.CustomFormat = "dd-MM-yyyy"
        Me.DTPDataInicio.CustomStyle = "dd-mm-yy"
        Me.DTPDataInicio.ForeColor = System.Drawing.Color.DimGray
        Me.DTPDataInicio.Format = Gizmox.WebGUI.Forms.DateTimePickerFormat.Custom
        Me.DTPDataInicio.Location = New System.Drawing.Point(57, 24)
        Me.DTPDataInicio.Name = "DTPDataInicio"
        Me.DTPDataInicio.Size = New System.Drawing.Size(128, 21)
        Me.DTPDataInicio.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Label1)
        Me.GroupBox1.Controls.Add(Label2)
        Me.GroupBox1.Controls.Add(Me.DTPDataFim)
        Me.GroupBox1.Controls.Add(Me.DTPDataInicio)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(5, 35)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(298, 100)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Entre datas"
        '
        'rbtGeral
        '
        Me.rbtGeral.AutoSize = True
        Me.rbtGeral.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtGeral.Checked = True
        Me.rbtGeral.ForeColor = System.Drawing.Color.Blue
        Me.rbtGeral.Location = New System.Drawing.Point(44, 9)
        Me.rbtGeral.Name = "rbtGeral"
        Me.rbtGeral.Size = New System.Drawing.Size(50, 17)
        Me.rbtGeral.TabIndex = 8
        Me.rbtGeral.Text = "Geral"
        '
        'rbtEntreDatas
        '
        Me.rbtEntreDatas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.rbtEntreDatas.ForeColor = System.Drawing.Color.Blue
        Me.rbtEntreDatas.Location = New System.Drawing.Point(144, 9)
        Me.rbtEntreDatas.Name = "rbtEntreDatas"
        Me.rbtEntreDatas.Size = New System.Drawing.Size(108, 17)
        Me.rbtEntreDatas.TabIndex = 9
        Me.rbtEntreDatas.Text = "Entre Datas"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtDT)
        Me.GroupBox2.Controls.Add(Me.rbtOrgao)
        Me.GroupBox2.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.GroupBox2.Location = New System.Drawing.Point(5, 144)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(298, 74)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Assinatura"
        '
        'rbtDT
        '
        Me.rbtDT.Location = New System.Drawing.Point(19, 45)
        Me.rbtDT.Name = "rbtDT"
        Me.rbtDT.Size = New System.Drawing.Size(166, 17)
        Me.rbtDT.TabIndex = 0
        Me.rbtDT.Text = "Diretor de turma"
        '
        'rbtOrgao
        '
        Me.rbtOrgao.Checked = True
        Me.rbtOrgao.Location = New System.Drawing.Point(19, 23)
        Me.rbtOrgao.Name = "rbtOrgao"
        Me.rbtOrgao.Size = New System.Drawing.Size(166, 17)
        Me.rbtOrgao.TabIndex = 0
        Me.rbtOrgao.Text = "Orgão de gestão da escola"
        '
        'cmbObs
        '
        Me.cmbObs.AllowDrag = False
        Me.cmbObs.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbObs.FormattingEnabled = True
        Me.cmbObs.Location = New System.Drawing.Point(17, 271)
        Me.cmbObs.Name = "cmbObs"
        Me.cmbObs.Size = New System.Drawing.Size(275, 21)
        Me.cmbObs.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(7, 248)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 23)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Observações"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckbModulosEquiv
        '
        Me.ckbModulosEquiv.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckbModulosEquiv.ForeColor = System.Drawing.Color.Blue
        Me.ckbModulosEquiv.Location = New System.Drawing.Point(21, 222)
        Me.ckbModulosEquiv.Name = "ckbModulosEquiv"
        Me.ckbModulosEquiv.Size = New System.Drawing.Size(198, 24)
        Me.ckbModulosEquiv.TabIndex = 3
        Me.ckbModulosEquiv.Text = "Indicar módulos de equivalência"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbtGeral)
        Me.Panel1.Controls.Add(Me.ckbModulosEquiv)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.cmbObs)
        Me.Panel1.Controls.Add(Me.rbtEntreDatas)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 51)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(308, 297)
        Me.Panel1.TabIndex = 11
        '
        'pnlHabil
        '
        Me.pnlHabil.Controls.Add(Me.ctrHabil)
        Me.pnlHabil.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.pnlHabil.DockPadding.Left = 5
        Me.pnlHabil.DockPadding.Right = 5
        Me.pnlHabil.Location = New System.Drawing.Point(0, 0)
        Me.pnlHabil.Name = "pnlHabil"
        Me.pnlHabil.Padding = New Gizmox.WebGUI.Forms.Padding(5, 0, 5, 0)
        Me.pnlHabil.Size = New System.Drawing.Size(308, 50)
        Me.pnlHabil.TabIndex = 12
        '
        'ctrHabil
        '
        Me.ctrHabil.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.ctrHabil.BackColor = System.Drawing.Color.Transparent
        Me.ctrHabil.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.ctrHabil.Location = New System.Drawing.Point(5, 0)
        Me.ctrHabil.Name = "ctrHabil"
        Me.ctrHabil.Size = New System.Drawing.Size(298, 50)
        Me.ctrHabil.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.BtImprimir)
        Me.Panel2.Controls.Add(Me.CkWord)
        Me.Panel2.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 348)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(308, 38)
        Me.Panel2.TabIndex = 13
        '
        'JConfigTermos
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlHabil)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(308, 386)
        Me.Text = "SELECCIONAR DADOS PARA A IMPRESSÃO"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlHabil.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtImprimir As Gizmox.WebGUI.Forms.Button
    Friend WithEvents CkWord As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents DTPDataFim As Gizmox.WebGUI.Forms.DateTimePicker
    Friend WithEvents DTPDataInicio As Gizmox.WebGUI.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents rbtGeral As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtEntreDatas As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents GroupBox2 As Gizmox.WebGUI.Forms.GroupBox
    Friend WithEvents rbtDT As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtOrgao As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents cmbObs As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents Label3 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents ckbModulosEquiv As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents Panel1 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents pnlHabil As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents ctrHabil As EscolherHabilitacao
    Friend WithEvents Panel2 As Gizmox.WebGUI.Forms.Panel

End Class
