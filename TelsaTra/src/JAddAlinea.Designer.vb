<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JAddAlinea
    Inherits GalmelioMais.Core.Web.FormBase


    'Form overrides dispose to clean up the component list.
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
        Me.lblSigla = New Gizmox.WebGUI.Forms.Label()
        Me.lblDescricao = New Gizmox.WebGUI.Forms.Label()
        Me.txtSigla = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtDescricao = New Gizmox.WebGUI.Forms.TextBox()
        Me.btGuardar = New Gizmox.WebGUI.Forms.Button()
        Me.SuspendLayout()
        '
        'lblSigla
        '
        Me.lblSigla.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSigla.ForeColor = System.Drawing.Color.Blue
        Me.lblSigla.Location = New System.Drawing.Point(29, 9)
        Me.lblSigla.Name = "lblSigla"
        Me.lblSigla.Size = New System.Drawing.Size(45, 18)
        Me.lblSigla.TabIndex = 0
        Me.lblSigla.Text = "Sigla"
        Me.lblSigla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDescricao
        '
        Me.lblDescricao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricao.ForeColor = System.Drawing.Color.Blue
        Me.lblDescricao.Location = New System.Drawing.Point(7, 35)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(67, 18)
        Me.lblDescricao.TabIndex = 0
        Me.lblDescricao.Text = "Descrição"
        Me.lblDescricao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSigla
        '
        Me.txtSigla.AllowDrag = False
        Me.txtSigla.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtSigla.Location = New System.Drawing.Point(83, 9)
        Me.txtSigla.MaxLength = 50
        Me.txtSigla.Name = "txtSigla"
        Me.txtSigla.Size = New System.Drawing.Size(248, 20)
        Me.txtSigla.TabIndex = 1
        '
        'txtDescricao
        '
        Me.txtDescricao.AllowDrag = False
        Me.txtDescricao.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtDescricao.Location = New System.Drawing.Point(83, 35)
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(248, 20)
        Me.txtDescricao.TabIndex = 2
        '
        'btGuardar
        '
        Me.btGuardar.CustomTemplate = "BtGravarComTexto_Style"
        Me.btGuardar.ForeColor = System.Drawing.Color.Blue
        Me.btGuardar.Location = New System.Drawing.Point(256, 58)
        Me.btGuardar.Name = "btGuardar"
        Me.btGuardar.Size = New System.Drawing.Size(75, 23)
        Me.btGuardar.TabIndex = 3
        Me.btGuardar.Text = "Guardar"
        '
        'JAddAlinea
        '
        Me.Controls.Add(Me.btGuardar)
        Me.Controls.Add(Me.txtDescricao)
        Me.Controls.Add(Me.txtSigla)
        Me.Controls.Add(Me.lblDescricao)
        Me.Controls.Add(Me.lblSigla)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Size = New System.Drawing.Size(341, 91)
        Me.Text = "ADICIONAR ALINEA"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblSigla As Gizmox.WebGUI.Forms.Label
    Friend WithEvents lblDescricao As Gizmox.WebGUI.Forms.Label
    Friend WithEvents txtSigla As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtDescricao As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents btGuardar As Gizmox.WebGUI.Forms.Button
End Class
