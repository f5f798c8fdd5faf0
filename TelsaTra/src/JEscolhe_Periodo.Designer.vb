<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JEscolhe_Periodo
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
        Me.BtImprimir = New Gizmox.WebGUI.Forms.Button()
        Me.rbt1P = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbt2P = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbt3P = New Gizmox.WebGUI.Forms.RadioButton()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.SuspendLayout()
        '
        'BtImprimir
        '
        Me.BtImprimir.BackColor = System.Drawing.Color.White
        Me.BtImprimir.CustomTemplate = "BtImprime_Style"
        Me.BtImprimir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtImprimir.ForeColor = System.Drawing.Color.Blue
        Me.BtImprimir.Location = New System.Drawing.Point(350, 7)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Size = New System.Drawing.Size(23, 25)
        Me.BtImprimir.TabIndex = 0
        Me.BtImprimir.Text = "I"
        Me.ToolTip1.SetToolTip(Me.BtImprimir, "Imprimir")
        '
        'rbt1P
        '
        Me.rbt1P.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt1P.ForeColor = System.Drawing.Color.Blue
        Me.rbt1P.Location = New System.Drawing.Point(28, 11)
        Me.rbt1P.Name = "rbt1P"
        Me.rbt1P.Size = New System.Drawing.Size(90, 17)
        Me.rbt1P.TabIndex = 3
        Me.rbt1P.Text = "1º Período"
        '
        'rbt2P
        '
        Me.rbt2P.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt2P.ForeColor = System.Drawing.Color.Blue
        Me.rbt2P.Location = New System.Drawing.Point(132, 11)
        Me.rbt2P.Name = "rbt2P"
        Me.rbt2P.Size = New System.Drawing.Size(90, 17)
        Me.rbt2P.TabIndex = 3
        Me.rbt2P.Text = "2º Período"
        '
        'rbt3P
        '
        Me.rbt3P.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt3P.ForeColor = System.Drawing.Color.Blue
        Me.rbt3P.Location = New System.Drawing.Point(240, 11)
        Me.rbt3P.Name = "rbt3P"
        Me.rbt3P.Size = New System.Drawing.Size(90, 17)
        Me.rbt3P.TabIndex = 3
        Me.rbt3P.Text = "3º Período"
        '
        'JEscolhe_Periodo
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.BtImprimir)
        Me.Controls.Add(Me.rbt3P)
        Me.Controls.Add(Me.rbt2P)
        Me.Controls.Add(Me.rbt1P)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(383, 40)
        Me.Text = "ESCOLHA DE PERÍODO"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtImprimir As Gizmox.WebGUI.Forms.Button
    Friend WithEvents rbt1P As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbt2P As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbt3P As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
End Class
