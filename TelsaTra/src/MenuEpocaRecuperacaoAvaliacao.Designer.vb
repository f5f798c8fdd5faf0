<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuEpocaRecuperacaoAvaliacao
    Inherits GalmelioMais.Core.Web.UserControlBase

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
        Dim DataGridViewTextBoxColumn1 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
        Dim Panel2 As Gizmox.WebGUI.Forms.Panel
        Dim Label1 As Gizmox.WebGUI.Forms.Label
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.Button2 = New Gizmox.WebGUI.Forms.Button()
        Me.btDataAval = New Gizmox.WebGUI.Forms.Button()
        Me.btActualizaHab = New Gizmox.WebGUI.Forms.Button()
        Me.msktxtData = New Gizmox.WebGUI.Forms.MaskedTextBox()
        Me.DGClassificacaoProvaRecuperacao = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtNumeroProcesso = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtNomeAluno = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgckbFalta = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtNotaEscrita = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtAdmitido = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtFaltaOral = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtNotaOral = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtNotaProva = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtEmail = New Gizmox.WebGUI.Forms.DataGridViewButtonColumn()
        Me.DGExames = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtDisciplina = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtNomeModulo = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.BarraImpressoes1 = New TelsaTra.BarraImpressoes()
        DataGridViewTextBoxColumn1 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Panel2 = New Gizmox.WebGUI.Forms.Panel()
        Label1 = New Gizmox.WebGUI.Forms.Label()
        Panel2.SuspendLayout()
        CType(Me.DGClassificacaoProvaRecuperacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGExames, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewTextBoxColumn1.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewTextBoxColumn1.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        DataGridViewTextBoxColumn1.HeaderText = " "
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        DataGridViewTextBoxColumn1.ReadOnly = True
        DataGridViewTextBoxColumn1.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn1.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn1.Width = 20
        '
        'Panel2
        '
        Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Panel2.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Clear
        Panel2.Controls.Add(Me.Button2)
        Panel2.Controls.Add(Me.btDataAval)
        Panel2.Controls.Add(Me.btActualizaHab)
        Panel2.Controls.Add(Label1)
        Panel2.Controls.Add(Me.msktxtData)
        Panel2.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Panel2.Location = New System.Drawing.Point(0, 0)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(986, 29)
        Panel2.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.CustomTemplate = "BtExcel_Style"
        Me.Button2.Location = New System.Drawing.Point(5, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(25, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Ex"
        Me.ToolTip1.SetToolTip(Me.Button2, "Exportar avaliações para Excel")
        '
        'btDataAval
        '
        Me.btDataAval.BackColor = System.Drawing.Color.White
        Me.btDataAval.CustomTemplate = "BtGravar_Style"
        Me.btDataAval.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btDataAval.ForeColor = System.Drawing.Color.Blue
        Me.btDataAval.Location = New System.Drawing.Point(958, 1)
        Me.btDataAval.Name = "btDataAval"
        Me.btDataAval.Size = New System.Drawing.Size(23, 25)
        Me.btDataAval.TabIndex = 0
        Me.btDataAval.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btDataAval, "Gravar Data")
        '
        'btActualizaHab
        '
        Me.btActualizaHab.BackColor = System.Drawing.Color.White
        Me.btActualizaHab.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btActualizaHab.ForeColor = System.Drawing.Color.Blue
        Me.btActualizaHab.Location = New System.Drawing.Point(218, 2)
        Me.btActualizaHab.Name = "btActualizaHab"
        Me.btActualizaHab.Size = New System.Drawing.Size(139, 25)
        Me.btActualizaHab.TabIndex = 0
        Me.btActualizaHab.Text = "Atualiza habilitações"
        Me.ToolTip1.SetToolTip(Me.btActualizaHab, "Passar Notas para Habilitações")
        '
        'Label1
        '
        Label1.ForeColor = System.Drawing.Color.White
        Label1.Location = New System.Drawing.Point(842, 3)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(34, 23)
        Label1.TabIndex = 3
        Label1.Text = "Data"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'msktxtData
        '
        Me.msktxtData.AllowDrag = False
        Me.msktxtData.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.msktxtData.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.msktxtData.CustomStyle = "Masked"
        Me.msktxtData.ForeColor = System.Drawing.Color.DimGray
        Me.msktxtData.Location = New System.Drawing.Point(880, 4)
        Me.msktxtData.Mask = "##-##-####"
        Me.msktxtData.Name = "msktxtData"
        Me.msktxtData.Size = New System.Drawing.Size(74, 20)
        Me.msktxtData.TabIndex = 8
        Me.msktxtData.TextAlign = Gizmox.WebGUI.Forms.HorizontalAlignment.Center
        '
        'DGClassificacaoProvaRecuperacao
        '
        Me.DGClassificacaoProvaRecuperacao.AllowDrag = False
        Me.DGClassificacaoProvaRecuperacao.AllowUserToAddRows = False
        Me.DGClassificacaoProvaRecuperacao.AllowUserToDeleteRows = False
        Me.DGClassificacaoProvaRecuperacao.AllowUserToResizeColumns = False
        Me.DGClassificacaoProvaRecuperacao.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        Me.DGClassificacaoProvaRecuperacao.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGClassificacaoProvaRecuperacao.BackgroundColor = System.Drawing.Color.White
        Me.DGClassificacaoProvaRecuperacao.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGClassificacaoProvaRecuperacao.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle3.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGClassificacaoProvaRecuperacao.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGClassificacaoProvaRecuperacao.ColumnHeadersHeight = 26
        Me.DGClassificacaoProvaRecuperacao.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtNumeroProcesso, Me.dgtNomeAluno, Me.dgckbFalta, Me.dgtNotaEscrita, Me.dgtAdmitido, Me.dgtFaltaOral, Me.dgtNotaOral, Me.dgtNotaProva, Me.dgtEmail, DataGridViewTextBoxColumn1})
        Me.DGClassificacaoProvaRecuperacao.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGClassificacaoProvaRecuperacao.Location = New System.Drawing.Point(390, 29)
        Me.DGClassificacaoProvaRecuperacao.Name = "DGClassificacaoProvaRecuperacao"
        Me.DGClassificacaoProvaRecuperacao.RowHeadersVisible = False
        Me.DGClassificacaoProvaRecuperacao.RowHeadersWidth = 50
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle11.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGClassificacaoProvaRecuperacao.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.DGClassificacaoProvaRecuperacao.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        Me.DGClassificacaoProvaRecuperacao.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGClassificacaoProvaRecuperacao.SelectionMode = Gizmox.WebGUI.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGClassificacaoProvaRecuperacao.Size = New System.Drawing.Size(596, 280)
        Me.DGClassificacaoProvaRecuperacao.TabIndex = 0
        Me.DGClassificacaoProvaRecuperacao.UseInternalPaging = False
        '
        'dgtNumeroProcesso
        '
        Me.dgtNumeroProcesso.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle13.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        Me.dgtNumeroProcesso.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgtNumeroProcesso.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtNumeroProcesso.HeaderText = "Proc"
        Me.dgtNumeroProcesso.Name = "dgtNumeroProcesso"
        Me.dgtNumeroProcesso.ReadOnly = True
        Me.dgtNumeroProcesso.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtNumeroProcesso.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtNumeroProcesso.Width = 62
        '
        'dgtNomeAluno
        '
        Me.dgtNomeAluno.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle6.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        DataGridViewCellStyle6.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 3, 0)
        Me.dgtNomeAluno.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgtNomeAluno.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtNomeAluno.HeaderText = "Aluno"
        Me.dgtNomeAluno.Name = "dgtNomeAluno"
        Me.dgtNomeAluno.ReadOnly = True
        Me.dgtNomeAluno.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtNomeAluno.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtNomeAluno.Width = 323
        '
        'dgckbFalta
        '
        Me.dgckbFalta.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgckbFalta.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgckbFalta.HeaderText = "Falta"
        Me.dgckbFalta.Name = "dgckbFalta"
        Me.dgckbFalta.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgckbFalta.Width = 42
        '
        'dgtNotaEscrita
        '
        DataGridViewCellStyle8.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        Me.dgtNotaEscrita.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgtNotaEscrita.HeaderText = "Escrita"
        Me.dgtNotaEscrita.Name = "dgtNotaEscrita"
        Me.dgtNotaEscrita.Width = 56
        '
        'dgtAdmitido
        '
        Me.dgtAdmitido.HeaderText = "Admitido Ex."
        Me.dgtAdmitido.Name = "dgtAdmitido"
        '
        'dgtFaltaOral
        '
        Me.dgtFaltaOral.HeaderText = "Falta"
        Me.dgtFaltaOral.Name = "dgtFaltaOral"
        Me.dgtFaltaOral.Width = 42
        '
        'dgtNotaOral
        '
        DataGridViewCellStyle10.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        Me.dgtNotaOral.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgtNotaOral.HeaderText = "Oral"
        Me.dgtNotaOral.Name = "dgtNotaOral"
        Me.dgtNotaOral.Width = 56
        '
        'dgtNotaProva
        '
        Me.dgtNotaProva.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle4.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        Me.dgtNotaProva.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgtNotaProva.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtNotaProva.HeaderText = "Nota"
        Me.dgtNotaProva.Name = "dgtNotaProva"
        Me.dgtNotaProva.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtNotaProva.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtNotaProva.Width = 56
        '
        'dgtEmail
        '
        Me.dgtEmail.HeaderText = " "
        Me.dgtEmail.Name = "dgtEmail"
        Me.dgtEmail.Width = 25
        '
        'DGExames
        '
        Me.DGExames.AllowDrag = False
        Me.DGExames.AllowUserToAddRows = False
        Me.DGExames.AllowUserToDeleteRows = False
        Me.DGExames.AllowUserToResizeColumns = False
        Me.DGExames.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        Me.DGExames.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DGExames.BackgroundColor = System.Drawing.Color.White
        Me.DGExames.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGExames.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle9.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle9.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGExames.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DGExames.ColumnHeadersHeight = 26
        Me.DGExames.ColumnHeadersHeightSizeMode = Gizmox.WebGUI.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGExames.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtDisciplina, Me.dgtNomeModulo, Me.DataGridViewTextBoxColumn2})
        Me.DGExames.Dock = Gizmox.WebGUI.Forms.DockStyle.Left
        Me.DGExames.Location = New System.Drawing.Point(0, 29)
        Me.DGExames.Name = "DGExames"
        Me.DGExames.ReadOnly = True
        Me.DGExames.RowHeadersVisible = False
        Me.DGExames.RowHeadersWidth = 50
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle12.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGExames.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.DGExames.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        Me.DGExames.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGExames.SelectionMode = Gizmox.WebGUI.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGExames.Size = New System.Drawing.Size(218, 280)
        Me.DGExames.TabIndex = 0
        Me.DGExames.UseInternalPaging = False
        '
        'dgtDisciplina
        '
        Me.dgtDisciplina.Name = "dgtDisciplina"
        Me.dgtDisciplina.ReadOnly = True
        Me.dgtDisciplina.Visible = False
        '
        'dgtNomeModulo
        '
        Me.dgtNomeModulo.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle14.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.FormatProvider = New System.Globalization.CultureInfo("pt-PT", True)
        DataGridViewCellStyle14.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 0, 0)
        Me.dgtNomeModulo.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgtNomeModulo.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtNomeModulo.HeaderText = "Disciplina/Módulo"
        Me.dgtNomeModulo.Name = "dgtNomeModulo"
        Me.dgtNomeModulo.ReadOnly = True
        Me.dgtNomeModulo.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtNomeModulo.Width = 200
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = " "
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 18
        '
        'BarraImpressoes1
        '
        Me.BarraImpressoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.BarraImpressoes1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.BarraImpressoes1.Location = New System.Drawing.Point(0, 309)
        Me.BarraImpressoes1.Name = "BarraImpressoes1"
        Me.BarraImpressoes1.Size = New System.Drawing.Size(986, 23)
        Me.BarraImpressoes1.TabIndex = 1
        '
        'MenuEpocaRecuperacaoAvaliacao
        '
        Me.Controls.Add(Me.DGClassificacaoProvaRecuperacao)
        Me.Controls.Add(Me.DGExames)
        Me.Controls.Add(Panel2)
        Me.Controls.Add(Me.BarraImpressoes1)
        Me.Size = New System.Drawing.Size(986, 332)
        Panel2.ResumeLayout(False)
        CType(Me.DGClassificacaoProvaRecuperacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGExames, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGExames As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents DGClassificacaoProvaRecuperacao As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtNomeModulo As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtNumeroProcesso As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtNomeAluno As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgckbFalta As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgtNotaProva As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents BarraImpressoes1 As BarraImpressoes
    Friend WithEvents DataGridViewTextBoxColumn2 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents msktxtData As Gizmox.WebGUI.Forms.MaskedTextBox
    Friend WithEvents dgtNotaEscrita As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtNotaOral As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btActualizaHab As Gizmox.WebGUI.Forms.Button
    Friend WithEvents dgtAdmitido As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgtFaltaOral As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btDataAval As Gizmox.WebGUI.Forms.Button
    Friend WithEvents dgtDisciplina As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button2 As Gizmox.WebGUI.Forms.Button
    Friend WithEvents dgtEmail As Gizmox.WebGUI.Forms.DataGridViewButtonColumn
End Class
