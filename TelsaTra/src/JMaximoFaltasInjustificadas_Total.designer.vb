<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JMaximoFaltasInjustificadas_Total
    Inherits GalmelioMais.Core.Web.FormBase

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BtGravar = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.lblDisciplina = New Gizmox.WebGUI.Forms.Label()
        Me.txtMaxFaltasInjustificadas = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtMaxFaltas = New Gizmox.WebGUI.Forms.TextBox()
        Dim Label1 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label2 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(9, 37)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(191, 23)
        Label1.TabIndex = 4
        Label1.Text = "Máximo de Faltas Injustificadas"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(305, 37)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(113, 23)
        Label2.TabIndex = 5
        Label2.Text = "Máximo de Faltas"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtGravar
        '
        Me.BtGravar.BackColor = System.Drawing.Color.White
        Me.BtGravar.CustomTemplate = "BtGravar_Style"
        Me.BtGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtGravar.ForeColor = System.Drawing.Color.Blue
        Me.BtGravar.Location = New System.Drawing.Point(499, 37)
        Me.BtGravar.Name = "BtGravar"
        Me.BtGravar.Size = New System.Drawing.Size(23, 25)
        Me.BtGravar.TabIndex = 0
        Me.BtGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.BtGravar, "Gravar")
        '
        'lblDisciplina
        '
        Me.lblDisciplina.ForeColor = System.Drawing.Color.Blue
        Me.lblDisciplina.Location = New System.Drawing.Point(9, 9)
        Me.lblDisciplina.Name = "lblDisciplina"
        Me.lblDisciplina.Size = New System.Drawing.Size(483, 23)
        Me.lblDisciplina.TabIndex = 3
        Me.lblDisciplina.Text = "Nome da Disciplina"
        Me.lblDisciplina.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMaxFaltasInjustificadas
        '
        Me.txtMaxFaltasInjustificadas.AllowDrag = False
        Me.txtMaxFaltasInjustificadas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtMaxFaltasInjustificadas.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtMaxFaltasInjustificadas.ForeColor = System.Drawing.Color.DimGray
        Me.txtMaxFaltasInjustificadas.Location = New System.Drawing.Point(203, 40)
        Me.txtMaxFaltasInjustificadas.Name = "txtMaxFaltasInjustificadas"
        Me.txtMaxFaltasInjustificadas.Size = New System.Drawing.Size(69, 20)
        Me.txtMaxFaltasInjustificadas.TabIndex = 6
        Me.txtMaxFaltasInjustificadas.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtMaxFaltas
        '
        Me.txtMaxFaltas.AllowDrag = False
        Me.txtMaxFaltas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtMaxFaltas.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtMaxFaltas.ForeColor = System.Drawing.Color.DimGray
        Me.txtMaxFaltas.Location = New System.Drawing.Point(423, 40)
        Me.txtMaxFaltas.Name = "txtMaxFaltas"
        Me.txtMaxFaltas.Size = New System.Drawing.Size(69, 20)
        Me.txtMaxFaltas.TabIndex = 7
        Me.txtMaxFaltas.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'JMaximoFaltasInjustificadas_Total
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.BtGravar)
        Me.Controls.Add(Me.txtMaxFaltas)
        Me.Controls.Add(Me.txtMaxFaltasInjustificadas)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.lblDisciplina)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(532, 72)
        Me.Text = "REGISTO MÁXIMO DE FALTAS"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents lblDisciplina As Gizmox.WebGUI.Forms.Label
    Friend WithEvents txtMaxFaltasInjustificadas As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtMaxFaltas As Gizmox.WebGUI.Forms.TextBox
End Class
