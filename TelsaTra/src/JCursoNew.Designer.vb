<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JCursoNew
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Web Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Web Form Designer
    'It can be modified using the Web Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CmbCurso = New Gizmox.WebGUI.Forms.ComboBox()
        Me.btCursoNP = New Gizmox.WebGUI.Forms.Button()
        Me.BtGravar = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Dim Label1 As Gizmox.WebGUI.Forms.Label
        Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(9, 9)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(40, 23)
        Label1.TabIndex = 0
        Label1.Text = "Curso"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbCurso
        '
        Me.CmbCurso.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbCurso.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.CmbCurso.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbCurso.ForeColor = System.Drawing.Color.DimGray
        Me.CmbCurso.Location = New System.Drawing.Point(54, 11)
        Me.CmbCurso.Name = "CmbCurso"
        Me.CmbCurso.Size = New System.Drawing.Size(434, 21)
        Me.CmbCurso.TabIndex = 0
        '
        'btCursoNP
        '
        Me.btCursoNP.BackColor = System.Drawing.Color.White
        Me.btCursoNP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCursoNP.ForeColor = System.Drawing.Color.Blue
        Me.btCursoNP.Location = New System.Drawing.Point(372, 37)
        Me.btCursoNP.Name = "btCursoNP"
        Me.btCursoNP.Size = New System.Drawing.Size(93, 25)
        Me.btCursoNP.TabIndex = 0
        Me.btCursoNP.Text = "Curso NP"
        Me.ToolTip1.SetToolTip(Me.btCursoNP, "Curso Não Presencial (Configuração manual)")
        '
        'BtGravar
        '
        Me.BtGravar.BackColor = System.Drawing.Color.White
        Me.BtGravar.CustomTemplate = "BtGravar_Style"
        Me.BtGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtGravar.ForeColor = System.Drawing.Color.Blue
        Me.BtGravar.Location = New System.Drawing.Point(465, 37)
        Me.BtGravar.Name = "BtGravar"
        Me.BtGravar.Size = New System.Drawing.Size(23, 25)
        Me.BtGravar.TabIndex = 0
        Me.BtGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.BtGravar, "Gravar")
        '
        'JCursoNew
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.BtGravar)
        Me.Controls.Add(Me.btCursoNP)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.CmbCurso)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(498, 72)
        Me.Text = "REGISTO DE CURSO"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents CmbCurso As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents btCursoNP As Gizmox.WebGUI.Forms.Button
End Class
