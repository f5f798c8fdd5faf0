<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JComportamento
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
        Me.CmbGrauComportamento = New Gizmox.WebGUI.Forms.ComboBox
        Me.TxtComportamento = New Gizmox.WebGUI.Forms.TextBox
        Me.txtHoraComp = New Gizmox.WebGUI.Forms.MaskedTextBox
        Me.txtDataComp = New Gizmox.WebGUI.Forms.MaskedTextBox
        Me.pictGrau = New Gizmox.WebGUI.Forms.PictureBox
        Me.BtGravar = New Gizmox.WebGUI.Forms.Button
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip
        Label1 = New Gizmox.WebGUI.Forms.Label
        Label2 = New Gizmox.WebGUI.Forms.Label
        Label3 = New Gizmox.WebGUI.Forms.Label
        CType(Me.pictGrau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gray)
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(10, 9)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(73, 23)
        Label1.TabIndex = 0
        Label1.Text = "Data/ Hora"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Label2.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gray)
        Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(355, 6)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(41, 23)
        Label2.TabIndex = 0
        Label2.Text = "Grau"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Label3.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gray)
        Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(10, 38)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(104, 23)
        Label3.TabIndex = 0
        Label3.Text = "Comportamento:"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbGrauComportamento
        '
        Me.CmbGrauComportamento.BackColor = System.Drawing.Color.White
        Me.CmbGrauComportamento.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbGrauComportamento.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(2)
        Me.CmbGrauComportamento.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.CmbGrauComportamento.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbGrauComportamento.ForeColor = System.Drawing.Color.DimGray
        Me.CmbGrauComportamento.Location = New System.Drawing.Point(401, 8)
        Me.CmbGrauComportamento.Name = "CmbGrauComportamento"
        Me.CmbGrauComportamento.Size = New System.Drawing.Size(66, 21)
        Me.CmbGrauComportamento.TabIndex = 0
        '
        'TxtComportamento
        '
        Me.TxtComportamento.AllowDrag = False
        Me.TxtComportamento.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtComportamento.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TxtComportamento.ForeColor = System.Drawing.Color.DimGray
        Me.TxtComportamento.Location = New System.Drawing.Point(13, 64)
        Me.TxtComportamento.Multiline = True
        Me.TxtComportamento.Name = "TxtComportamento"
        Me.TxtComportamento.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.TxtComportamento.Size = New System.Drawing.Size(499, 62)
        Me.TxtComportamento.TabIndex = 0
        '
        'txtHoraComp
        '
        Me.txtHoraComp.AllowDrag = False
        Me.txtHoraComp.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtHoraComp.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtHoraComp.CustomStyle = "Masked"
        Me.txtHoraComp.ForeColor = System.Drawing.Color.DimGray
        Me.txtHoraComp.Location = New System.Drawing.Point(163, 9)
        Me.txtHoraComp.Mask = "##:##"
        Me.txtHoraComp.Name = "txtHoraComp"
        Me.txtHoraComp.Size = New System.Drawing.Size(40, 21)
        Me.txtHoraComp.TabIndex = 0
        Me.txtHoraComp.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtDataComp
        '
        Me.txtDataComp.AllowDrag = False
        Me.txtDataComp.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtDataComp.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtDataComp.CustomStyle = "Masked"
        Me.txtDataComp.ForeColor = System.Drawing.Color.DimGray
        Me.txtDataComp.Location = New System.Drawing.Point(91, 9)
        Me.txtDataComp.Mask = "##-##-####"
        Me.txtDataComp.Name = "txtDataComp"
        Me.txtDataComp.Size = New System.Drawing.Size(66, 21)
        Me.txtDataComp.TabIndex = 0
        Me.txtDataComp.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'pictGrau
        '
        Me.pictGrau.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.pictGrau.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.pictGrau.ForeColor = System.Drawing.Color.Transparent
        Me.pictGrau.Location = New System.Drawing.Point(472, 9)
        Me.pictGrau.Name = "pictGrau"
        Me.pictGrau.Size = New System.Drawing.Size(40, 21)
        Me.pictGrau.TabIndex = 0
        Me.pictGrau.TabStop = False
        '
        'BtGravar
        '
        Me.BtGravar.BackColor = System.Drawing.Color.White
        Me.BtGravar.CustomTemplate = "BtGravar_Style"
        Me.BtGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtGravar.ForeColor = System.Drawing.Color.Blue
        Me.BtGravar.Location = New System.Drawing.Point(489, 134)
        Me.BtGravar.Name = "BtGravar"
        Me.BtGravar.Size = New System.Drawing.Size(23, 25)
        Me.BtGravar.TabIndex = 0
        Me.BtGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.BtGravar, "Gravar")
        '
        'JComportamento
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.BtGravar)
        Me.Controls.Add(Me.TxtComportamento)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.CmbGrauComportamento)
        Me.Controls.Add(Me.pictGrau)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.txtDataComp)
        Me.Controls.Add(Me.txtHoraComp)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Size = New System.Drawing.Size(522, 169)
        Me.Text = "REGISTO DE COMPORTAMENTO"
        CType(Me.pictGrau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmbGrauComportamento As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents TxtComportamento As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents BtGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents txtHoraComp As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents txtDataComp As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents pictGrau As Gizmox.WebGUI.Forms.PictureBox
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
End Class
