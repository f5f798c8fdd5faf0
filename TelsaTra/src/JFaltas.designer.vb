<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JFaltas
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
        Me.MarcacaoFaltasporDisciplina1 = New TelsaTra.MarcacaoFaltasporDisciplina()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.SuspendLayout()
        '
        'BtGravar
        '
        Me.BtGravar.BackColor = System.Drawing.Color.White
        Me.BtGravar.CustomTemplate = "BtGravar_Style"
        Me.BtGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtGravar.ForeColor = System.Drawing.Color.Blue
        Me.BtGravar.Location = New System.Drawing.Point(547, 259)
        Me.BtGravar.Name = "BtGravar"
        Me.BtGravar.Size = New System.Drawing.Size(23, 25)
        Me.BtGravar.TabIndex = 0
        Me.BtGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.BtGravar, "Gravar")
        '
        'MarcacaoFaltasporDisciplina1
        '
        Me.MarcacaoFaltasporDisciplina1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MarcacaoFaltasporDisciplina1.Data_Fim = New Date(CType(0, Long))
        Me.MarcacaoFaltasporDisciplina1.Data_Inicio = New Date(CType(0, Long))
        Me.MarcacaoFaltasporDisciplina1.ID_Matricula = 0
        Me.MarcacaoFaltasporDisciplina1.Location = New System.Drawing.Point(9, 9)
        Me.MarcacaoFaltasporDisciplina1.Name = "MarcacaoFaltasporDisciplina1"
        Me.MarcacaoFaltasporDisciplina1.Size = New System.Drawing.Size(561, 245)
        Me.MarcacaoFaltasporDisciplina1.TabIndex = 0
        Me.MarcacaoFaltasporDisciplina1.UtilizadorNaoPodeJustificarFaltas = False
        '
        'JFaltas
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.BtGravar)
        Me.Controls.Add(Me.MarcacaoFaltasporDisciplina1)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(580, 294)
        Me.Text = "REGISTO DE FALTAS"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MarcacaoFaltasporDisciplina1 As MarcacaoFaltasporDisciplina
    Friend WithEvents BtGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
End Class
