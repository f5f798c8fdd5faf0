<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddFalta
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
    Me.BtGravar = New Gizmox.WebGUI.Forms.Button()
    Me.DTPData = New Gizmox.WebGUI.Forms.DateTimePicker()
    Me.Label1 = New Gizmox.WebGUI.Forms.Label()
    Me.Label2 = New Gizmox.WebGUI.Forms.Label()
    Me.CmbTempo = New Gizmox.WebGUI.Forms.ComboBox()
    Me.Label3 = New Gizmox.WebGUI.Forms.Label()
    Me.cmbTipo = New Gizmox.WebGUI.Forms.ComboBox()
    Me.cmbDisciplinas = New Gizmox.WebGUI.Forms.ComboBox()
    Me.Label5 = New Gizmox.WebGUI.Forms.Label()
    Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
    Me.SuspendLayout()
    '
    'BtGravar
    '
    Me.BtGravar.BackColor = System.Drawing.Color.White
    Me.BtGravar.CustomTemplate = "BtGravar_Style"
    Me.BtGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtGravar.ForeColor = System.Drawing.Color.Blue
    Me.BtGravar.Location = New System.Drawing.Point(365, 87)
    Me.BtGravar.Name = "BtGravar"
    Me.BtGravar.Size = New System.Drawing.Size(23, 25)
    Me.BtGravar.TabIndex = 0
    Me.BtGravar.Text = "G"
    Me.ToolTip1.SetToolTip(Me.BtGravar, "Gravar")
    '
    'DTPData
    '
    Me.DTPData.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
    Me.DTPData.CalendarFirstDayOfWeek = Gizmox.WebGUI.Forms.Day.Default
    Me.DTPData.CustomFormat = "dd-MM-yyyy"
    Me.DTPData.ForeColor = System.Drawing.Color.Gray
    Me.DTPData.Format = Gizmox.WebGUI.Forms.DateTimePickerFormat.Custom
    Me.DTPData.Location = New System.Drawing.Point(72, 36)
    Me.DTPData.Name = "DTPData"
    Me.DTPData.Size = New System.Drawing.Size(99, 21)
    Me.DTPData.TabIndex = 3
    '
    'Label1
    '
    Me.Label1.ForeColor = System.Drawing.Color.Blue
    Me.Label1.Location = New System.Drawing.Point(14, 38)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(51, 21)
    Me.Label1.TabIndex = 4
    Me.Label1.Text = "Data"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label2
    '
    Me.Label2.ForeColor = System.Drawing.Color.Blue
    Me.Label2.Location = New System.Drawing.Point(14, 62)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(51, 21)
    Me.Label2.TabIndex = 4
    Me.Label2.Text = "Tempo"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'CmbTempo
    '
    Me.CmbTempo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
    Me.CmbTempo.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
    Me.CmbTempo.ForeColor = System.Drawing.Color.Gray
    Me.CmbTempo.Location = New System.Drawing.Point(72, 63)
    Me.CmbTempo.Name = "CmbTempo"
    Me.CmbTempo.Size = New System.Drawing.Size(117, 21)
    Me.CmbTempo.TabIndex = 0
    '
    'Label3
    '
    Me.Label3.ForeColor = System.Drawing.Color.Blue
    Me.Label3.Location = New System.Drawing.Point(14, 89)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(51, 21)
    Me.Label3.TabIndex = 4
    Me.Label3.Text = "Tipo"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'cmbTipo
    '
    Me.cmbTipo.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
    Me.cmbTipo.ForeColor = System.Drawing.Color.Gray
    Me.cmbTipo.FormattingEnabled = True
    Me.cmbTipo.Location = New System.Drawing.Point(72, 90)
    Me.cmbTipo.Name = "cmbTipo"
    Me.cmbTipo.Size = New System.Drawing.Size(117, 21)
    Me.cmbTipo.TabIndex = 5
    '
    'cmbDisciplinas
    '
    Me.cmbDisciplinas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
    Me.cmbDisciplinas.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
    Me.cmbDisciplinas.ForeColor = System.Drawing.Color.Gray
    Me.cmbDisciplinas.Location = New System.Drawing.Point(72, 10)
    Me.cmbDisciplinas.Name = "cmbDisciplinas"
    Me.cmbDisciplinas.Size = New System.Drawing.Size(316, 21)
    Me.cmbDisciplinas.TabIndex = 0
    '
    'Label5
    '
    Me.Label5.ForeColor = System.Drawing.Color.Blue
    Me.Label5.Location = New System.Drawing.Point(7, 9)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(58, 21)
    Me.Label5.TabIndex = 4
    Me.Label5.Text = "Disciplina"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'AddFalta
    '
    Me.BackColor = System.Drawing.Color.LightSteelBlue
    Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
    Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
    Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
    Me.Controls.Add(Me.BtGravar)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.cmbDisciplinas)
    Me.Controls.Add(Me.cmbTipo)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.CmbTempo)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.DTPData)
    Me.CustomTemplate = "PopUpMove"
    Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
    Me.Size = New System.Drawing.Size(398, 122)
    Me.Text = "ADICIONAR FALTAS"
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents BtGravar As Gizmox.WebGUI.Forms.Button
  Friend WithEvents DTPData As Gizmox.WebGUI.Forms.DateTimePicker
  Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
  Friend WithEvents Label2 As Gizmox.WebGUI.Forms.Label
  Friend WithEvents CmbTempo As Gizmox.WebGUI.Forms.ComboBox
  Friend WithEvents Label3 As Gizmox.WebGUI.Forms.Label
  Friend WithEvents cmbTipo As Gizmox.WebGUI.Forms.ComboBox
  Friend WithEvents cmbDisciplinas As Gizmox.WebGUI.Forms.ComboBox
  Friend WithEvents Label5 As Gizmox.WebGUI.Forms.Label
  Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip

End Class
