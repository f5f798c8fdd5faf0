<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuHabilitacoesNew
    Inherits GalmelioMais.Core.Web.UserControlBase

    'UserControl overrides dispose to clean up the component list.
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
        Me.PATitulo = New Gizmox.WebGUI.Forms.Panel()
        Me.btAdicionar = New Gizmox.WebGUI.Forms.Button()
        Me.btApagar = New Gizmox.WebGUI.Forms.Button()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.cmbHabilitacoes = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Panel1 = New Gizmox.WebGUI.Forms.Panel()
        Me.NotaFinalPorDisciplinaNew1 = New TelsaTra.NotaFinalPorDisciplinaNew()
        Me.BarraImpressoes1 = New TelsaTra.BarraImpressoes()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.PATitulo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PATitulo
        '
        Me.PATitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.PATitulo.Controls.Add(Me.btAdicionar)
        Me.PATitulo.Controls.Add(Me.btApagar)
        Me.PATitulo.Controls.Add(Me.Label1)
        Me.PATitulo.Controls.Add(Me.cmbHabilitacoes)
        Me.PATitulo.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.PATitulo.Location = New System.Drawing.Point(0, 0)
        Me.PATitulo.Name = "PATitulo"
        Me.PATitulo.Size = New System.Drawing.Size(1000, 30)
        Me.PATitulo.TabIndex = 0
        '
        'btAdicionar
        '
        Me.btAdicionar.BackColor = System.Drawing.Color.White
        Me.btAdicionar.CustomTemplate = "BtAdicionar_Style"
        Me.btAdicionar.Dock = Gizmox.WebGUI.Forms.DockStyle.Right
        Me.btAdicionar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAdicionar.ForeColor = System.Drawing.Color.Blue
        Me.btAdicionar.Location = New System.Drawing.Point(954, 0)
        Me.btAdicionar.Name = "btAdicionar"
        Me.btAdicionar.Size = New System.Drawing.Size(23, 30)
        Me.btAdicionar.TabIndex = 4
        Me.btAdicionar.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btAdicionar, "Nova Habilitação")
        '
        'btApagar
        '
        Me.btApagar.BackColor = System.Drawing.Color.White
        Me.btApagar.CustomTemplate = "BtApagar_Style"
        Me.btApagar.Dock = Gizmox.WebGUI.Forms.DockStyle.Right
        Me.btApagar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btApagar.ForeColor = System.Drawing.Color.Blue
        Me.btApagar.Location = New System.Drawing.Point(977, 0)
        Me.btApagar.Name = "btApagar"
        Me.btApagar.Size = New System.Drawing.Size(23, 30)
        Me.btApagar.TabIndex = 4
        Me.btApagar.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagar, "Apagar Habilitação")
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Habilitações"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbHabilitacoes
        '
        Me.cmbHabilitacoes.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.cmbHabilitacoes.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbHabilitacoes.FormattingEnabled = True
        Me.cmbHabilitacoes.Location = New System.Drawing.Point(121, 4)
        Me.cmbHabilitacoes.Name = "cmbHabilitacoes"
        Me.cmbHabilitacoes.Size = New System.Drawing.Size(818, 21)
        Me.cmbHabilitacoes.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.NotaFinalPorDisciplinaNew1)
        Me.Panel1.Controls.Add(Me.BarraImpressoes1)
        Me.Panel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1000, 361)
        Me.Panel1.TabIndex = 1
        '
        'NotaFinalPorDisciplinaNew1
        '
        Me.NotaFinalPorDisciplinaNew1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnableAllowFocusChange
        Me.NotaFinalPorDisciplinaNew1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.NotaFinalPorDisciplinaNew1.Location = New System.Drawing.Point(0, 0)
        Me.NotaFinalPorDisciplinaNew1.Name = "NotaFinalPorDisciplinaNew1"
        Me.NotaFinalPorDisciplinaNew1.Size = New System.Drawing.Size(1000, 338)
        Me.NotaFinalPorDisciplinaNew1.TabIndex = 0
        '
        'BarraImpressoes1
        '
        Me.BarraImpressoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnableAllowFocusChange
        Me.BarraImpressoes1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.BarraImpressoes1.Location = New System.Drawing.Point(0, 338)
        Me.BarraImpressoes1.Name = "BarraImpressoes1"
        Me.BarraImpressoes1.Size = New System.Drawing.Size(1000, 23)
        Me.BarraImpressoes1.TabIndex = 1
        '
        'MenuHabilitacoesNew
        '
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PATitulo)
        Me.Size = New System.Drawing.Size(1000, 391)
        Me.PATitulo.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PATitulo As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents cmbHabilitacoes As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents Panel1 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents NotaFinalPorDisciplinaNew1 As NotaFinalPorDisciplinaNew
    Friend WithEvents btAdicionar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btApagar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents BarraImpressoes1 As BarraImpressoes
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
End Class
