<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JSeleccionarProfissao
    Inherits GalmelioMais.Core.Web.FormBase

    'Required by the WebGUI Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents lstClasse As Gizmox.WebGUI.Forms.ListBox
    Friend WithEvents lstProfissao As Gizmox.WebGUI.Forms.ListBox
    Friend WithEvents lstExemplos As Gizmox.WebGUI.Forms.ListBox
    Friend WithEvents TxtProc As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents btOK As Gizmox.WebGUI.Forms.Button

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'The WebGUI Form Designer requires the following procedure
    'It can be modified using the WebGUI Form Designer.  
    'Do not modify it using the Code Editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btOK = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.lstClasse = New Gizmox.WebGUI.Forms.ListBox()
        Me.lstProfissao = New Gizmox.WebGUI.Forms.ListBox()
        Me.lstExemplos = New Gizmox.WebGUI.Forms.ListBox()
        Me.TxtProc = New Gizmox.WebGUI.Forms.TextBox()
        Dim Label8 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label1 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label2 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label3 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Me.SuspendLayout()
        '
        'Label8
        '
        Label8.ForeColor = System.Drawing.Color.Blue
        Label8.Location = New System.Drawing.Point(27, 11)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(60, 23)
        Label8.TabIndex = 0
        Label8.Text = "Procurar :"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(11, 39)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(19, 23)
        Label1.TabIndex = 0
        Label1.Text = "1."
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(11, 160)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(19, 23)
        Label2.TabIndex = 0
        Label2.Text = "2."
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(28, 272)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(62, 23)
        Label3.TabIndex = 0
        Label3.Text = "Exemplos :"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btOK
        '
        Me.btOK.BackColor = System.Drawing.Color.White
        Me.btOK.CustomTemplate = "BtGravar_Style"
        Me.btOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btOK.ForeColor = System.Drawing.Color.Blue
        Me.btOK.Location = New System.Drawing.Point(462, 394)
        Me.btOK.Name = "btOK"
        Me.btOK.Size = New System.Drawing.Size(23, 25)
        Me.btOK.TabIndex = 0
        Me.btOK.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btOK, "Usar registo seleccionado")
        '
        'ToolTip1
        '
        '
        'lstClasse
        '
        Me.lstClasse.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.lstClasse.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.lstClasse.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.lstClasse.ForeColor = System.Drawing.Color.DimGray
        Me.lstClasse.Location = New System.Drawing.Point(31, 44)
        Me.lstClasse.Name = "lstClasse"
        Me.lstClasse.SelectionMode = Gizmox.WebGUI.Forms.SelectionMode.MultiExtended
        Me.lstClasse.Size = New System.Drawing.Size(454, 108)
        Me.lstClasse.TabIndex = 3
        '
        'lstProfissao
        '
        Me.lstProfissao.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.lstProfissao.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.lstProfissao.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.lstProfissao.ForeColor = System.Drawing.Color.DimGray
        Me.lstProfissao.Location = New System.Drawing.Point(31, 162)
        Me.lstProfissao.Name = "lstProfissao"
        Me.lstProfissao.SelectionMode = Gizmox.WebGUI.Forms.SelectionMode.MultiExtended
        Me.lstProfissao.Size = New System.Drawing.Size(454, 108)
        Me.lstProfissao.TabIndex = 3
        '
        'lstExemplos
        '
        Me.lstExemplos.BackColor = System.Drawing.Color.White
        Me.lstExemplos.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.lstExemplos.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.lstExemplos.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.lstExemplos.ForeColor = System.Drawing.Color.DimGray
        Me.lstExemplos.Location = New System.Drawing.Point(31, 294)
        Me.lstExemplos.Name = "lstExemplos"
        Me.lstExemplos.SelectionMode = Gizmox.WebGUI.Forms.SelectionMode.MultiExtended
        Me.lstExemplos.Size = New System.Drawing.Size(454, 95)
        Me.lstExemplos.TabIndex = 3
        '
        'TxtProc
        '
        Me.TxtProc.AllowDrag = False
        Me.TxtProc.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TxtProc.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TxtProc.ForeColor = System.Drawing.Color.DimGray
        Me.TxtProc.Location = New System.Drawing.Point(88, 14)
        Me.TxtProc.Name = "TxtProc"
        Me.TxtProc.Size = New System.Drawing.Size(161, 20)
        Me.TxtProc.TabIndex = 0
        '
        'JSeleccionarProfissao
        '
        Me.BackColor = System.Drawing.Color.White
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.btOK)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.TxtProc)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Me.lstExemplos)
        Me.Controls.Add(Me.lstProfissao)
        Me.Controls.Add(Me.lstClasse)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Size = New System.Drawing.Size(496, 429)
        Me.Text = "SELECCIONAR PROFISSÃO"
        Me.ResumeLayout(False)

    End Sub

End Class
