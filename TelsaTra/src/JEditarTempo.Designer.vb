<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JEditarTempo
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Form Designer
    'It can be modified using the Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btGravar = New Gizmox.WebGUI.Forms.Button()
        Me.msktxtHoraInicioTempo = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.msktxtHoraTermoTempo = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Dim Label1 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label2 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Me.SuspendLayout()
        '
        'btGravar
        '
        Me.btGravar.BackColor = System.Drawing.Color.White
        Me.btGravar.CustomTemplate = "BtGravar_Style"
        Me.btGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGravar.ForeColor = System.Drawing.Color.Blue
        Me.btGravar.Location = New System.Drawing.Point(241, 9)
        Me.btGravar.Name = "btGravar"
        Me.btGravar.Size = New System.Drawing.Size(23, 25)
        Me.btGravar.TabIndex = 0
        Me.btGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGravar, "Gravar")
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(20, 9)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(38, 23)
        Label1.TabIndex = 3
        Label1.Text = "Início"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(135, 9)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(47, 23)
        Label2.TabIndex = 4
        Label2.Text = "Termo"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'msktxtHoraInicioTempo
        '
        Me.msktxtHoraInicioTempo.AllowDrag = False
        Me.msktxtHoraInicioTempo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.msktxtHoraInicioTempo.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.msktxtHoraInicioTempo.CustomStyle = "Masked"
        Me.msktxtHoraInicioTempo.ForeColor = System.Drawing.Color.DimGray
        Me.msktxtHoraInicioTempo.Location = New System.Drawing.Point(65, 12)
        Me.msktxtHoraInicioTempo.Mask = "##:##"
        Me.msktxtHoraInicioTempo.Name = "msktxtHoraInicioTempo"
        Me.msktxtHoraInicioTempo.Size = New System.Drawing.Size(45, 20)
        Me.msktxtHoraInicioTempo.TabIndex = 5
        Me.msktxtHoraInicioTempo.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'msktxtHoraTermoTempo
        '
        Me.msktxtHoraTermoTempo.AllowDrag = False
        Me.msktxtHoraTermoTempo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.msktxtHoraTermoTempo.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.msktxtHoraTermoTempo.CustomStyle = "Masked"
        Me.msktxtHoraTermoTempo.ForeColor = System.Drawing.Color.DimGray
        Me.msktxtHoraTermoTempo.Location = New System.Drawing.Point(188, 12)
        Me.msktxtHoraTermoTempo.Mask = "##:##"
        Me.msktxtHoraTermoTempo.Name = "msktxtHoraTermoTempo"
        Me.msktxtHoraTermoTempo.Size = New System.Drawing.Size(45, 20)
        Me.msktxtHoraTermoTempo.TabIndex = 6
        Me.msktxtHoraTermoTempo.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'JEditarTempo
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.btGravar)
        Me.Controls.Add(Me.msktxtHoraTermoTempo)
        Me.Controls.Add(Me.msktxtHoraInicioTempo)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(274, 43)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents msktxtHoraInicioTempo As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents msktxtHoraTermoTempo As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
End Class
