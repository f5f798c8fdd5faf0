<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JConfiguraImpAvalicao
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
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BtImprimir = New Gizmox.WebGUI.Forms.Button()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.Label2 = New Gizmox.WebGUI.Forms.Label()
        Me.Label3 = New Gizmox.WebGUI.Forms.Label()
        Me.cmbDisciplina = New Gizmox.WebGUI.Forms.ComboBox()
        Me.cmbModulo = New Gizmox.WebGUI.Forms.ComboBox()
        Me.cmbData = New Gizmox.WebGUI.Forms.ComboBox()
        Me.ckbImpFaltasTurma = New Gizmox.WebGUI.Forms.CheckBox()
        Me.ckbComFaltas = New Gizmox.WebGUI.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'BtImprimir
        '
        Me.BtImprimir.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Bottom Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.BtImprimir.BackColor = System.Drawing.Color.White
        Me.BtImprimir.CustomTemplate = "BtImprime_Style"
        Me.BtImprimir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtImprimir.ForeColor = System.Drawing.Color.Blue
        Me.BtImprimir.Location = New System.Drawing.Point(320, 157)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Size = New System.Drawing.Size(23, 25)
        Me.BtImprimir.TabIndex = 0
        Me.BtImprimir.Text = "I"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(6, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Disciplina"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(6, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Modulo"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(6, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Data"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbDisciplina
        '
        Me.cmbDisciplina.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.DimGray)
        Me.cmbDisciplina.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbDisciplina.FormattingEnabled = True
        Me.cmbDisciplina.Location = New System.Drawing.Point(91, 12)
        Me.cmbDisciplina.Name = "cmbDisciplina"
        Me.cmbDisciplina.Size = New System.Drawing.Size(252, 21)
        Me.cmbDisciplina.TabIndex = 4
        '
        'cmbModulo
        '
        Me.cmbModulo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.DimGray)
        Me.cmbModulo.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbModulo.FormattingEnabled = True
        Me.cmbModulo.Location = New System.Drawing.Point(91, 40)
        Me.cmbModulo.Name = "cmbModulo"
        Me.cmbModulo.Size = New System.Drawing.Size(121, 21)
        Me.cmbModulo.TabIndex = 4
        '
        'cmbData
        '
        Me.cmbData.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.DimGray)
        Me.cmbData.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbData.FormattingEnabled = True
        Me.cmbData.Location = New System.Drawing.Point(91, 69)
        Me.cmbData.Name = "cmbData"
        Me.cmbData.Size = New System.Drawing.Size(121, 21)
        Me.cmbData.TabIndex = 4
        '
        'ckbImpFaltasTurma
        '
        Me.ckbImpFaltasTurma.AutoSize = True
        Me.ckbImpFaltasTurma.Checked = True
        Me.ckbImpFaltasTurma.CheckState = Gizmox.WebGUI.Forms.CheckState.Checked
        Me.ckbImpFaltasTurma.ForeColor = System.Drawing.Color.Blue
        Me.ckbImpFaltasTurma.Location = New System.Drawing.Point(91, 100)
        Me.ckbImpFaltasTurma.Name = "ckbImpFaltasTurma"
        Me.ckbImpFaltasTurma.Size = New System.Drawing.Size(177, 17)
        Me.ckbImpFaltasTurma.TabIndex = 5
        Me.ckbImpFaltasTurma.Text = "Mostrar apenas faltas na turma"
        '
        'ckbComFaltas
        '
        Me.ckbComFaltas.AutoSize = True
        Me.ckbComFaltas.Checked = True
        Me.ckbComFaltas.CheckState = Gizmox.WebGUI.Forms.CheckState.Checked
        Me.ckbComFaltas.ForeColor = System.Drawing.Color.Blue
        Me.ckbComFaltas.Location = New System.Drawing.Point(91, 128)
        Me.ckbComFaltas.Name = "ckbComFaltas"
        Me.ckbComFaltas.Size = New System.Drawing.Size(77, 17)
        Me.ckbComFaltas.TabIndex = 5
        Me.ckbComFaltas.Text = "Com faltas"
        '
        'JConfiguraImpAvalicao
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.ckbComFaltas)
        Me.Controls.Add(Me.BtImprimir)
        Me.Controls.Add(Me.ckbImpFaltasTurma)
        Me.Controls.Add(Me.cmbData)
        Me.Controls.Add(Me.cmbModulo)
        Me.Controls.Add(Me.cmbDisciplina)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.CustomTemplate = "PopUpMove"
        Me.ForeColor = System.Drawing.Color.Blue
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(353, 191)
        Me.Text = "SELECCIONAR DADOS PARA A IMPRESSÃO"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtImprimir As Gizmox.WebGUI.Forms.Button
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents Label2 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents Label3 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents cmbDisciplina As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents cmbModulo As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents cmbData As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents ckbImpFaltasTurma As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents ckbComFaltas As Gizmox.WebGUI.Forms.CheckBox
End Class
