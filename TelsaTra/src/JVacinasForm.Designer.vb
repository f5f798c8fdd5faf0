<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JVacinasForm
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
        Me.msktxtDataVacina = New Gizmox.WebGUI.Forms.Label()
        Me.cmbNomeVacina = New Gizmox.WebGUI.Forms.ComboBox()
        Me.ckbObrigatoria = New Gizmox.WebGUI.Forms.CheckBox()
        Me.msktxtProxima = New Gizmox.WebGUI.Forms.Label()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Dim lblData As Gizmox.WebGUI.Forms.Label
        Dim Label2 As Gizmox.WebGUI.Forms.Label
        Dim Label5 As Gizmox.WebGUI.Forms.Label
        lblData = New Gizmox.WebGUI.Forms.Label()
        Label2 = New Gizmox.WebGUI.Forms.Label()
        Label5 = New Gizmox.WebGUI.Forms.Label()
        Me.SuspendLayout()
        '
        'lblData
        '
        lblData.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblData.ForeColor = System.Drawing.Color.Blue
        lblData.Location = New System.Drawing.Point(9, 9)
        lblData.Name = "lblData"
        lblData.Size = New System.Drawing.Size(41, 19)
        lblData.TabIndex = 3
        lblData.Text = "Data"
        lblData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(9, 39)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(45, 23)
        Label2.TabIndex = 4
        Label2.Text = "Vacina"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.Color.Blue
        Label5.Location = New System.Drawing.Point(9, 96)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(67, 23)
        Label5.TabIndex = 6
        Label5.Text = "Próx. Dose"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btGravar
        '
        Me.btGravar.BackColor = System.Drawing.Color.White
        Me.btGravar.CustomTemplate = "BtGravar_Style"
        Me.btGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGravar.ForeColor = System.Drawing.Color.Blue
        Me.btGravar.Location = New System.Drawing.Point(312, 95)
        Me.btGravar.Name = "btGravar"
        Me.btGravar.Size = New System.Drawing.Size(23, 25)
        Me.btGravar.TabIndex = 7
        Me.btGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGravar, "Gravar")
        '
        'msktxtDataVacina
        '
        Me.msktxtDataVacina.BackColor = System.Drawing.Color.White
        Me.msktxtDataVacina.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Black)
        Me.msktxtDataVacina.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.msktxtDataVacina.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.msktxtDataVacina.ForeColor = System.Drawing.Color.DimGray
        Me.msktxtDataVacina.Location = New System.Drawing.Point(61, 7)
        Me.msktxtDataVacina.Name = "msktxtDataVacina"
        Me.msktxtDataVacina.Size = New System.Drawing.Size(81, 23)
        Me.msktxtDataVacina.TabIndex = 8
        Me.msktxtDataVacina.Text = "__-__-____"
        Me.msktxtDataVacina.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbNomeVacina
        '
        Me.cmbNomeVacina.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.cmbNomeVacina.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbNomeVacina.ForeColor = System.Drawing.Color.DimGray
        Me.cmbNomeVacina.Location = New System.Drawing.Point(61, 41)
        Me.cmbNomeVacina.Name = "cmbNomeVacina"
        Me.cmbNomeVacina.Size = New System.Drawing.Size(274, 21)
        Me.cmbNomeVacina.TabIndex = 9
        '
        'ckbObrigatoria
        '
        Me.ckbObrigatoria.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbObrigatoria.Location = New System.Drawing.Point(61, 67)
        Me.ckbObrigatoria.Name = "ckbObrigatoria"
        Me.ckbObrigatoria.Size = New System.Drawing.Size(104, 24)
        Me.ckbObrigatoria.TabIndex = 10
        Me.ckbObrigatoria.Text = "Obrigatória"
        '
        'msktxtProxima
        '
        Me.msktxtProxima.BackColor = System.Drawing.Color.White
        Me.msktxtProxima.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Black)
        Me.msktxtProxima.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.msktxtProxima.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.msktxtProxima.ForeColor = System.Drawing.Color.DimGray
        Me.msktxtProxima.Location = New System.Drawing.Point(84, 96)
        Me.msktxtProxima.Name = "msktxtProxima"
        Me.msktxtProxima.Size = New System.Drawing.Size(81, 23)
        Me.msktxtProxima.TabIndex = 8
        Me.msktxtProxima.Text = "__-__-____"
        Me.msktxtProxima.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'JVacinasForm
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.btGravar)
        Me.Controls.Add(Me.msktxtProxima)
        Me.Controls.Add(Me.ckbObrigatoria)
        Me.Controls.Add(Me.cmbNomeVacina)
        Me.Controls.Add(Me.msktxtDataVacina)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Label2)
        Me.Controls.Add(lblData)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(345, 130)
        Me.Text = "REGISTO DE VACINAS"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents msktxtDataVacina As Gizmox.WebGUI.Forms.Label
    Friend WithEvents cmbNomeVacina As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents ckbObrigatoria As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents msktxtProxima As Gizmox.WebGUI.Forms.Label
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
End Class
