<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JMedidaCorrectiva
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
        Dim Label1 As Gizmox.WebGUI.Forms.Label
        Dim Label2 As Gizmox.WebGUI.Forms.Label
        Dim Label3 As Gizmox.WebGUI.Forms.Label
        Dim Label6 As Gizmox.WebGUI.Forms.Label
        Me.TxtMedida = New Gizmox.WebGUI.Forms.TextBox
        Me.DTPData = New Gizmox.WebGUI.Forms.DateTimePicker
        Me.txtRFI = New Gizmox.WebGUI.Forms.TextBox
        Me.Label5 = New Gizmox.WebGUI.Forms.Label
        Me.txtRFJ = New Gizmox.WebGUI.Forms.TextBox
        Me.txtAvaliacao = New Gizmox.WebGUI.Forms.TextBox
        Me.BtGravar = New Gizmox.WebGUI.Forms.Button
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip
        Label1 = New Gizmox.WebGUI.Forms.Label
        Label2 = New Gizmox.WebGUI.Forms.Label
        Label3 = New Gizmox.WebGUI.Forms.Label
        Label6 = New Gizmox.WebGUI.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gray)
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(9, 8)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(34, 23)
        Label1.TabIndex = 0
        Label1.Text = "Data"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Label2.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gray)
        Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(308, 7)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(35, 23)
        Label2.TabIndex = 0
        Label2.Text = "RFI"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Label3.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gray)
        Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(9, 36)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(145, 19)
        Label3.TabIndex = 0
        Label3.Text = "Medida Correctiva:"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Label6.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gray)
        Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ForeColor = System.Drawing.Color.Blue
        Label6.Location = New System.Drawing.Point(305, 36)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(145, 19)
        Label6.TabIndex = 0
        Label6.Text = "Avaliação:"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtMedida
        '
        Me.TxtMedida.AllowDrag = False
        Me.TxtMedida.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtMedida.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.TxtMedida.ForeColor = System.Drawing.Color.DimGray
        Me.TxtMedida.Location = New System.Drawing.Point(12, 58)
        Me.TxtMedida.Multiline = True
        Me.TxtMedida.Name = "TxtMedida"
        Me.TxtMedida.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.TxtMedida.Size = New System.Drawing.Size(277, 99)
        Me.TxtMedida.TabIndex = 0
        '
        'DTPData
        '
        Me.DTPData.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.DTPData.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.DTPData.CalendarFirstDayOfWeek = Gizmox.WebGUI.Forms.Day.Default
        Me.DTPData.CustomFormat = "dd-MM-yyyy"
        Me.DTPData.ForeColor = System.Drawing.Color.DimGray
        Me.DTPData.Format = Gizmox.WebGUI.Forms.DateTimePickerFormat.Custom
        Me.DTPData.Location = New System.Drawing.Point(48, 10)
        Me.DTPData.Name = "DTPData"
        Me.DTPData.Size = New System.Drawing.Size(90, 21)
        Me.DTPData.TabIndex = 0
        '
        'txtRFI
        '
        Me.txtRFI.AllowDrag = False
        Me.txtRFI.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtRFI.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtRFI.ForeColor = System.Drawing.Color.DimGray
        Me.txtRFI.Location = New System.Drawing.Point(353, 10)
        Me.txtRFI.Margin = New Gizmox.WebGUI.Forms.Padding(10, 0, 0, 0)
        Me.txtRFI.Name = "txtRFI"
        Me.txtRFI.Size = New System.Drawing.Size(50, 20)
        Me.txtRFI.TabIndex = 0
        Me.txtRFI.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(403, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "RFJ"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRFJ
        '
        Me.txtRFJ.AllowDrag = False
        Me.txtRFJ.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtRFJ.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtRFJ.ForeColor = System.Drawing.Color.DimGray
        Me.txtRFJ.Location = New System.Drawing.Point(461, 10)
        Me.txtRFJ.Margin = New Gizmox.WebGUI.Forms.Padding(10, 0, 0, 0)
        Me.txtRFJ.Name = "txtRFJ"
        Me.txtRFJ.Size = New System.Drawing.Size(50, 20)
        Me.txtRFJ.TabIndex = 0
        Me.txtRFJ.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtAvaliacao
        '
        Me.txtAvaliacao.AllowDrag = False
        Me.txtAvaliacao.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtAvaliacao.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtAvaliacao.ForeColor = System.Drawing.Color.DimGray
        Me.txtAvaliacao.Location = New System.Drawing.Point(295, 58)
        Me.txtAvaliacao.Multiline = True
        Me.txtAvaliacao.Name = "txtAvaliacao"
        Me.txtAvaliacao.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.txtAvaliacao.Size = New System.Drawing.Size(216, 99)
        Me.txtAvaliacao.TabIndex = 0
        '
        'BtGravar
        '
        Me.BtGravar.BackColor = System.Drawing.Color.White
        Me.BtGravar.CustomTemplate = "BtGravar_Style"
        Me.BtGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtGravar.ForeColor = System.Drawing.Color.Blue
        Me.BtGravar.Location = New System.Drawing.Point(488, 165)
        Me.BtGravar.Name = "BtGravar"
        Me.BtGravar.Size = New System.Drawing.Size(23, 25)
        Me.BtGravar.TabIndex = 0
        Me.BtGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.BtGravar, "Gravar")
        '
        'JMedidaCorrectiva
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.BtGravar)
        Me.Controls.Add(Me.txtAvaliacao)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Me.TxtMedida)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Me.txtRFJ)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtRFI)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.DTPData)
        Me.Controls.Add(Label1)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Size = New System.Drawing.Size(522, 200)
        Me.Text = "REGISTO DA MEDIDA CORRECTIVA"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtMedida As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents BtGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents Label5 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents txtRFI As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtRFJ As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtAvaliacao As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents DTPData As Gizmox.WebGUI.Forms.DateTimePicker
End Class
