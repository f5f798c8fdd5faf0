<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class JAddTurma
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BtGravar = New Gizmox.WebGUI.Forms.Button()
        Me.cmbCurriculo = New Gizmox.WebGUI.Forms.ComboBox()
        Me.cmbAno = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.Label2 = New Gizmox.WebGUI.Forms.Label()
        Me.Label3 = New Gizmox.WebGUI.Forms.Label()
        Me.txtTurma = New Gizmox.WebGUI.Forms.TextBox()
        Me.ckbGlobal = New Gizmox.WebGUI.Forms.CheckBox()
        Me.ckbMISI = New Gizmox.WebGUI.Forms.CheckBox()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.SuspendLayout()
        '
        'BtGravar
        '
        Me.BtGravar.BackColor = System.Drawing.Color.White
        Me.BtGravar.CustomTemplate = "BtGravar_Style"
        Me.BtGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtGravar.ForeColor = System.Drawing.Color.Blue
        Me.BtGravar.Location = New System.Drawing.Point(389, 98)
        Me.BtGravar.Name = "BtGravar"
        Me.BtGravar.Size = New System.Drawing.Size(23, 25)
        Me.BtGravar.TabIndex = 0
        Me.BtGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.BtGravar, "Gravar")
        '
        'cmbCurriculo
        '
        Me.cmbCurriculo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.cmbCurriculo.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbCurriculo.ForeColor = System.Drawing.Color.DimGray
        Me.cmbCurriculo.Location = New System.Drawing.Point(68, 12)
        Me.cmbCurriculo.Margin = New Gizmox.WebGUI.Forms.Padding(0, 0, 2, 0)
        Me.cmbCurriculo.Name = "cmbCurriculo"
        Me.cmbCurriculo.Size = New System.Drawing.Size(344, 21)
        Me.cmbCurriculo.TabIndex = 0
        '
        'cmbAno
        '
        Me.cmbAno.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.cmbAno.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbAno.ForeColor = System.Drawing.Color.DimGray
        Me.cmbAno.Location = New System.Drawing.Point(68, 43)
        Me.cmbAno.Margin = New Gizmox.WebGUI.Forms.Padding(0, 0, 2, 0)
        Me.cmbAno.Name = "cmbAno"
        Me.cmbAno.Size = New System.Drawing.Size(128, 21)
        Me.cmbAno.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 24)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Curso"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(10, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 21)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Ano"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(9, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 21)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Turma"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTurma
        '
        Me.txtTurma.AllowDrag = False
        Me.txtTurma.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtTurma.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtTurma.Location = New System.Drawing.Point(68, 72)
        Me.txtTurma.Name = "txtTurma"
        Me.txtTurma.Size = New System.Drawing.Size(128, 20)
        Me.txtTurma.TabIndex = 4
        '
        'ckbGlobal
        '
        Me.ckbGlobal.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckbGlobal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbGlobal.ForeColor = System.Drawing.Color.Blue
        Me.ckbGlobal.Location = New System.Drawing.Point(346, 69)
        Me.ckbGlobal.Name = "ckbGlobal"
        Me.ckbGlobal.Size = New System.Drawing.Size(66, 24)
        Me.ckbGlobal.TabIndex = 5
        Me.ckbGlobal.Text = "Global"
        '
        'ckbMISI
        '
        Me.ckbMISI.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckbMISI.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbMISI.ForeColor = System.Drawing.Color.Blue
        Me.ckbMISI.Location = New System.Drawing.Point(298, 41)
        Me.ckbMISI.Name = "ckbMISI"
        Me.ckbMISI.Size = New System.Drawing.Size(114, 24)
        Me.ckbMISI.TabIndex = 5
        Me.ckbMISI.Text = "Exportar MISI"
        '
        'JAddTurma
        '
        Me.BackColor = System.Drawing.Color.White
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.BtGravar)
        Me.Controls.Add(Me.ckbMISI)
        Me.Controls.Add(Me.ckbGlobal)
        Me.Controls.Add(Me.txtTurma)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbAno)
        Me.Controls.Add(Me.cmbCurriculo)
        Me.CustomTemplate = "PopUpMove"
        Me.ForeColor = System.Drawing.Color.Blue
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Size = New System.Drawing.Size(422, 133)
        Me.Text = "CRIAR/EDITAR TURMA"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents cmbCurriculo As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents cmbAno As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents Label2 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents Label3 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents txtTurma As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents ckbGlobal As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents ckbMISI As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
End Class
