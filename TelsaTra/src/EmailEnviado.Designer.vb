<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmailEnviado
    Inherits Gizmox.WebGUI.Forms.UserControl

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
        Me.pnlTopo = New Gizmox.WebGUI.Forms.Panel()
        Me.lblTitulo = New Gizmox.WebGUI.Forms.Label()
        Me.btApagar = New Gizmox.WebGUI.Forms.Button()
        Me.DGEmails = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtData = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtDestinatario = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtAssunto = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.SuspendLayout()
        '
        'pnlTopo
        '
        Me.pnlTopo.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.pnlTopo.Size = New System.Drawing.Size(487, 28)
        Me.pnlTopo.Name = "pnlTopo"
        '
        'lblTitulo
        '
        Me.lblTitulo.Location = New System.Drawing.Point(3, 4)
        Me.lblTitulo.Size = New System.Drawing.Size(300, 20)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Text = "Emails Enviados"
        '
        'btApagar
        '
        Me.btApagar.Location = New System.Drawing.Point(458, 3)
        Me.btApagar.Size = New System.Drawing.Size(23, 21)
        Me.btApagar.Name = "btApagar"
        Me.btApagar.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagar, "Apagar Email")
        '
        'DGEmails
        '
        Me.dgtData.HeaderText = "Data"
        Me.dgtData.Name = "dgtData"
        Me.dgtData.ReadOnly = True
        Me.dgtDestinatario.HeaderText = "Destinatário"
        Me.dgtDestinatario.Name = "dgtDestinatario"
        Me.dgtDestinatario.ReadOnly = True
        Me.dgtAssunto.HeaderText = "Assunto"
        Me.dgtAssunto.Name = "dgtAssunto"
        Me.dgtAssunto.ReadOnly = True
        Me.DGEmails.AllowUserToAddRows = False
        Me.DGEmails.AllowUserToDeleteRows = False
        Me.DGEmails.RowHeadersVisible = False
        Me.DGEmails.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtData, Me.dgtDestinatario, Me.dgtAssunto})
        Me.DGEmails.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGEmails.Name = "DGEmails"
        '
        'EmailEnviado
        '
        Me.pnlTopo.Controls.Add(Me.btApagar)
        Me.pnlTopo.Controls.Add(Me.lblTitulo)
        Me.Controls.Add(Me.DGEmails)
        Me.Controls.Add(Me.pnlTopo)
        Me.Size = New System.Drawing.Size(487, 529)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents pnlTopo As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents lblTitulo As Gizmox.WebGUI.Forms.Label
    Friend WithEvents btApagar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents DGEmails As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtData As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtDestinatario As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtAssunto As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
End Class
