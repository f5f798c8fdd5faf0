<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegistoProcessoDisciplinar
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Designer
    ' It can be modified using the Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TxtObservacoesProcessoDisciplinar = New Gizmox.WebGUI.Forms.TextBox()
        Me.CmbMotivo = New Gizmox.WebGUI.Forms.ComboBox()
        Me.CmbMedida = New Gizmox.WebGUI.Forms.ComboBox()
        Me.BtNovoMotivo = New Gizmox.WebGUI.Forms.Button()
        Me.BtNovaMedida = New Gizmox.WebGUI.Forms.Button()
        Me.txtDataMedida = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.DTPDataOcorrencia = New Gizmox.WebGUI.Forms.DateTimePicker()
        Me.TxtNumeroProcessoDisciplinar = New Gizmox.WebGUI.Forms.TextBox()
        Me.Button1 = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Dim Label1 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label2 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label3 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label4 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label5 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label6 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(9, 9)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(119, 23)
        Label1.TabIndex = 0
        Label1.Text = "Nº Proc. Disciplinar"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(9, 37)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(119, 23)
        Label2.TabIndex = 0
        Label2.Text = "Data da Ocorrência"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(9, 66)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(119, 23)
        Label3.TabIndex = 0
        Label3.Text = "Data da Medida"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ForeColor = System.Drawing.Color.Blue
        Label4.Location = New System.Drawing.Point(271, 9)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(52, 23)
        Label4.TabIndex = 0
        Label4.Text = "Motivo"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.Color.Blue
        Label5.Location = New System.Drawing.Point(271, 37)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(52, 23)
        Label5.TabIndex = 0
        Label5.Text = "Medida"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ForeColor = System.Drawing.Color.Blue
        Label6.Location = New System.Drawing.Point(40, 94)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(88, 23)
        Label6.TabIndex = 0
        Label6.Text = "Observações:"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtObservacoesProcessoDisciplinar
        '
        Me.TxtObservacoesProcessoDisciplinar.AllowDrag = False
        Me.TxtObservacoesProcessoDisciplinar.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtObservacoesProcessoDisciplinar.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.TxtObservacoesProcessoDisciplinar.ForeColor = System.Drawing.Color.DimGray
        Me.TxtObservacoesProcessoDisciplinar.Location = New System.Drawing.Point(136, 97)
        Me.TxtObservacoesProcessoDisciplinar.MaxLength = 255
        Me.TxtObservacoesProcessoDisciplinar.Multiline = True
        Me.TxtObservacoesProcessoDisciplinar.Name = "TxtObservacoesProcessoDisciplinar"
        Me.TxtObservacoesProcessoDisciplinar.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.TxtObservacoesProcessoDisciplinar.Size = New System.Drawing.Size(530, 54)
        Me.TxtObservacoesProcessoDisciplinar.TabIndex = 0
        '
        'CmbMotivo
        '
        Me.CmbMotivo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbMotivo.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbMotivo.ForeColor = System.Drawing.Color.DimGray
        Me.CmbMotivo.Location = New System.Drawing.Point(330, 9)
        Me.CmbMotivo.Name = "CmbMotivo"
        Me.CmbMotivo.Size = New System.Drawing.Size(306, 21)
        Me.CmbMotivo.TabIndex = 0
        '
        'CmbMedida
        '
        Me.CmbMedida.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbMedida.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbMedida.ForeColor = System.Drawing.Color.DimGray
        Me.CmbMedida.Location = New System.Drawing.Point(330, 37)
        Me.CmbMedida.Name = "CmbMedida"
        Me.CmbMedida.Size = New System.Drawing.Size(306, 21)
        Me.CmbMedida.TabIndex = 0
        '
        'BtNovoMotivo
        '
        Me.BtNovoMotivo.BackColor = System.Drawing.Color.White
        Me.BtNovoMotivo.CustomTemplate = "BtAdicionar_Style"
        Me.BtNovoMotivo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtNovoMotivo.ForeColor = System.Drawing.Color.Blue
        Me.BtNovoMotivo.Location = New System.Drawing.Point(642, 9)
        Me.BtNovoMotivo.Name = "BtNovoMotivo"
        Me.BtNovoMotivo.Size = New System.Drawing.Size(25, 21)
        Me.BtNovoMotivo.TabIndex = 0
        Me.BtNovoMotivo.Text = "+"
        Me.ToolTip1.SetToolTip(Me.BtNovoMotivo, "Novo Motivo")
        '
        'BtNovaMedida
        '
        Me.BtNovaMedida.BackColor = System.Drawing.Color.White
        Me.BtNovaMedida.CustomTemplate = "BtAdicionar_Style"
        Me.BtNovaMedida.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtNovaMedida.ForeColor = System.Drawing.Color.Blue
        Me.BtNovaMedida.Location = New System.Drawing.Point(642, 37)
        Me.BtNovaMedida.Name = "BtNovaMedida"
        Me.BtNovaMedida.Size = New System.Drawing.Size(25, 21)
        Me.BtNovaMedida.TabIndex = 0
        Me.BtNovaMedida.Text = "+"
        Me.ToolTip1.SetToolTip(Me.BtNovaMedida, "Nova Medida Disciplinar")
        '
        'txtDataMedida
        '
        Me.txtDataMedida.AllowDrag = False
        Me.txtDataMedida.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtDataMedida.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.txtDataMedida.CustomStyle = "Masked"
        Me.txtDataMedida.ForeColor = System.Drawing.Color.DimGray
        Me.txtDataMedida.Location = New System.Drawing.Point(136, 66)
        Me.txtDataMedida.Mask = "##-##-####"
        Me.txtDataMedida.Name = "txtDataMedida"
        Me.txtDataMedida.Size = New System.Drawing.Size(69, 21)
        Me.txtDataMedida.TabIndex = 0
        Me.txtDataMedida.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'DTPDataOcorrencia
        '
        Me.DTPDataOcorrencia.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Left) _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.DTPDataOcorrencia.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.DTPDataOcorrencia.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.DTPDataOcorrencia.CalendarFirstDayOfWeek = Gizmox.WebGUI.Forms.Day.Default
        Me.DTPDataOcorrencia.CustomFormat = "dd-MM-yyyy"
        Me.DTPDataOcorrencia.ForeColor = System.Drawing.Color.DimGray
        Me.DTPDataOcorrencia.Format = Gizmox.WebGUI.Forms.DateTimePickerFormat.Custom
        Me.DTPDataOcorrencia.Location = New System.Drawing.Point(136, 37)
        Me.DTPDataOcorrencia.Name = "DTPDataOcorrencia"
        Me.DTPDataOcorrencia.Size = New System.Drawing.Size(119, 21)
        Me.DTPDataOcorrencia.TabIndex = 0
        '
        'TxtNumeroProcessoDisciplinar
        '
        Me.TxtNumeroProcessoDisciplinar.AllowDrag = False
        Me.TxtNumeroProcessoDisciplinar.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtNumeroProcessoDisciplinar.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.TxtNumeroProcessoDisciplinar.ForeColor = System.Drawing.Color.DimGray
        Me.TxtNumeroProcessoDisciplinar.Location = New System.Drawing.Point(136, 9)
        Me.TxtNumeroProcessoDisciplinar.MaxLength = 50
        Me.TxtNumeroProcessoDisciplinar.Name = "TxtNumeroProcessoDisciplinar"
        Me.TxtNumeroProcessoDisciplinar.Size = New System.Drawing.Size(69, 21)
        Me.TxtNumeroProcessoDisciplinar.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.CustomTemplate = "BtGravar_Style"
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Blue
        Me.Button1.Location = New System.Drawing.Point(643, 159)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(23, 25)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "G"
        Me.ToolTip1.SetToolTip(Me.Button1, "Gravar")
        '
        'RegistoProcessoDisciplinar
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TxtObservacoesProcessoDisciplinar)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.txtDataMedida)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Me.BtNovaMedida)
        Me.Controls.Add(Me.BtNovoMotivo)
        Me.Controls.Add(Me.CmbMedida)
        Me.Controls.Add(Me.CmbMotivo)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.TxtNumeroProcessoDisciplinar)
        Me.Controls.Add(Me.DTPDataOcorrencia)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Size = New System.Drawing.Size(677, 194)
        Me.Text = "REGISTO DO PROCESSO DISCIPLINAR"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtObservacoesProcessoDisciplinar As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents DTPDataOcorrencia As Gizmox.WebGUI.Forms.DateTimePicker
    Friend WithEvents CmbMotivo As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents CmbMedida As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents BtNovoMotivo As Gizmox.WebGUI.Forms.Button
    Friend WithEvents BtNovaMedida As Gizmox.WebGUI.Forms.Button
    Friend WithEvents TxtNumeroProcessoDisciplinar As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents Button1 As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents txtDataMedida As Gizmox.WebGUI.Forms.MaskedTextBox
End Class
