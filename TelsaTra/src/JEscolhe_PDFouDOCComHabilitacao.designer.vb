<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JEscolhe_PDFouDOCComHabilitacao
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
        Me.rbtPDF = New Gizmox.WebGUI.Forms.RadioButton
        Me.rbtDoc = New Gizmox.WebGUI.Forms.RadioButton
        Me.btnSave = New Gizmox.WebGUI.Forms.Button
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip
        Me.Panel1 = New Gizmox.WebGUI.Forms.Panel
        Me.pnlHabil = New Gizmox.WebGUI.Forms.Panel
        Me.ctrHabil = New TelsaTra.EscolherHabilitacao
        Dim GroupBox3 As Gizmox.WebGUI.Forms.GroupBox = New Gizmox.WebGUI.Forms.GroupBox
        GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlHabil.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        GroupBox3.Controls.Add(Me.rbtPDF)
        GroupBox3.Controls.Add(Me.rbtDoc)
        GroupBox3.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox3.ForeColor = System.Drawing.Color.Blue
        GroupBox3.Location = New System.Drawing.Point(5, 3)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New System.Drawing.Size(304, 47)
        GroupBox3.TabIndex = 4
        GroupBox3.TabStop = False
        GroupBox3.Text = "Formato"
        '
        'rbtPDF
        '
        Me.rbtPDF.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Empty)
        Me.rbtPDF.Checked = True
        Me.rbtPDF.ForeColor = System.Drawing.Color.Blue
        Me.rbtPDF.Location = New System.Drawing.Point(50, 18)
        Me.rbtPDF.Margin = New Gizmox.WebGUI.Forms.Padding(0, 5, 0, 0)
        Me.rbtPDF.Name = "rbtPDF"
        Me.rbtPDF.Size = New System.Drawing.Size(75, 24)
        Me.rbtPDF.TabIndex = 2
        Me.rbtPDF.Tag = "1"
        Me.rbtPDF.Text = "PDF"
        '
        'rbtDoc
        '
        Me.rbtDoc.ForeColor = System.Drawing.Color.Blue
        Me.rbtDoc.Location = New System.Drawing.Point(206, 18)
        Me.rbtDoc.Margin = New Gizmox.WebGUI.Forms.Padding(0, 5, 0, 0)
        Me.rbtDoc.Name = "rbtDoc"
        Me.rbtDoc.Size = New System.Drawing.Size(75, 24)
        Me.rbtDoc.TabIndex = 3
        Me.rbtDoc.Tag = "2"
        Me.rbtDoc.Text = "Word"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Bottom Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.CustomTemplate = "BtImprime_Style"
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Blue
        Me.btnSave.Location = New System.Drawing.Point(282, 109)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(23, 25)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "I"
        Me.ToolTip1.SetToolTip(Me.btnSave, "Imprimir")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(GroupBox3)
        Me.Panel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 50)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(314, 56)
        Me.Panel1.TabIndex = 10
        '
        'pnlHabil
        '
        Me.pnlHabil.Controls.Add(Me.ctrHabil)
        Me.pnlHabil.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.pnlHabil.DockPadding.Left = 5
        Me.pnlHabil.DockPadding.Right = 5
        Me.pnlHabil.Location = New System.Drawing.Point(0, 0)
        Me.pnlHabil.Name = "pnlHabil"
        Me.pnlHabil.Padding = New Gizmox.WebGUI.Forms.Padding(5, 0, 5, 0)
        Me.pnlHabil.Size = New System.Drawing.Size(314, 50)
        Me.pnlHabil.TabIndex = 11
        '
        'ctrHabil
        '
        Me.ctrHabil.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.ctrHabil.BackColor = System.Drawing.Color.Transparent
        Me.ctrHabil.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.ctrHabil.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(CType(3, Short))
        Me.ctrHabil.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.ctrHabil.Location = New System.Drawing.Point(0, 0)
        Me.ctrHabil.Name = "ctrHabil"
        Me.ctrHabil.Size = New System.Drawing.Size(302, 50)
        Me.ctrHabil.TabIndex = 0
        '
        'JEscolhe_PDFouDOCComHabilitacao
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(CType(3, Short))
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlHabil)
        Me.Controls.Add(Me.btnSave)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(314, 140)
        Me.StartPosition = Gizmox.WebGUI.Forms.FormStartPosition.CenterScreen
        Me.Text = "OPÇÕES IMPRESSÃO"
        GroupBox3.ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        Me.pnlHabil.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents btnSave As Gizmox.WebGUI.Forms.Button
    Friend WithEvents rbtPDF As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbtDoc As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents Panel1 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents pnlHabil As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents ctrHabil As TelsaTra.EscolherHabilitacao
End Class
