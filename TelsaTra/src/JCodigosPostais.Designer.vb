<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JCodigosPostais
    Inherits GalmelioMais.Core.Web.FormBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.txtCP4 = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtCP3 = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtLocalidade = New Gizmox.WebGUI.Forms.TextBox()
        Me.btProcurar = New Gizmox.WebGUI.Forms.Button()
        Me.DGCodigos = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtCP4 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtCP3 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtLocalidade = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.SuspendLayout()
        '
        'txtCP4
        '
        Me.txtCP4.Location = New System.Drawing.Point(10, 10)
        Me.txtCP4.Size = New System.Drawing.Size(50, 20)
        Me.txtCP4.Name = "txtCP4"
        '
        'txtCP3
        '
        Me.txtCP3.Location = New System.Drawing.Point(65, 10)
        Me.txtCP3.Size = New System.Drawing.Size(40, 20)
        Me.txtCP3.Name = "txtCP3"
        '
        'txtLocalidade
        '
        Me.txtLocalidade.Location = New System.Drawing.Point(110, 10)
        Me.txtLocalidade.Size = New System.Drawing.Size(300, 20)
        Me.txtLocalidade.Name = "txtLocalidade"
        '
        'btProcurar
        '
        Me.btProcurar.Location = New System.Drawing.Point(415, 9)
        Me.btProcurar.Size = New System.Drawing.Size(23, 21)
        Me.btProcurar.Name = "btProcurar"
        Me.btProcurar.Text = "P"
        Me.ToolTip1.SetToolTip(Me.btProcurar, "Procurar")
        '
        'DGCodigos
        '
        Me.dgtCP4.HeaderText = "Código"
        Me.dgtCP4.Name = "dgtCP4"
        Me.dgtCP4.ReadOnly = True
        Me.dgtCP3.HeaderText = "CP3"
        Me.dgtCP3.Name = "dgtCP3"
        Me.dgtCP3.ReadOnly = True
        Me.dgtLocalidade.HeaderText = "Localidade"
        Me.dgtLocalidade.Name = "dgtLocalidade"
        Me.dgtLocalidade.ReadOnly = True
        Me.DGCodigos.AllowUserToAddRows = False
        Me.DGCodigos.AllowUserToDeleteRows = False
        Me.DGCodigos.RowHeadersVisible = False
        Me.DGCodigos.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtCP4, Me.dgtCP3, Me.dgtLocalidade})
        Me.DGCodigos.Location = New System.Drawing.Point(10, 40)
        Me.DGCodigos.Size = New System.Drawing.Size(455, 245)
        Me.DGCodigos.Name = "DGCodigos"
        '
        'JCodigosPostais
        '
        Me.Controls.Add(Me.DGCodigos)
        Me.Controls.Add(Me.btProcurar)
        Me.Controls.Add(Me.txtLocalidade)
        Me.Controls.Add(Me.txtCP3)
        Me.Controls.Add(Me.txtCP4)
        Me.Size = New System.Drawing.Size(480, 300)
        Me.Text = "Códigos Postais"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents txtCP4 As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtCP3 As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtLocalidade As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents btProcurar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents DGCodigos As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtCP4 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtCP3 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtLocalidade As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
End Class
