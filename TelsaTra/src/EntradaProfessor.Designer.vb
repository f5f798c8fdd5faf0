<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EntradaProfessor
    Inherits GalmelioMais.Core.Web.UserControlBase

    'UserControl overrides dispose to clean up the component list.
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
        Me.CmbProfessor = New Gizmox.WebGUI.Forms.ComboBox()
        Me.CmbDisciplina = New Gizmox.WebGUI.Forms.ComboBox()
        Me.CmbTurma = New Gizmox.WebGUI.Forms.ComboBox()
        Dim TableLayoutPanel1 As Gizmox.WebGUI.Forms.TableLayoutPanel = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        TableLayoutPanel1.ColumnCount = 3
        TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 1.616162!))
        TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 95.35714!))
        TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 3.214286!))
        TableLayoutPanel1.Controls.Add(Me.CmbProfessor, 1, 1)
        TableLayoutPanel1.Controls.Add(Me.CmbDisciplina, 1, 3)
        TableLayoutPanel1.Controls.Add(Me.CmbTurma, 1, 2)
        TableLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 5
        TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 8.0!))
        TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 26.0!))
        TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 26.0!))
        TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 26.0!))
        TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 8.0!))
        TableLayoutPanel1.Size = New System.Drawing.Size(495, 94)
        TableLayoutPanel1.TabIndex = 0
        '
        'CmbProfessor
        '
        Me.CmbProfessor.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbProfessor.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.CmbProfessor.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbProfessor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProfessor.FormattingEnabled = True
        Me.CmbProfessor.Location = New System.Drawing.Point(7, 8)
        Me.CmbProfessor.Name = "CmbProfessor"
        Me.CmbProfessor.Size = New System.Drawing.Size(266, 22)
        Me.CmbProfessor.TabIndex = 0
        '
        'CmbDisciplina
        '
        Me.CmbDisciplina.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbDisciplina.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.CmbDisciplina.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbDisciplina.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDisciplina.Location = New System.Drawing.Point(7, 60)
        Me.CmbDisciplina.Name = "CmbDisciplina"
        Me.CmbDisciplina.Size = New System.Drawing.Size(266, 22)
        Me.CmbDisciplina.TabIndex = 0
        '
        'CmbTurma
        '
        Me.CmbTurma.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.CmbTurma.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.CmbTurma.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.CmbTurma.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTurma.Location = New System.Drawing.Point(7, 34)
        Me.CmbTurma.Name = "CmbTurma"
        Me.CmbTurma.Size = New System.Drawing.Size(266, 22)
        Me.CmbTurma.TabIndex = 0
        '
        'EntradaProfessor
        '
        Me.Controls.Add(TableLayoutPanel1)
        Me.Size = New System.Drawing.Size(280, 94)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CmbProfessor As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents CmbTurma As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents CmbDisciplina As Gizmox.WebGUI.Forms.ComboBox

End Class
