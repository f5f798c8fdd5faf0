<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuControloAcessos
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
        Me.DGAcessos = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtUtilizador = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtTipo = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtIP = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtEntrada = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtSaida = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.SuspendLayout()
        '
        'DGAcessos
        '
        Me.dgtUtilizador.HeaderText = "Utilizador"
        Me.dgtUtilizador.Name = "dgtUtilizador"
        Me.dgtUtilizador.ReadOnly = True
        Me.dgtTipo.HeaderText = "Tipo"
        Me.dgtTipo.Name = "dgtTipo"
        Me.dgtTipo.ReadOnly = True
        Me.dgtIP.HeaderText = "IP"
        Me.dgtIP.Name = "dgtIP"
        Me.dgtIP.ReadOnly = True
        Me.dgtEntrada.HeaderText = "Entrada"
        Me.dgtEntrada.Name = "dgtEntrada"
        Me.dgtEntrada.ReadOnly = True
        Me.dgtSaida.HeaderText = "Saída"
        Me.dgtSaida.Name = "dgtSaida"
        Me.dgtSaida.ReadOnly = True
        Me.DGAcessos.AllowUserToAddRows = False
        Me.DGAcessos.AllowUserToDeleteRows = False
        Me.DGAcessos.RowHeadersVisible = False
        Me.DGAcessos.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtUtilizador, Me.dgtTipo, Me.dgtIP, Me.dgtEntrada, Me.dgtSaida})
        Me.DGAcessos.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGAcessos.Name = "DGAcessos"
        '
        'MenuControloAcessos
        '
        Me.Controls.Add(Me.DGAcessos)
        Me.Size = New System.Drawing.Size(992, 365)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DGAcessos As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtUtilizador As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtTipo As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtIP As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtEntrada As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtSaida As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
End Class
