<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JSumarioAC
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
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
        Dim Label1 As Gizmox.WebGUI.Forms.Label
        Dim Label3 As Gizmox.WebGUI.Forms.Label
        Dim Label5 As Gizmox.WebGUI.Forms.Label
        Dim Label6 As Gizmox.WebGUI.Forms.Label
        Me.TxtSumario = New Gizmox.WebGUI.Forms.TextBox()
        Me.LblDisciplina = New Gizmox.WebGUI.Forms.Label()
        Me.Panel3 = New Gizmox.WebGUI.Forms.Panel()
        Me.txtHoraFim = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.txtHoraInicio = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.lbAte = New Gizmox.WebGUI.Forms.Label()
        Me.CmbTempo = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Panel4 = New Gizmox.WebGUI.Forms.Panel()
        Me.btRecuperarSumario = New Gizmox.WebGUI.Forms.Button()
        Me.TxtNumeroSumario = New Gizmox.WebGUI.Forms.TextBox()
        Me.DTPData = New Gizmox.WebGUI.Forms.DateTimePicker()
        Me.BtGravar = New Gizmox.WebGUI.Forms.Button()
        Me.btAnexos = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.lbTemposDados = New Gizmox.WebGUI.Forms.Label()
        Label1 = New Gizmox.WebGUI.Forms.Label()
        Label3 = New Gizmox.WebGUI.Forms.Label()
        Label5 = New Gizmox.WebGUI.Forms.Label()
        Label6 = New Gizmox.WebGUI.Forms.Label()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gray)
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(21, 38)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(33, 23)
        Label1.TabIndex = 0
        Label1.Text = "Data"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Label3.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gray)
        Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(21, 74)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(49, 23)
        Label3.TabIndex = 0
        Label3.Text = "Sumário:"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.Color.Blue
        Label5.Location = New System.Drawing.Point(332, 38)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(44, 23)
        Label5.TabIndex = 0
        Label5.Text = "Tempo"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ForeColor = System.Drawing.Color.Blue
        Label6.Location = New System.Drawing.Point(332, 71)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(44, 23)
        Label6.TabIndex = 0
        Label6.Text = "Número"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtSumario
        '
        Me.TxtSumario.AllowDrag = False
        Me.TxtSumario.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtSumario.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TxtSumario.ForeColor = System.Drawing.Color.DimGray
        Me.TxtSumario.Location = New System.Drawing.Point(15, 100)
        Me.TxtSumario.Multiline = True
        Me.TxtSumario.Name = "TxtSumario"
        Me.TxtSumario.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.TxtSumario.Size = New System.Drawing.Size(491, 71)
        Me.TxtSumario.TabIndex = 0
        '
        'LblDisciplina
        '
        Me.LblDisciplina.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDisciplina.ForeColor = System.Drawing.Color.Blue
        Me.LblDisciplina.Location = New System.Drawing.Point(12, 9)
        Me.LblDisciplina.Name = "LblDisciplina"
        Me.LblDisciplina.Size = New System.Drawing.Size(494, 24)
        Me.LblDisciplina.TabIndex = 0
        Me.LblDisciplina.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.Panel3.Controls.Add(Me.txtHoraFim)
        Me.Panel3.Controls.Add(Me.txtHoraInicio)
        Me.Panel3.Controls.Add(Me.lbAte)
        Me.Panel3.Controls.Add(Me.CmbTempo)
        Me.Panel3.Location = New System.Drawing.Point(387, 39)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(119, 22)
        Me.Panel3.TabIndex = 0
        '
        'txtHoraFim
        '
        Me.txtHoraFim.AllowDrag = False
        Me.txtHoraFim.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtHoraFim.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtHoraFim.CustomStyle = "Masked"
        Me.txtHoraFim.ForeColor = System.Drawing.Color.DimGray
        Me.txtHoraFim.Location = New System.Drawing.Point(70, 2)
        Me.txtHoraFim.Mask = "##:##"
        Me.txtHoraFim.Name = "txtHoraFim"
        Me.txtHoraFim.Size = New System.Drawing.Size(39, 21)
        Me.txtHoraFim.TabIndex = 0
        Me.txtHoraFim.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtHoraFim, "Hora de Termo do Sumário")
        Me.txtHoraFim.Visible = False
        '
        'txtHoraInicio
        '
        Me.txtHoraInicio.AllowDrag = False
        Me.txtHoraInicio.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtHoraInicio.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtHoraInicio.CustomStyle = "Masked"
        Me.txtHoraInicio.ForeColor = System.Drawing.Color.DimGray
        Me.txtHoraInicio.Location = New System.Drawing.Point(3, 2)
        Me.txtHoraInicio.Mask = "##:##"
        Me.txtHoraInicio.Name = "txtHoraInicio"
        Me.txtHoraInicio.Size = New System.Drawing.Size(39, 21)
        Me.txtHoraInicio.TabIndex = 0
        Me.txtHoraInicio.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtHoraInicio, "Hora de Início do Sumário")
        Me.txtHoraInicio.Visible = False
        '
        'lbAte
        '
        Me.lbAte.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAte.ForeColor = System.Drawing.Color.Blue
        Me.lbAte.Location = New System.Drawing.Point(43, 1)
        Me.lbAte.Name = "lbAte"
        Me.lbAte.Size = New System.Drawing.Size(27, 19)
        Me.lbAte.TabIndex = 0
        Me.lbAte.Text = "até"
        Me.lbAte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbAte.Visible = False
        '
        'CmbTempo
        '
        Me.CmbTempo.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.Left
        Me.CmbTempo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbTempo.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbTempo.ForeColor = System.Drawing.Color.Gray
        Me.CmbTempo.Location = New System.Drawing.Point(3, 2)
        Me.CmbTempo.Name = "CmbTempo"
        Me.CmbTempo.Size = New System.Drawing.Size(112, 21)
        Me.CmbTempo.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Me.Panel4.Controls.Add(Me.btRecuperarSumario)
        Me.Panel4.Controls.Add(Me.TxtNumeroSumario)
        Me.Panel4.Location = New System.Drawing.Point(387, 70)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(99, 27)
        Me.Panel4.TabIndex = 0
        '
        'btRecuperarSumario
        '
        Me.btRecuperarSumario.BackColor = System.Drawing.Color.White
        Me.btRecuperarSumario.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btRecuperarSumario.ForeColor = System.Drawing.Color.Blue
        Me.btRecuperarSumario.Location = New System.Drawing.Point(71, 1)
        Me.btRecuperarSumario.Name = "btRecuperarSumario"
        Me.btRecuperarSumario.Size = New System.Drawing.Size(23, 23)
        Me.btRecuperarSumario.TabIndex = 0
        Me.btRecuperarSumario.Text = "R"
        Me.ToolTip1.SetToolTip(Me.btRecuperarSumario, "Recuperar ultimo sumário")
        '
        'TxtNumeroSumario
        '
        Me.TxtNumeroSumario.AllowDrag = False
        Me.TxtNumeroSumario.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtNumeroSumario.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TxtNumeroSumario.Enabled = False
        Me.TxtNumeroSumario.ForeColor = System.Drawing.Color.DimGray
        Me.TxtNumeroSumario.Location = New System.Drawing.Point(3, 1)
        Me.TxtNumeroSumario.Margin = New Gizmox.WebGUI.Forms.Padding(3, 0, 0, 0)
        Me.TxtNumeroSumario.Name = "TxtNumeroSumario"
        Me.TxtNumeroSumario.Size = New System.Drawing.Size(51, 20)
        Me.TxtNumeroSumario.TabIndex = 0
        Me.TxtNumeroSumario.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'DTPData
        '
        Me.DTPData.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.DTPData.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.DTPData.CalendarFirstDayOfWeek = Gizmox.WebGUI.Forms.Day.[Default]
        Me.DTPData.CustomFormat = "dd-MM-yyyy"
        Me.DTPData.ForeColor = System.Drawing.Color.DimGray
        Me.DTPData.Format = Gizmox.WebGUI.Forms.DateTimePickerFormat.[Custom]
        Me.DTPData.Location = New System.Drawing.Point(61, 39)
        Me.DTPData.Name = "DTPData"
        Me.DTPData.Size = New System.Drawing.Size(90, 21)
        Me.DTPData.TabIndex = 0
        '
        'BtGravar
        '
        Me.BtGravar.BackColor = System.Drawing.Color.White
        Me.BtGravar.CustomTemplate = "BtGravar_Style"
        Me.BtGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtGravar.ForeColor = System.Drawing.Color.Blue
        Me.BtGravar.Location = New System.Drawing.Point(483, 179)
        Me.BtGravar.Name = "BtGravar"
        Me.BtGravar.Size = New System.Drawing.Size(23, 25)
        Me.BtGravar.TabIndex = 0
        Me.BtGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.BtGravar, "Gravar")
        '
        'btAnexos
        '
        Me.btAnexos.BackColor = System.Drawing.Color.White
        Me.btAnexos.CustomTemplate = "BtAnexar_Style"
        Me.btAnexos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAnexos.ForeColor = System.Drawing.Color.Blue
        Me.btAnexos.Location = New System.Drawing.Point(15, 179)
        Me.btAnexos.Name = "btAnexos"
        Me.btAnexos.Size = New System.Drawing.Size(23, 25)
        Me.btAnexos.TabIndex = 0
        Me.btAnexos.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btAnexos, "Anexar documento")
        '
        'lbTemposDados
        '
        Me.lbTemposDados.ForeColor = System.Drawing.Color.Blue
        Me.lbTemposDados.Location = New System.Drawing.Point(21, 345)
        Me.lbTemposDados.Name = "lbTemposDados"
        Me.lbTemposDados.Size = New System.Drawing.Size(501, 21)
        Me.lbTemposDados.TabIndex = 3
        Me.lbTemposDados.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'JSumarioAC
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.btAnexos)
        Me.Controls.Add(Me.TxtSumario)
        Me.Controls.Add(Me.BtGravar)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.lbTemposDados)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Me.LblDisciplina)
        Me.Controls.Add(Me.DTPData)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Size = New System.Drawing.Size(516, 215)
        Me.Text = "REGISTO DE SUMÁRIO"
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DTPData As Gizmox.WebGUI.Forms.DateTimePicker
    Friend WithEvents TxtSumario As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents BtGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents LblDisciplina As Gizmox.WebGUI.Forms.Label
    Friend WithEvents TxtNumeroSumario As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents CmbTempo As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents btAnexos As Gizmox.WebGUI.Forms.Button
    Friend WithEvents Panel3 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents txtHoraInicio As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents lbAte As Gizmox.WebGUI.Forms.Label
    Friend WithEvents lbTemposDados As Gizmox.WebGUI.Forms.Label
    Friend WithEvents txtHoraFim As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents Panel4 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents btRecuperarSumario As Gizmox.WebGUI.Forms.Button
End Class
