<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EscolherProfessor
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Web GUI Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Web GUI Form Designer
    'It can be modified using the Web GUI Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BtImprimir = New Gizmox.WebGUI.Forms.Button
        Me.cmbProfessor = New Gizmox.WebGUI.Forms.ComboBox
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip
        Me.DTPDataFim = New Gizmox.WebGUI.Forms.DateTimePicker
        Me.DTPDataInicio = New Gizmox.WebGUI.Forms.DateTimePicker
        Dim _Label1 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
        Dim _Label2 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
        Dim _Label3 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label
        Me.SuspendLayout()
        '
        '_Label1
        '
        _Label1.ForeColor = System.Drawing.Color.Blue
        _Label1.Location = New System.Drawing.Point(15, 14)
        _Label1.Name = "Label1"
        _Label1.Size = New System.Drawing.Size(67, 23)
        _Label1.TabIndex = 3
        _Label1.Text = "Professor"
        '
        '_Label2
        '
        _Label2.ForeColor = System.Drawing.Color.Blue
        _Label2.Location = New System.Drawing.Point(31, 79)
        _Label2.Name = "Label2"
        _Label2.Size = New System.Drawing.Size(34, 23)
        _Label2.TabIndex = 6
        _Label2.Text = "Até"
        '
        '_Label3
        '
        _Label3.ForeColor = System.Drawing.Color.Blue
        _Label3.Location = New System.Drawing.Point(31, 44)
        _Label3.Name = "Label3"
        _Label3.Size = New System.Drawing.Size(34, 23)
        _Label3.TabIndex = 5
        _Label3.Text = "De"
        '
        'BtImprimir
        '
        Me.BtImprimir.BackColor = System.Drawing.Color.White
        Me.BtImprimir.CustomTemplate = "BtImprime_Style"
        Me.BtImprimir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtImprimir.ForeColor = System.Drawing.Color.Blue
        Me.BtImprimir.Location = New System.Drawing.Point(339, 73)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Size = New System.Drawing.Size(23, 25)
        Me.BtImprimir.TabIndex = 0
        Me.BtImprimir.Text = "I"
        Me.ToolTip1.SetToolTip(Me.BtImprimir, "Imprimir")
        '
        'cmbProfessor
        '
        Me.cmbProfessor.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.cmbProfessor.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(2)
        Me.cmbProfessor.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbProfessor.ForeColor = System.Drawing.Color.DimGray
        Me.cmbProfessor.Location = New System.Drawing.Point(72, 11)
        Me.cmbProfessor.Name = "cmbProfessor"
        Me.cmbProfessor.Size = New System.Drawing.Size(290, 21)
        Me.cmbProfessor.TabIndex = 4
        '
        'DTPDataFim
        '
        Me.DTPDataFim.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.DTPDataFim.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.DTPDataFim.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(2)
        Me.DTPDataFim.CalendarFirstDayOfWeek = Gizmox.WebGUI.Forms.Day.Default
        Me.DTPDataFim.CustomFormat = "dd-MM-yyyy"
        Me.DTPDataFim.CustomStyle = "dd-mm-yy"
        Me.DTPDataFim.ForeColor = System.Drawing.Color.DimGray
        Me.DTPDataFim.Format = Gizmox.WebGUI.Forms.DateTimePickerFormat.[Custom]
        Me.DTPDataFim.Location = New System.Drawing.Point(72, 75)
        Me.DTPDataFim.Name = "DTPDataFim"
        Me.DTPDataFim.Size = New System.Drawing.Size(128, 20)
        Me.DTPDataFim.TabIndex = 4
        '
        'DTPDataInicio
        '
        Me.DTPDataInicio.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.DTPDataInicio.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.DTPDataInicio.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(2)
        Me.DTPDataInicio.CalendarFirstDayOfWeek = Gizmox.WebGUI.Forms.Day.Default
        Me.DTPDataInicio.CustomFormat = "dd-MM-yyyy"
        Me.DTPDataInicio.CustomStyle = "dd-mm-yy"
        Me.DTPDataInicio.ForeColor = System.Drawing.Color.DimGray
        Me.DTPDataInicio.Format = Gizmox.WebGUI.Forms.DateTimePickerFormat.[Custom]
        Me.DTPDataInicio.Location = New System.Drawing.Point(72, 40)
        Me.DTPDataInicio.Name = "DTPDataInicio"
        Me.DTPDataInicio.Size = New System.Drawing.Size(128, 20)
        Me.DTPDataInicio.TabIndex = 3
        '
        'EscolherProfessor
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.BtImprimir)
        Me.Controls.Add(Me.DTPDataInicio)
        Me.Controls.Add(Me.DTPDataFim)
        Me.Controls.Add(_Label3)
        Me.Controls.Add(_Label2)
        Me.Controls.Add(Me.cmbProfessor)
        Me.Controls.Add(_Label1)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(373, 108)
        Me.Text = "SELECCIONAR DADOS PARA A IMPRESSÃO"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtImprimir As Gizmox.WebGUI.Forms.Button
    Friend WithEvents cmbProfessor As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents DTPDataFim As Gizmox.WebGUI.Forms.DateTimePicker
    Friend WithEvents DTPDataInicio As Gizmox.WebGUI.Forms.DateTimePicker
End Class
