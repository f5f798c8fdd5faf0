<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JSumarioPorCargo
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
        Dim Label3 As Gizmox.WebGUI.Forms.Label
        Dim Label8 As Gizmox.WebGUI.Forms.Label
        Dim Label9 As Gizmox.WebGUI.Forms.Label
        Me.BtGravar = New Gizmox.WebGUI.Forms.Button()
        Me.Label5 = New Gizmox.WebGUI.Forms.Label()
        Me.DtTPRegistoComportamentoHora = New Gizmox.WebGUI.Forms.DateTimePicker()
        Me.DtTPRegistoComportamentoData = New Gizmox.WebGUI.Forms.DateTimePicker()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.TxtNumeroSumario = New Gizmox.WebGUI.Forms.TextBox()
        Me.Label6 = New Gizmox.WebGUI.Forms.Label()
        Me.CmbGrauComportamento = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label2 = New Gizmox.WebGUI.Forms.Label()
        Me.DTPData = New Gizmox.WebGUI.Forms.DateTimePicker()
        Me.TxtComportamento = New Gizmox.WebGUI.Forms.TextBox()
        Me.LblCargo = New Gizmox.WebGUI.Forms.Label()
        Me.CmbTempo = New Gizmox.WebGUI.Forms.ComboBox()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Label3 = New Gizmox.WebGUI.Forms.Label()
        Label8 = New Gizmox.WebGUI.Forms.Label()
        Label9 = New Gizmox.WebGUI.Forms.Label()
        Me.SuspendLayout()
        '
        'Label3
        '
        Label3.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gray)
        Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(9, 40)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(36, 23)
        Label3.TabIndex = 0
        Label3.Text = "Data"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Label8.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gray)
        Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ForeColor = System.Drawing.Color.Blue
        Label8.Location = New System.Drawing.Point(9, 68)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(126, 23)
        Label8.TabIndex = 0
        Label8.Text = "Sumário:"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.ForeColor = System.Drawing.Color.Blue
        Label9.Location = New System.Drawing.Point(329, 40)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(54, 23)
        Label9.TabIndex = 0
        Label9.Text = "Tempo"
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label9.Visible = False
        '
        'BtGravar
        '
        Me.BtGravar.BackColor = System.Drawing.Color.White
        Me.BtGravar.CustomTemplate = "BtGravar_Style"
        Me.BtGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtGravar.ForeColor = System.Drawing.Color.Blue
        Me.BtGravar.Location = New System.Drawing.Point(480, 204)
        Me.BtGravar.Name = "BtGravar"
        Me.BtGravar.Size = New System.Drawing.Size(23, 25)
        Me.BtGravar.TabIndex = 0
        Me.BtGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.BtGravar, "Gravar")
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkGray
        Me.Label5.Location = New System.Drawing.Point(328, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Tempo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DtTPRegistoComportamentoHora
        '
        Me.DtTPRegistoComportamentoHora.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.DtTPRegistoComportamentoHora.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.DtTPRegistoComportamentoHora.CalendarFirstDayOfWeek = Gizmox.WebGUI.Forms.Day.Monday
        Me.DtTPRegistoComportamentoHora.CustomFormat = ""
        Me.DtTPRegistoComportamentoHora.ForeColor = System.Drawing.Color.Gray
        Me.DtTPRegistoComportamentoHora.Format = Gizmox.WebGUI.Forms.DateTimePickerFormat.Time
        Me.DtTPRegistoComportamentoHora.Location = New System.Drawing.Point(388, 24)
        Me.DtTPRegistoComportamentoHora.Name = "DtTPRegistoComportamentoHora"
        Me.DtTPRegistoComportamentoHora.Size = New System.Drawing.Size(117, 20)
        Me.DtTPRegistoComportamentoHora.TabIndex = 0
        '
        'DtTPRegistoComportamentoData
        '
        Me.DtTPRegistoComportamentoData.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.DtTPRegistoComportamentoData.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.DtTPRegistoComportamentoData.CalendarFirstDayOfWeek = Gizmox.WebGUI.Forms.Day.Monday
        Me.DtTPRegistoComportamentoData.CustomFormat = ""
        Me.DtTPRegistoComportamentoData.ForeColor = System.Drawing.Color.Gray
        Me.DtTPRegistoComportamentoData.Location = New System.Drawing.Point(63, 24)
        Me.DtTPRegistoComportamentoData.Name = "DtTPRegistoComportamentoData"
        Me.DtTPRegistoComportamentoData.Size = New System.Drawing.Size(239, 20)
        Me.DtTPRegistoComportamentoData.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gray)
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkGray
        Me.Label1.Location = New System.Drawing.Point(3, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNumeroSumario
        '
        Me.TxtNumeroSumario.AllowDrag = False
        Me.TxtNumeroSumario.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtNumeroSumario.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.TxtNumeroSumario.ForeColor = System.Drawing.Color.Gray
        Me.TxtNumeroSumario.Location = New System.Drawing.Point(388, 54)
        Me.TxtNumeroSumario.Name = "TxtNumeroSumario"
        Me.TxtNumeroSumario.Size = New System.Drawing.Size(60, 20)
        Me.TxtNumeroSumario.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkGray
        Me.Label6.Location = New System.Drawing.Point(328, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Número"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbGrauComportamento
        '
        Me.CmbGrauComportamento.AllowDrag = False
        Me.CmbGrauComportamento.BackColor = System.Drawing.Color.White
        Me.CmbGrauComportamento.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbGrauComportamento.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(2)
        Me.CmbGrauComportamento.ForeColor = System.Drawing.Color.Gray
        Me.CmbGrauComportamento.Location = New System.Drawing.Point(63, 54)
        Me.CmbGrauComportamento.Name = "CmbGrauComportamento"
        Me.CmbGrauComportamento.Size = New System.Drawing.Size(239, 21)
        Me.CmbGrauComportamento.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gray)
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkGray
        Me.Label2.Location = New System.Drawing.Point(3, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Módulo"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DTPData
        '
        Me.DTPData.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.DTPData.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.DTPData.CalendarFirstDayOfWeek = Gizmox.WebGUI.Forms.Day.Monday
        Me.DTPData.CustomFormat = "dd-MM-yyyy"
        Me.DTPData.ForeColor = System.Drawing.Color.DimGray
        Me.DTPData.Format = Gizmox.WebGUI.Forms.DateTimePickerFormat.[Custom]
        Me.DTPData.Location = New System.Drawing.Point(50, 40)
        Me.DTPData.Name = "DTPData"
        Me.DTPData.Size = New System.Drawing.Size(85, 21)
        Me.DTPData.TabIndex = 0
        '
        'TxtComportamento
        '
        Me.TxtComportamento.AllowDrag = False
        Me.TxtComportamento.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtComportamento.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.TxtComportamento.ForeColor = System.Drawing.Color.DimGray
        Me.TxtComportamento.Location = New System.Drawing.Point(12, 94)
        Me.TxtComportamento.Multiline = True
        Me.TxtComportamento.Name = "TxtComportamento"
        Me.TxtComportamento.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.TxtComportamento.Size = New System.Drawing.Size(491, 102)
        Me.TxtComportamento.TabIndex = 0
        '
        'LblCargo
        '
        Me.LblCargo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCargo.ForeColor = System.Drawing.Color.Blue
        Me.LblCargo.Location = New System.Drawing.Point(9, 9)
        Me.LblCargo.Name = "LblCargo"
        Me.LblCargo.Size = New System.Drawing.Size(494, 26)
        Me.LblCargo.TabIndex = 0
        Me.LblCargo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmbTempo
        '
        Me.CmbTempo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbTempo.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbTempo.ForeColor = System.Drawing.Color.DimGray
        Me.CmbTempo.Location = New System.Drawing.Point(388, 42)
        Me.CmbTempo.Name = "CmbTempo"
        Me.CmbTempo.Size = New System.Drawing.Size(115, 21)
        Me.CmbTempo.TabIndex = 0
        Me.CmbTempo.Visible = False
        '
        'JSumarioPorCargo
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.BtGravar)
        Me.Controls.Add(Me.TxtComportamento)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Me.DTPData)
        Me.Controls.Add(Me.CmbTempo)
        Me.Controls.Add(Label9)
        Me.Controls.Add(Me.LblCargo)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.ThinSizable
        Me.Size = New System.Drawing.Size(513, 239)
        Me.Text = "REGISTO DE SUMÁRIO"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents Label5 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents DtTPRegistoComportamentoHora As Gizmox.WebGUI.Forms.DateTimePicker
    Friend WithEvents DtTPRegistoComportamentoData As Gizmox.WebGUI.Forms.DateTimePicker
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents TxtNumeroSumario As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents Label6 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents CmbGrauComportamento As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents Label2 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents DTPData As Gizmox.WebGUI.Forms.DateTimePicker
    Friend WithEvents TxtComportamento As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents LblCargo As Gizmox.WebGUI.Forms.Label
    Friend WithEvents CmbTempo As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
End Class
