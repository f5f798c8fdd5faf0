<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JAnoLectivo
    Inherits GalmelioMais.Core.Web.FormBase

    'Form1 overrides dispose to clean up the component list.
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
        Me.btSim = New Gizmox.WebGUI.Forms.Button()
        Me.btAno = New Gizmox.WebGUI.Forms.Button()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.AnoLectivoNovo = New Gizmox.WebGUI.Forms.Label()
        Me.Label3 = New Gizmox.WebGUI.Forms.Label()
        Me.SuspendLayout()
        '
        'btSim
        '
        Me.btSim.BackColor = System.Drawing.Color.White
        Me.btSim.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSim.ForeColor = System.Drawing.Color.Blue
        Me.btSim.Location = New System.Drawing.Point(67, 43)
        Me.btSim.Name = "btSim"
        Me.btSim.Size = New System.Drawing.Size(40, 25)
        Me.btSim.TabIndex = 2
        Me.btSim.Text = "Sim"
        '
        'btAno
        '
        Me.btAno.BackColor = System.Drawing.Color.White
        Me.btAno.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAno.ForeColor = System.Drawing.Color.Blue
        Me.btAno.Location = New System.Drawing.Point(129, 43)
        Me.btAno.Name = "btAno"
        Me.btAno.Size = New System.Drawing.Size(40, 25)
        Me.btAno.TabIndex = 3
        Me.btAno.Text = "Não"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(36, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Criar o Ano Lectivo"
        '
        'AnoLectivoNovo
        '
        Me.AnoLectivoNovo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnoLectivoNovo.ForeColor = System.Drawing.Color.Blue
        Me.AnoLectivoNovo.Location = New System.Drawing.Point(133, 9)
        Me.AnoLectivoNovo.Name = "AnoLectivoNovo"
        Me.AnoLectivoNovo.Size = New System.Drawing.Size(56, 23)
        Me.AnoLectivoNovo.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(185, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 23)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "?"
        '
        'JAnoLectivo
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.[Single]
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.AnoLectivoNovo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btAno)
        Me.Controls.Add(Me.btSim)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Size = New System.Drawing.Size(237, 79)
        Me.Text = "ANO LECTIVO"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btSim As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btAno As Gizmox.WebGUI.Forms.Button
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents AnoLectivoNovo As Gizmox.WebGUI.Forms.Label
    Friend WithEvents Label3 As Gizmox.WebGUI.Forms.Label
End Class
