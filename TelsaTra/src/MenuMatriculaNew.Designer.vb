<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuMatriculaNew
    Inherits Gizmox.WebGUI.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Web Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Web Form Designer
    'It can be modified using the Web Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.Panel1 = New Gizmox.WebGUI.Forms.Panel()
        Me.btAM = New Gizmox.WebGUI.Forms.Button()
        Me.cmbMatriculas = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.Panel2 = New Gizmox.WebGUI.Forms.Panel()
        Me.Button1 = New Gizmox.WebGUI.Forms.Button()
        Me.BarraImpressoes1 = New TelsaTra.BarraImpressoes()
        Me.btColapse = New Gizmox.WebGUI.Forms.Button()
        Me.lbl12Ano = New Gizmox.WebGUI.Forms.Label()
        Me.lbl11Ano = New Gizmox.WebGUI.Forms.Label()
        Me.lbl10Ano = New Gizmox.WebGUI.Forms.Label()
        Me.DGMatricula = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtDisciplina = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtTurno = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtM110 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtM210 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtM310 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtM111 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtM211 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtM311 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtM112 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtM212 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtM312 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtClassifFinal = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DGMatricula, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btAM)
        Me.Panel1.Controls.Add(Me.cmbMatriculas)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1000, 41)
        Me.Panel1.TabIndex = 0
        '
        'btAM
        '
        Me.btAM.BackColor = System.Drawing.Color.White
        Me.btAM.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAM.ForeColor = System.Drawing.Color.Blue
        Me.btAM.Location = New System.Drawing.Point(900, 6)
        Me.btAM.Name = "btAM"
        Me.btAM.Size = New System.Drawing.Size(80, 25)
        Me.btAM.TabIndex = 0
        Me.btAM.Text = "Situação"
        Me.ToolTip1.SetToolTip(Me.btAM, "Excluir por faltas/ Anulação de matricula")
        '
        'cmbMatriculas
        '
        Me.cmbMatriculas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.DimGray)
        Me.cmbMatriculas.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbMatriculas.FormattingEnabled = True
        Me.cmbMatriculas.Location = New System.Drawing.Point(86, 9)
        Me.cmbMatriculas.Name = "cmbMatriculas"
        Me.cmbMatriculas.Size = New System.Drawing.Size(804, 21)
        Me.cmbMatriculas.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(17, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Matricula"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.BarraImpressoes1)
        Me.Panel2.Controls.Add(Me.btColapse)
        Me.Panel2.Controls.Add(Me.lbl12Ano)
        Me.Panel2.Controls.Add(Me.lbl11Ano)
        Me.Panel2.Controls.Add(Me.lbl10Ano)
        Me.Panel2.Controls.Add(Me.DGMatricula)
        Me.Panel2.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 41)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1000, 350)
        Me.Panel2.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Blue
        Me.Button1.Location = New System.Drawing.Point(20, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 25)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Config. P/NP"
        Me.ToolTip1.SetToolTip(Me.Button1, "Configurar situações por módulo")
        '
        'BarraImpressoes1
        '
        Me.BarraImpressoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.BarraImpressoes1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.BarraImpressoes1.Location = New System.Drawing.Point(0, 327)
        Me.BarraImpressoes1.Name = "BarraImpressoes1"
        Me.BarraImpressoes1.Size = New System.Drawing.Size(1000, 23)
        Me.BarraImpressoes1.TabIndex = 2
        '
        'btColapse
        '
        Me.btColapse.BackColor = System.Drawing.Color.White
        Me.btColapse.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btColapse.ForeColor = System.Drawing.Color.Blue
        Me.btColapse.Location = New System.Drawing.Point(957, 33)
        Me.btColapse.Name = "btColapse"
        Me.btColapse.Size = New System.Drawing.Size(23, 25)
        Me.btColapse.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.btColapse, "Mostrar/ocultar disciplinas")
        '
        'lbl12Ano
        '
        Me.lbl12Ano.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.lbl12Ano.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl12Ano.ForeColor = System.Drawing.Color.White
        Me.lbl12Ano.Location = New System.Drawing.Point(618, 10)
        Me.lbl12Ano.Name = "lbl12Ano"
        Me.lbl12Ano.Size = New System.Drawing.Size(100, 23)
        Me.lbl12Ano.TabIndex = 1
        Me.lbl12Ano.Text = "12º"
        Me.lbl12Ano.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl11Ano
        '
        Me.lbl11Ano.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.lbl11Ano.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl11Ano.ForeColor = System.Drawing.Color.White
        Me.lbl11Ano.Location = New System.Drawing.Point(518, 10)
        Me.lbl11Ano.Name = "lbl11Ano"
        Me.lbl11Ano.Size = New System.Drawing.Size(100, 23)
        Me.lbl11Ano.TabIndex = 1
        Me.lbl11Ano.Text = "11º"
        Me.lbl11Ano.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl10Ano
        '
        Me.lbl10Ano.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.lbl10Ano.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl10Ano.ForeColor = System.Drawing.Color.White
        Me.lbl10Ano.Location = New System.Drawing.Point(418, 10)
        Me.lbl10Ano.Name = "lbl10Ano"
        Me.lbl10Ano.Size = New System.Drawing.Size(100, 23)
        Me.lbl10Ano.TabIndex = 1
        Me.lbl10Ano.Text = "10º"
        Me.lbl10Ano.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DGMatricula
        '
        Me.DGMatricula.AllowDrag = False
        Me.DGMatricula.AllowUserToAddRows = False
        Me.DGMatricula.AllowUserToDeleteRows = False
        Me.DGMatricula.AllowUserToResizeColumns = False
        Me.DGMatricula.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGMatricula.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGMatricula.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.DGMatricula.BackgroundColor = System.Drawing.Color.White
        Me.DGMatricula.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.WhiteSmoke)
        Me.DGMatricula.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.None
        Me.DGMatricula.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGMatricula.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGMatricula.ColumnHeadersHeight = 26
        Me.DGMatricula.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtDisciplina, Me.dgtTurno, Me.dgtM110, Me.dgtM210, Me.dgtM310, Me.dgtM111, Me.dgtM211, Me.dgtM311, Me.dgtM112, Me.dgtM212, Me.dgtM312, Me.dgtClassifFinal, Me.DataGridViewTextBoxColumn12})
        Me.DGMatricula.Location = New System.Drawing.Point(20, 33)
        Me.DGMatricula.Name = "DGMatricula"
        Me.DGMatricula.ReadOnly = True
        Me.DGMatricula.RowHeadersVisible = False
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGMatricula.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGMatricula.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGMatricula.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGMatricula.Size = New System.Drawing.Size(960, 292)
        Me.DGMatricula.TabIndex = 0
        Me.DGMatricula.UseInternalPaging = False
        '
        'dgtDisciplina
        '
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle4.Padding = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
        Me.dgtDisciplina.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgtDisciplina.HeaderText = "Disciplina"
        Me.dgtDisciplina.Name = "dgtDisciplina"
        Me.dgtDisciplina.ReadOnly = True
        Me.dgtDisciplina.Width = 292
        '
        'dgtTurno
        '
        DataGridViewCellStyle5.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtTurno.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgtTurno.HeaderText = "T"
        Me.dgtTurno.Name = "dgtTurno"
        Me.dgtTurno.ReadOnly = True
        Me.dgtTurno.Width = 20
        '
        'dgtM110
        '
        DataGridViewCellStyle6.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtM110.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgtM110.HeaderText = "1º Mod."
        Me.dgtM110.Name = "dgtM110"
        Me.dgtM110.ReadOnly = True
        Me.dgtM110.Width = 60
        '
        'dgtM210
        '
        DataGridViewCellStyle7.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtM210.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgtM210.HeaderText = "2º Mod."
        Me.dgtM210.Name = "dgtM210"
        Me.dgtM210.ReadOnly = True
        Me.dgtM210.Width = 60
        '
        'dgtM310
        '
        DataGridViewCellStyle8.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtM310.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgtM310.HeaderText = "3º Mod."
        Me.dgtM310.Name = "dgtM310"
        Me.dgtM310.ReadOnly = True
        Me.dgtM310.Width = 60
        '
        'dgtM111
        '
        DataGridViewCellStyle9.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtM111.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgtM111.HeaderText = "1º Mod."
        Me.dgtM111.Name = "dgtM111"
        Me.dgtM111.ReadOnly = True
        Me.dgtM111.Width = 60
        '
        'dgtM211
        '
        DataGridViewCellStyle10.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtM211.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgtM211.HeaderText = "2º Mod."
        Me.dgtM211.Name = "dgtM211"
        Me.dgtM211.ReadOnly = True
        Me.dgtM211.Width = 60
        '
        'dgtM311
        '
        DataGridViewCellStyle11.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtM311.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgtM311.HeaderText = "3º Mod."
        Me.dgtM311.Name = "dgtM311"
        Me.dgtM311.ReadOnly = True
        Me.dgtM311.Width = 60
        '
        'dgtM112
        '
        DataGridViewCellStyle12.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtM112.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgtM112.HeaderText = "1º Mod."
        Me.dgtM112.Name = "dgtM112"
        Me.dgtM112.ReadOnly = True
        Me.dgtM112.Width = 60
        '
        'dgtM212
        '
        DataGridViewCellStyle13.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtM212.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgtM212.HeaderText = "2º Mod."
        Me.dgtM212.Name = "dgtM212"
        Me.dgtM212.ReadOnly = True
        Me.dgtM212.Width = 60
        '
        'dgtM312
        '
        Dim DataGridViewCellStyle14 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle14.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtM312.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgtM312.HeaderText = "3º Mod."
        Me.dgtM312.Name = "dgtM312"
        Me.dgtM312.ReadOnly = True
        Me.dgtM312.Width = 60
        '
        'dgtClassifFinal
        '
        Dim DataGridViewCellStyle15 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle15.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtClassifFinal.DefaultCellStyle = DataGridViewCellStyle15
        Me.dgtClassifFinal.HeaderText = "C. Final"
        Me.dgtClassifFinal.Name = "dgtClassifFinal"
        Me.dgtClassifFinal.ReadOnly = True
        Me.dgtClassifFinal.Width = 90
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = " "
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 18
        '
        'MenuMatriculaNew
        '
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Size = New System.Drawing.Size(1000, 391)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.DGMatricula, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents Panel2 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents DGMatricula As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtDisciplina As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtTurno As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtM110 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtM210 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtM310 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtM111 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtM211 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtM311 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtM112 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtM212 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtM312 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmbMatriculas As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents lbl10Ano As Gizmox.WebGUI.Forms.Label
    Friend WithEvents lbl12Ano As Gizmox.WebGUI.Forms.Label
    Friend WithEvents lbl11Ano As Gizmox.WebGUI.Forms.Label
    Friend WithEvents dgtClassifFinal As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btColapse As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents BarraImpressoes1 As BarraImpressoes
    Friend WithEvents btAM As Gizmox.WebGUI.Forms.Button
    Friend WithEvents Button1 As Gizmox.WebGUI.Forms.Button

End Class
