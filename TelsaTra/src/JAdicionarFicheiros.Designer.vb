<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JAdicionarFicheiros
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
        Me.CmdGravar = New Gizmox.WebGUI.Forms.Button
        Me.msktxtData = New Gizmox.WebGUI.Forms.MaskedTextBox
        Me.txtEntidade = New Gizmox.WebGUI.Forms.TextBox
        Me.txtAssunto = New Gizmox.WebGUI.Forms.TextBox
        Me.txtFicheiro = New Gizmox.WebGUI.Forms.TextBox
        Me.FilePickerForNewDocument = New Gizmox.WebGUI.Forms.OpenFileDialog
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip
        Dim Label1 As Gizmox.WebGUI.Forms.Label
        Dim Label3 As Gizmox.WebGUI.Forms.Label
        Dim Label5 As Gizmox.WebGUI.Forms.Label
        Dim Label6 As Gizmox.WebGUI.Forms.Label
        Label1 = New Gizmox.WebGUI.Forms.Label
        Label3 = New Gizmox.WebGUI.Forms.Label
        Label5 = New Gizmox.WebGUI.Forms.Label
        Label6 = New Gizmox.WebGUI.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(9, 9)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(35, 23)
        Label1.TabIndex = 0
        Label1.Text = "Data"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(9, 35)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(57, 23)
        Label3.TabIndex = 0
        Label3.Text = "Entidade"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.Color.Blue
        Label5.Location = New System.Drawing.Point(9, 61)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(54, 23)
        Label5.TabIndex = 0
        Label5.Text = "Assunto"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ForeColor = System.Drawing.Color.Blue
        Label6.Location = New System.Drawing.Point(9, 87)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(52, 23)
        Label6.TabIndex = 0
        Label6.Text = "Ficheiro"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdGravar
        '
        Me.CmdGravar.BackColor = System.Drawing.Color.White
        Me.CmdGravar.CustomTemplate = "BtGravar_Style"
        Me.CmdGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdGravar.ForeColor = System.Drawing.Color.Blue
        Me.CmdGravar.Location = New System.Drawing.Point(358, 117)
        Me.CmdGravar.Name = "CmdGravar"
        Me.CmdGravar.Size = New System.Drawing.Size(23, 25)
        Me.CmdGravar.TabIndex = 0
        Me.CmdGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.CmdGravar, "Gravar")
        '
        'msktxtData
        '
        Me.msktxtData.AllowDrag = False
        Me.msktxtData.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.msktxtData.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.msktxtData.CustomStyle = "Masked"
        Me.msktxtData.ForeColor = System.Drawing.Color.DimGray
        Me.msktxtData.Location = New System.Drawing.Point(73, 12)
        Me.msktxtData.Mask = "00-00-0000"
        Me.msktxtData.Name = "msktxtData"
        Me.msktxtData.Size = New System.Drawing.Size(85, 20)
        Me.msktxtData.TabIndex = 0
        Me.msktxtData.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'txtEntidade
        '
        Me.txtEntidade.AllowDrag = False
        Me.txtEntidade.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtEntidade.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtEntidade.ForeColor = System.Drawing.Color.DimGray
        Me.txtEntidade.Location = New System.Drawing.Point(73, 38)
        Me.txtEntidade.Name = "txtEntidade"
        Me.txtEntidade.Size = New System.Drawing.Size(308, 20)
        Me.txtEntidade.TabIndex = 0
        '
        'txtAssunto
        '
        Me.txtAssunto.AllowDrag = False
        Me.txtAssunto.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtAssunto.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtAssunto.ForeColor = System.Drawing.Color.DimGray
        Me.txtAssunto.Location = New System.Drawing.Point(73, 64)
        Me.txtAssunto.Name = "txtAssunto"
        Me.txtAssunto.Size = New System.Drawing.Size(308, 20)
        Me.txtAssunto.TabIndex = 0
        '
        'txtFicheiro
        '
        Me.txtFicheiro.AllowDrag = False
        Me.txtFicheiro.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtFicheiro.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.txtFicheiro.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.txtFicheiro.ForeColor = System.Drawing.Color.DimGray
        Me.txtFicheiro.Location = New System.Drawing.Point(73, 90)
        Me.txtFicheiro.Name = "txtFicheiro"
        Me.txtFicheiro.ReadOnly = True
        Me.txtFicheiro.Size = New System.Drawing.Size(308, 20)
        Me.txtFicheiro.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtFicheiro, "Duplo click para inserir/alterar documento")
        '
        'JAdicionarFicheiros
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Me.txtFicheiro)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Me.txtAssunto)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Me.txtEntidade)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.CmdGravar)
        Me.Controls.Add(Me.msktxtData)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(391, 152)
        Me.Text = "INSERIR DOCUMENTO"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmdGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents msktxtData As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents txtEntidade As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtAssunto As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtFicheiro As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents FilePickerForNewDocument As Gizmox.WebGUI.Forms.OpenFileDialog
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
End Class
