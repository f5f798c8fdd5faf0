<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuDocumentos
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
        Me.pnlBotoes = New Gizmox.WebGUI.Forms.Panel()
        Me.btNovo = New Gizmox.WebGUI.Forms.Button()
        Me.btDescarregar = New Gizmox.WebGUI.Forms.Button()
        Me.btApagar = New Gizmox.WebGUI.Forms.Button()
        Me.DGDocumentos = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtData = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtEntidade = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtAssunto = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtFicheiro = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.SuspendLayout()
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.pnlBotoes.Size = New System.Drawing.Size(992, 28)
        Me.pnlBotoes.Name = "pnlBotoes"
        '
        'btNovo
        '
        Me.btNovo.Location = New System.Drawing.Point(3, 3)
        Me.btNovo.Size = New System.Drawing.Size(23, 21)
        Me.btNovo.Name = "btNovo"
        Me.btNovo.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btNovo, "Adicionar Documento")
        '
        'btDescarregar
        '
        Me.btDescarregar.Location = New System.Drawing.Point(29, 3)
        Me.btDescarregar.Size = New System.Drawing.Size(23, 21)
        Me.btDescarregar.Name = "btDescarregar"
        Me.btDescarregar.Text = "D"
        Me.ToolTip1.SetToolTip(Me.btDescarregar, "Descarregar Documento")
        '
        'btApagar
        '
        Me.btApagar.Location = New System.Drawing.Point(55, 3)
        Me.btApagar.Size = New System.Drawing.Size(23, 21)
        Me.btApagar.Name = "btApagar"
        Me.btApagar.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagar, "Apagar Documento")
        '
        'DGDocumentos
        '
        Me.dgtData.HeaderText = "Data"
        Me.dgtData.Name = "dgtData"
        Me.dgtData.ReadOnly = True
        Me.dgtEntidade.HeaderText = "Entidade"
        Me.dgtEntidade.Name = "dgtEntidade"
        Me.dgtEntidade.ReadOnly = True
        Me.dgtAssunto.HeaderText = "Assunto"
        Me.dgtAssunto.Name = "dgtAssunto"
        Me.dgtAssunto.ReadOnly = True
        Me.dgtFicheiro.HeaderText = "Ficheiro"
        Me.dgtFicheiro.Name = "dgtFicheiro"
        Me.dgtFicheiro.ReadOnly = True
        Me.DGDocumentos.AllowUserToAddRows = False
        Me.DGDocumentos.AllowUserToDeleteRows = False
        Me.DGDocumentos.RowHeadersVisible = False
        Me.DGDocumentos.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtData, Me.dgtEntidade, Me.dgtAssunto, Me.dgtFicheiro})
        Me.DGDocumentos.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGDocumentos.Name = "DGDocumentos"
        '
        'MenuDocumentos
        '
        Me.pnlBotoes.Controls.Add(Me.btApagar)
        Me.pnlBotoes.Controls.Add(Me.btDescarregar)
        Me.pnlBotoes.Controls.Add(Me.btNovo)
        Me.Controls.Add(Me.DGDocumentos)
        Me.Controls.Add(Me.pnlBotoes)
        Me.Size = New System.Drawing.Size(992, 300)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents OpenFileDialog1 As Gizmox.WebGUI.Forms.OpenFileDialog
    Friend WithEvents pnlBotoes As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents btNovo As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btDescarregar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btApagar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents DGDocumentos As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtData As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtEntidade As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtAssunto As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtFicheiro As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
End Class
