<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuFotos
    Inherits GalmelioMais.Core.Web.UserControlBase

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
        Me.OpenFileDialog1 = New Gizmox.WebGUI.Forms.OpenFileDialog()
        Me.pnlProcura = New Gizmox.WebGUI.Forms.Panel()
        Me.lblProcura = New Gizmox.WebGUI.Forms.Label()
        Me.txtProcura = New Gizmox.WebGUI.Forms.TextBox()
        Me.btProcurar = New Gizmox.WebGUI.Forms.Button()
        Me.btFoto = New Gizmox.WebGUI.Forms.Button()
        Me.DGFotos = New Gizmox.WebGUI.Forms.DataGridView()
        Me.SuspendLayout()
        '
        'pnlProcura
        '
        Me.pnlProcura.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.pnlProcura.Size = New System.Drawing.Size(992, 28)
        Me.pnlProcura.Name = "pnlProcura"
        '
        'lblProcura
        '
        Me.lblProcura.Location = New System.Drawing.Point(3, 4)
        Me.lblProcura.Size = New System.Drawing.Size(160, 20)
        Me.lblProcura.Name = "lblProcura"
        Me.lblProcura.Text = "Processo ou Nome:"
        '
        'txtProcura
        '
        Me.txtProcura.Location = New System.Drawing.Point(165, 3)
        Me.txtProcura.Size = New System.Drawing.Size(220, 20)
        Me.txtProcura.Name = "txtProcura"
        '
        'btProcurar
        '
        Me.btProcurar.Location = New System.Drawing.Point(390, 3)
        Me.btProcurar.Size = New System.Drawing.Size(23, 21)
        Me.btProcurar.Name = "btProcurar"
        Me.btProcurar.Text = "P"
        Me.ToolTip1.SetToolTip(Me.btProcurar, "Procurar")
        '
        'btFoto
        '
        Me.btFoto.Location = New System.Drawing.Point(416, 3)
        Me.btFoto.Size = New System.Drawing.Size(23, 21)
        Me.btFoto.Name = "btFoto"
        Me.btFoto.Text = "F"
        Me.ToolTip1.SetToolTip(Me.btFoto, "Carregar Foto do Aluno")
        '
        'DGFotos
        '
        Me.DGFotos.AllowUserToAddRows = False
        Me.DGFotos.AllowUserToDeleteRows = False
        Me.DGFotos.RowHeadersVisible = False
        Me.DGFotos.ReadOnly = True
        Me.DGFotos.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGFotos.Name = "DGFotos"
        '
        'MenuFotos
        '
        Me.pnlProcura.Controls.Add(Me.btFoto)
        Me.pnlProcura.Controls.Add(Me.btProcurar)
        Me.pnlProcura.Controls.Add(Me.txtProcura)
        Me.pnlProcura.Controls.Add(Me.lblProcura)
        Me.Controls.Add(Me.DGFotos)
        Me.Controls.Add(Me.pnlProcura)
        Me.Size = New System.Drawing.Size(992, 365)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents OpenFileDialog1 As Gizmox.WebGUI.Forms.OpenFileDialog
    Friend WithEvents pnlProcura As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents lblProcura As Gizmox.WebGUI.Forms.Label
    Friend WithEvents txtProcura As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents btProcurar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btFoto As Gizmox.WebGUI.Forms.Button
    Friend WithEvents DGFotos As Gizmox.WebGUI.Forms.DataGridView
End Class
