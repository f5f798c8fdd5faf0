<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JSumario
    Inherits GalmelioMais.Core.Web.FormBase

    'O Dispose substitui o método da classe base 
    'para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'O Designer do Windows Forms requer o seguinte procedimento
    'Pode ser modificado usando o Designer do Windows Form.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Label1 As Gizmox.WebGUI.Forms.Label
        Dim Label3 As Gizmox.WebGUI.Forms.Label
        Dim Label5 As Gizmox.WebGUI.Forms.Label
        Dim Label6 As Gizmox.WebGUI.Forms.Label
        Me.DTPData = New Gizmox.WebGUI.Forms.DateTimePicker
        Me.TxtSumario = New Gizmox.WebGUI.Forms.TextBox
        Me.LblDisciplina = New Gizmox.WebGUI.Forms.Label
        Me.Panel3 = New Gizmox.WebGUI.Forms.Panel
        Me.txtHoraFim = New Gizmox.WebGUI.Forms.MaskedTextBox
        Me.txtHoraInicio = New Gizmox.WebGUI.Forms.MaskedTextBox
        Me.lbAte = New Gizmox.WebGUI.Forms.Label
        Me.CmbTempo = New Gizmox.WebGUI.Forms.ComboBox
        Me.btRecuperarSumario = New Gizmox.WebGUI.Forms.Button
        Me.TxtNumeroSumario = New Gizmox.WebGUI.Forms.TextBox
        Me.BtGravar = New Gizmox.WebGUI.Forms.Button
        Me.btAnexos = New Gizmox.WebGUI.Forms.Button
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip
        Label1 = New Gizmox.WebGUI.Forms.Label
        Label3 = New Gizmox.WebGUI.Forms.Label
        Label5 = New Gizmox.WebGUI.Forms.Label
        Label6 = New Gizmox.WebGUI.Forms.Label
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gray)
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(9, 36)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(37, 23)
        Label1.TabIndex = 0
        Label1.Text = "Data"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Label3.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gray)
        Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(9, 64)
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
        Label5.Location = New System.Drawing.Point(174, 36)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(44, 23)
        Label5.TabIndex = 0
        Label5.Text = "Tempo"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ForeColor = System.Drawing.Color.Blue
        Label6.Location = New System.Drawing.Point(360, 36)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(44, 23)
        Label6.TabIndex = 0
        Label6.Text = "Número"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DTPData
        '
        Me.DTPData.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.DTPData.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.DTPData.CalendarFirstDayOfWeek = Gizmox.WebGUI.Forms.Day.Default
        Me.DTPData.CustomFormat = "dd-MM-yyyy"
        Me.DTPData.ForeColor = System.Drawing.Color.DimGray
        Me.DTPData.Format = Gizmox.WebGUI.Forms.DateTimePickerFormat.Custom
        Me.DTPData.Location = New System.Drawing.Point(46, 35)
        Me.DTPData.Name = "DTPData"
        Me.DTPData.Size = New System.Drawing.Size(90, 21)
        Me.DTPData.TabIndex = 0
        '
        'TxtSumario
        '
        Me.TxtSumario.AllowDrag = False
        Me.TxtSumario.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtSumario.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.TxtSumario.ForeColor = System.Drawing.Color.DimGray
        Me.TxtSumario.Location = New System.Drawing.Point(12, 90)
        Me.TxtSumario.Multiline = True
        Me.TxtSumario.Name = "TxtSumario"
        Me.TxtSumario.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.TxtSumario.Size = New System.Drawing.Size(494, 94)
        Me.TxtSumario.TabIndex = 0
        '
        'LblDisciplina
        '
        Me.LblDisciplina.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDisciplina.ForeColor = System.Drawing.Color.Blue
        Me.LblDisciplina.Location = New System.Drawing.Point(9, 9)
        Me.LblDisciplina.Name = "LblDisciplina"
        Me.LblDisciplina.Size = New System.Drawing.Size(494, 22)
        Me.LblDisciplina.TabIndex = 0
        Me.LblDisciplina.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dashed
        Me.Panel3.Controls.Add(Me.txtHoraFim)
        Me.Panel3.Controls.Add(Me.txtHoraInicio)
        Me.Panel3.Controls.Add(Me.lbAte)
        Me.Panel3.Controls.Add(Me.CmbTempo)
        Me.Panel3.Location = New System.Drawing.Point(218, 33)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(124, 26)
        Me.Panel3.TabIndex = 0
        '
        'txtHoraFim
        '
        Me.txtHoraFim.AllowDrag = False
        Me.txtHoraFim.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtHoraFim.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtHoraFim.CustomStyle = "Masked"
        Me.txtHoraFim.ForeColor = System.Drawing.Color.DimGray
        Me.txtHoraFim.Location = New System.Drawing.Point(79, 2)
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
        Me.txtHoraInicio.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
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
        Me.lbAte.Location = New System.Drawing.Point(46, 1)
        Me.lbAte.Name = "lbAte"
        Me.lbAte.Size = New System.Drawing.Size(30, 19)
        Me.lbAte.TabIndex = 0
        Me.lbAte.Text = "até"
        Me.lbAte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbAte.Visible = False
        '
        'CmbTempo
        '
        Me.CmbTempo.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.Left
        Me.CmbTempo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbTempo.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbTempo.ForeColor = System.Drawing.Color.Gray
        Me.CmbTempo.Location = New System.Drawing.Point(3, 0)
        Me.CmbTempo.Name = "CmbTempo"
        Me.CmbTempo.Size = New System.Drawing.Size(117, 21)
        Me.CmbTempo.TabIndex = 0
        '
        'btRecuperarSumario
        '
        Me.btRecuperarSumario.BackColor = System.Drawing.Color.White
        Me.btRecuperarSumario.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btRecuperarSumario.ForeColor = System.Drawing.Color.Blue
        Me.btRecuperarSumario.Location = New System.Drawing.Point(480, 34)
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
        Me.TxtNumeroSumario.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.TxtNumeroSumario.Enabled = False
        Me.TxtNumeroSumario.ForeColor = System.Drawing.Color.DimGray
        Me.TxtNumeroSumario.Location = New System.Drawing.Point(407, 36)
        Me.TxtNumeroSumario.Margin = New Gizmox.WebGUI.Forms.Padding(3, 0, 0, 0)
        Me.TxtNumeroSumario.Name = "TxtNumeroSumario"
        Me.TxtNumeroSumario.Size = New System.Drawing.Size(51, 20)
        Me.TxtNumeroSumario.TabIndex = 0
        Me.TxtNumeroSumario.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'BtGravar
        '
        Me.BtGravar.BackColor = System.Drawing.Color.White
        Me.BtGravar.CustomTemplate = "btGravar_Style"
        Me.BtGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtGravar.ForeColor = System.Drawing.Color.Blue
        Me.BtGravar.Location = New System.Drawing.Point(483, 192)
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
        Me.btAnexos.Location = New System.Drawing.Point(12, 192)
        Me.btAnexos.Name = "btAnexos"
        Me.btAnexos.Size = New System.Drawing.Size(23, 25)
        Me.btAnexos.TabIndex = 0
        Me.btAnexos.Text = "A"
        Me.ToolTip1.SetToolTip(Me.btAnexos, "Anexar documento")
        '
        'JSumario
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.BtGravar)
        Me.Controls.Add(Me.btAnexos)
        Me.Controls.Add(Me.LblDisciplina)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Me.DTPData)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.btRecuperarSumario)
        Me.Controls.Add(Me.TxtNumeroSumario)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Me.TxtSumario)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.SingleFixed
        Me.Size = New System.Drawing.Size(517, 227)
        Me.Text = "REGISTO DE SUMÁRIO"
        Me.Panel3.ResumeLayout(False)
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
    Friend WithEvents txtHoraFim As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents btRecuperarSumario As Gizmox.WebGUI.Forms.Button
End Class
