<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JAnexoSumario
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
        Me.OpenFileDialog1 = New Gizmox.WebGUI.Forms.OpenFileDialog()
        Me.lblDescricao = New Gizmox.WebGUI.Forms.Label()
        Me.txtDescricao = New Gizmox.WebGUI.Forms.TextBox()
        Me.btAdicionar = New Gizmox.WebGUI.Forms.Button()
        Me.btDescarregar = New Gizmox.WebGUI.Forms.Button()
        Me.btApagar = New Gizmox.WebGUI.Forms.Button()
        Me.DGAnexos = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtFicheiro = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtDescricao = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.SuspendLayout()
        '
        'lblDescricao
        '
        Me.lblDescricao.Location = New System.Drawing.Point(10, 10)
        Me.lblDescricao.Size = New System.Drawing.Size(70, 20)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Text = "Descrição:"
        '
        'txtDescricao
        '
        Me.txtDescricao.Location = New System.Drawing.Point(85, 10)
        Me.txtDescricao.Size = New System.Drawing.Size(300, 20)
        Me.txtDescricao.Name = "txtDescricao"
        '
        'btAdicionar
        '
        Me.btAdicionar.Location = New System.Drawing.Point(390, 9)
        Me.btAdicionar.Size = New System.Drawing.Size(23, 21)
        Me.btAdicionar.Name = "btAdicionar"
        Me.btAdicionar.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btAdicionar, "Adicionar Anexo")
        '
        'btDescarregar
        '
        Me.btDescarregar.Location = New System.Drawing.Point(416, 9)
        Me.btDescarregar.Size = New System.Drawing.Size(23, 21)
        Me.btDescarregar.Name = "btDescarregar"
        Me.btDescarregar.Text = "D"
        Me.ToolTip1.SetToolTip(Me.btDescarregar, "Descarregar Anexo")
        '
        'btApagar
        '
        Me.btApagar.Location = New System.Drawing.Point(442, 9)
        Me.btApagar.Size = New System.Drawing.Size(23, 21)
        Me.btApagar.Name = "btApagar"
        Me.btApagar.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagar, "Apagar Anexo")
        '
        'DGAnexos
        '
        Me.dgtFicheiro.HeaderText = "Ficheiro"
        Me.dgtFicheiro.Name = "dgtFicheiro"
        Me.dgtFicheiro.ReadOnly = True
        Me.dgtDescricao.HeaderText = "Descrição"
        Me.dgtDescricao.Name = "dgtDescricao"
        Me.dgtDescricao.ReadOnly = True
        Me.DGAnexos.AllowUserToAddRows = False
        Me.DGAnexos.AllowUserToDeleteRows = False
        Me.DGAnexos.RowHeadersVisible = False
        Me.DGAnexos.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtFicheiro, Me.dgtDescricao})
        Me.DGAnexos.Location = New System.Drawing.Point(10, 40)
        Me.DGAnexos.Size = New System.Drawing.Size(455, 205)
        Me.DGAnexos.Name = "DGAnexos"
        '
        'JAnexoSumario
        '
        Me.Controls.Add(Me.DGAnexos)
        Me.Controls.Add(Me.btApagar)
        Me.Controls.Add(Me.btDescarregar)
        Me.Controls.Add(Me.btAdicionar)
        Me.Controls.Add(Me.txtDescricao)
        Me.Controls.Add(Me.lblDescricao)
        Me.Size = New System.Drawing.Size(480, 260)
        Me.Text = "Anexos do Sumário"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents OpenFileDialog1 As Gizmox.WebGUI.Forms.OpenFileDialog
    Friend WithEvents lblDescricao As Gizmox.WebGUI.Forms.Label
    Friend WithEvents txtDescricao As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents btAdicionar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btDescarregar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btApagar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents DGAnexos As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtFicheiro As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtDescricao As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
End Class
