<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JSeleccionarProfissaoForm
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btOK = New Gizmox.WebGUI.Forms.Button
        Me.lstExemplos = New Gizmox.WebGUI.Forms.ListBox
        Me.lstProfissao = New Gizmox.WebGUI.Forms.ListBox
        Me.lstClasse = New Gizmox.WebGUI.Forms.ListBox
        Me.txtProc = New Gizmox.WebGUI.Forms.TextBox
        Dim lblProcurar As Gizmox.WebGUI.Forms.Label
        Dim Label2 As Gizmox.WebGUI.Forms.Label
        Dim Label1 As Gizmox.WebGUI.Forms.Label
        Dim Label3 As Gizmox.WebGUI.Forms.Label
        lblProcurar = New Gizmox.WebGUI.Forms.Label
        Label2 = New Gizmox.WebGUI.Forms.Label
        Label1 = New Gizmox.WebGUI.Forms.Label
        Label3 = New Gizmox.WebGUI.Forms.Label
        Me.SuspendLayout()
        '
        'lblProcurar
        '
        lblProcurar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblProcurar.ForeColor = System.Drawing.Color.Blue
        lblProcurar.Location = New System.Drawing.Point(23, 9)
        lblProcurar.Name = "lblProcurar"
        lblProcurar.Size = New System.Drawing.Size(65, 23)
        lblProcurar.TabIndex = 2
        lblProcurar.Text = "Procurar :"
        lblProcurar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(7, 37)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(19, 23)
        Label2.TabIndex = 3
        Label2.Text = "1."
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(7, 158)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(19, 23)
        Label1.TabIndex = 3
        Label1.Text = "2."
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(24, 270)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(73, 23)
        Label3.TabIndex = 3
        Label3.Text = "Exemplos :"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btOK
        '
        Me.btOK.BackColor = System.Drawing.Color.White
        Me.btOK.CustomTemplate = "BtGravar_Style"
        Me.btOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btOK.ForeColor = System.Drawing.Color.Blue
        Me.btOK.Location = New System.Drawing.Point(467, 393)
        Me.btOK.Name = "btOK"
        Me.btOK.Size = New System.Drawing.Size(23, 25)
        Me.btOK.TabIndex = 7
        Me.btOK.Text = "G"
        '
        'lstExemplos
        '
        Me.lstExemplos.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top _
                    Or Gizmox.WebGUI.Forms.AnchorStyles.Left) _
                    Or Gizmox.WebGUI.Forms.AnchorStyles.Right, Gizmox.WebGUI.Forms.AnchorStyles)
        Me.lstExemplos.BackColor = System.Drawing.Color.White
        Me.lstExemplos.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Black)
        Me.lstExemplos.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.lstExemplos.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.lstExemplos.ForeColor = System.Drawing.Color.DimGray
        Me.lstExemplos.Location = New System.Drawing.Point(27, 292)
        Me.lstExemplos.Name = "lstExemplos"
        Me.lstExemplos.SelectionMode = Gizmox.WebGUI.Forms.SelectionMode.MultiExtended
        Me.lstExemplos.Size = New System.Drawing.Size(463, 95)
        Me.lstExemplos.TabIndex = 7
        '
        'lstProfissao
        '
        Me.lstProfissao.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top _
                    Or Gizmox.WebGUI.Forms.AnchorStyles.Left) _
                    Or Gizmox.WebGUI.Forms.AnchorStyles.Right, Gizmox.WebGUI.Forms.AnchorStyles)
        Me.lstProfissao.BackColor = System.Drawing.Color.White
        Me.lstProfissao.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Black)
        Me.lstProfissao.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.lstProfissao.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.lstProfissao.ForeColor = System.Drawing.Color.DimGray
        Me.lstProfissao.Location = New System.Drawing.Point(27, 160)
        Me.lstProfissao.Name = "lstProfissao"
        Me.lstProfissao.SelectionMode = Gizmox.WebGUI.Forms.SelectionMode.MultiExtended
        Me.lstProfissao.Size = New System.Drawing.Size(463, 108)
        Me.lstProfissao.TabIndex = 7
        '
        'lstClasse
        '
        Me.lstClasse.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top _
                    Or Gizmox.WebGUI.Forms.AnchorStyles.Left) _
                    Or Gizmox.WebGUI.Forms.AnchorStyles.Right, Gizmox.WebGUI.Forms.AnchorStyles)
        Me.lstClasse.BackColor = System.Drawing.Color.White
        Me.lstClasse.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Black)
        Me.lstClasse.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.lstClasse.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.lstClasse.ForeColor = System.Drawing.Color.DimGray
        Me.lstClasse.Location = New System.Drawing.Point(27, 42)
        Me.lstClasse.Name = "lstClasse"
        Me.lstClasse.SelectionMode = Gizmox.WebGUI.Forms.SelectionMode.MultiExtended
        Me.lstClasse.Size = New System.Drawing.Size(463, 108)
        Me.lstClasse.TabIndex = 7
        '
        'txtProc
        '
        Me.txtProc.AllowDrag = False
        Me.txtProc.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.txtProc.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtProc.ForeColor = System.Drawing.Color.DimGray
        Me.txtProc.Location = New System.Drawing.Point(91, 12)
        Me.txtProc.Name = "txtProc"
        Me.txtProc.Size = New System.Drawing.Size(161, 20)
        Me.txtProc.TabIndex = 6
        '
        'JSeleccionarProfissaoForm
        '
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.SystemColors.Control)
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(0)
        Me.Controls.Add(Me.btOK)
        Me.Controls.Add(Me.lstExemplos)
        Me.Controls.Add(lblProcurar)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.lstProfissao)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.lstClasse)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Me.txtProc)
        Me.CustomTemplate = "PopUpMove"
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(504, 427)
        Me.Text = "SELECCIONAR PROFISSÃO"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btOK As Gizmox.WebGUI.Forms.Button
    Friend WithEvents label4 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents txtProc As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents lstClasse As Gizmox.WebGUI.Forms.ListBox
    Friend WithEvents lstProfissao As Gizmox.WebGUI.Forms.ListBox
    Friend WithEvents lstExemplos As Gizmox.WebGUI.Forms.ListBox
End Class
