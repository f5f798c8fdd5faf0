<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JTransferenciaMatriculaNew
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
        Me.btGravar = New Gizmox.WebGUI.Forms.Button()
        Me.txtNomeEscola = New Gizmox.WebGUI.Forms.TextBox()
        Me.txtCodigoEscola = New Gizmox.WebGUI.Forms.TextBox()
        Me.cmbTipoEscola = New Gizmox.WebGUI.Forms.ComboBox()
        Me.pnlTransferencia = New Gizmox.WebGUI.Forms.Panel()
        Me.dtpDataTransferencia = New Gizmox.WebGUI.Forms.DateTimePicker()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Dim Label2 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label1 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Dim Label3 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Me.pnlTransferencia.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(10, 58)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(160, 23)
        Label2.TabIndex = 7
        Label2.Text = "Código / Nome da Escola"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Label1.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Left) _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(10, 35)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(272, 23)
        Label1.TabIndex = 7
        Label1.Text = "Tipo de escola para onde foi transferida a matrícula"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(10, 11)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(109, 23)
        Label3.TabIndex = 7
        Label3.Text = "Data Transferencia"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btGravar
        '
        Me.btGravar.BackColor = System.Drawing.Color.White
        Me.btGravar.CustomTemplate = "BtGravar_Style"
        Me.btGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGravar.ForeColor = System.Drawing.Color.Blue
        Me.btGravar.Location = New System.Drawing.Point(414, 134)
        Me.btGravar.Name = "btGravar"
        Me.btGravar.Size = New System.Drawing.Size(23, 25)
        Me.btGravar.TabIndex = 0
        Me.btGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGravar, "Gravar")
        '
        'txtNomeEscola
        '
        Me.txtNomeEscola.AllowDrag = False
        Me.txtNomeEscola.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtNomeEscola.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtNomeEscola.ForeColor = System.Drawing.Color.DimGray
        Me.txtNomeEscola.Location = New System.Drawing.Point(66, 81)
        Me.txtNomeEscola.Name = "txtNomeEscola"
        Me.txtNomeEscola.Size = New System.Drawing.Size(356, 20)
        Me.txtNomeEscola.TabIndex = 9
        '
        'txtCodigoEscola
        '
        Me.txtCodigoEscola.AllowDrag = False
        Me.txtCodigoEscola.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtCodigoEscola.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.txtCodigoEscola.ForeColor = System.Drawing.Color.DimGray
        Me.txtCodigoEscola.Location = New System.Drawing.Point(10, 81)
        Me.txtCodigoEscola.Name = "txtCodigoEscola"
        Me.txtCodigoEscola.Size = New System.Drawing.Size(50, 20)
        Me.txtCodigoEscola.TabIndex = 8
        Me.txtCodigoEscola.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'cmbTipoEscola
        '
        Me.cmbTipoEscola.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.cmbTipoEscola.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoEscola.ForeColor = System.Drawing.Color.DimGray
        Me.cmbTipoEscola.Location = New System.Drawing.Point(267, 37)
        Me.cmbTipoEscola.Name = "cmbTipoEscola"
        Me.cmbTipoEscola.Size = New System.Drawing.Size(155, 21)
        Me.cmbTipoEscola.TabIndex = 4
        '
        'pnlTransferencia
        '
        Me.pnlTransferencia.BackColor = System.Drawing.Color.White
        Me.pnlTransferencia.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.pnlTransferencia.Controls.Add(Me.dtpDataTransferencia)
        Me.pnlTransferencia.Controls.Add(Label3)
        Me.pnlTransferencia.Controls.Add(Me.txtNomeEscola)
        Me.pnlTransferencia.Controls.Add(Me.txtCodigoEscola)
        Me.pnlTransferencia.Controls.Add(Label2)
        Me.pnlTransferencia.Controls.Add(Me.cmbTipoEscola)
        Me.pnlTransferencia.Controls.Add(Label1)
        Me.pnlTransferencia.Location = New System.Drawing.Point(9, 9)
        Me.pnlTransferencia.Name = "pnlTransferencia"
        Me.pnlTransferencia.Size = New System.Drawing.Size(428, 120)
        Me.pnlTransferencia.TabIndex = 9
        '
        'dtpDataTransferencia
        '
        Me.dtpDataTransferencia.CalendarFirstDayOfWeek = Gizmox.WebGUI.Forms.Day.Default
        Me.dtpDataTransferencia.CustomFormat = "dd-MM-yyyy"
        Me.dtpDataTransferencia.Format = Gizmox.WebGUI.Forms.DateTimePickerFormat.Custom
        Me.dtpDataTransferencia.Location = New System.Drawing.Point(119, 11)
        Me.dtpDataTransferencia.Name = "dtpDataTransferencia"
        Me.dtpDataTransferencia.Size = New System.Drawing.Size(95, 21)
        Me.dtpDataTransferencia.TabIndex = 10
        '
        'JTransferenciaMatriculaNew
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.btGravar)
        Me.Controls.Add(Me.pnlTransferencia)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(448, 169)
        Me.Text = "TRANSFERENCIA DA MATRÍCULA"
        Me.pnlTransferencia.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents txtNomeEscola As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents txtCodigoEscola As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents cmbTipoEscola As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents pnlTransferencia As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents dtpDataTransferencia As Gizmox.WebGUI.Forms.DateTimePicker
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
End Class
