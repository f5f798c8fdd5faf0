<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NotaFinalPorDisciplinaNew
    Inherits Gizmox.WebGUI.Forms.UserControl

    'required by the Forms Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Forms Designer
    'You can modify it using the Forms Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Forms Designer
    'It can be modified using the Forms Designer.  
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
        Me.DGNotaFinalPorDisciplina = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtFormacao = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtNomeDisciplina = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtClassificacaoFinal = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.btRecalcular = New Gizmox.WebGUI.Forms.Button()
        Me.btGravar = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.btRemoveDisciplina = New Gizmox.WebGUI.Forms.Button()
        Me.btAdicionarDisciplina = New Gizmox.WebGUI.Forms.Button()
        Me.ClassificacaoPorModuloNew1 = New TelsaTra.ClassificacaoPorModuloNew()
        Me.DadosHabilitacoesNew1 = New TelsaTra.DadosHabilitacoesNew()
        CType(Me.DGNotaFinalPorDisciplina, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGNotaFinalPorDisciplina
        '
        Me.DGNotaFinalPorDisciplina.AllowDrag = False
        Me.DGNotaFinalPorDisciplina.AllowUserToAddRows = False
        Me.DGNotaFinalPorDisciplina.AllowUserToDeleteRows = False
        Me.DGNotaFinalPorDisciplina.AllowUserToResizeColumns = False
        Me.DGNotaFinalPorDisciplina.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGNotaFinalPorDisciplina.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGNotaFinalPorDisciplina.BackgroundColor = System.Drawing.Color.White
        Me.DGNotaFinalPorDisciplina.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGNotaFinalPorDisciplina.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.DGNotaFinalPorDisciplina.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGNotaFinalPorDisciplina.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGNotaFinalPorDisciplina.ColumnHeadersHeight = 26
        Me.DGNotaFinalPorDisciplina.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtFormacao, Me.dgtNomeDisciplina, Me.dgtClassificacaoFinal})
        Me.DGNotaFinalPorDisciplina.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.DGNotaFinalPorDisciplina.Location = New System.Drawing.Point(0, 0)
        Me.DGNotaFinalPorDisciplina.Name = "DGNotaFinalPorDisciplina"
        DataGridViewCellStyle3.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGNotaFinalPorDisciplina.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGNotaFinalPorDisciplina.RowHeadersVisible = False
        Me.DGNotaFinalPorDisciplina.RowHeadersWidth = 50
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGNotaFinalPorDisciplina.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGNotaFinalPorDisciplina.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGNotaFinalPorDisciplina.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGNotaFinalPorDisciplina.SelectionMode = Gizmox.WebGUI.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGNotaFinalPorDisciplina.Size = New System.Drawing.Size(380, 361)
        Me.DGNotaFinalPorDisciplina.TabIndex = 0
        Me.DGNotaFinalPorDisciplina.UseInternalPaging = False
        '
        'dgtFormacao
        '
        DataGridViewCellStyle5.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtFormacao.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgtFormacao.HeaderText = "F"
        Me.dgtFormacao.Name = "dgtFormacao"
        Me.dgtFormacao.Width = 30
        '
        'dgtNomeDisciplina
        '
        Me.dgtNomeDisciplina.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtNomeDisciplina.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgtNomeDisciplina.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtNomeDisciplina.HeaderText = "Disciplina"
        Me.dgtNomeDisciplina.Name = "dgtNomeDisciplina"
        Me.dgtNomeDisciplina.ReadOnly = True
        Me.dgtNomeDisciplina.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtNomeDisciplina.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtNomeDisciplina.Width = 225
        '
        'dgtClassificacaoFinal
        '
        Me.dgtClassificacaoFinal.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtClassificacaoFinal.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgtClassificacaoFinal.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtClassificacaoFinal.HeaderText = "CF"
        Me.dgtClassificacaoFinal.Name = "dgtClassificacaoFinal"
        Me.dgtClassificacaoFinal.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtClassificacaoFinal.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtClassificacaoFinal.Width = 125
        '
        'btRecalcular
        '
        Me.btRecalcular.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right
        Me.btRecalcular.BackColor = System.Drawing.Color.White
        Me.btRecalcular.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btRecalcular.ForeColor = System.Drawing.Color.Blue
        Me.btRecalcular.Location = New System.Drawing.Point(357, 0)
        Me.btRecalcular.Name = "btRecalcular"
        Me.btRecalcular.Size = New System.Drawing.Size(23, 25)
        Me.btRecalcular.TabIndex = 1
        Me.btRecalcular.Text = "R"
        Me.ToolTip1.SetToolTip(Me.btRecalcular, "Recalcular Classificação Final da Disciplina")
        '
        'btGravar
        '
        Me.btGravar.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right
        Me.btGravar.BackColor = System.Drawing.Color.White
        Me.btGravar.CustomTemplate = "BtGravar_Style"
        Me.btGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGravar.ForeColor = System.Drawing.Color.Blue
        Me.btGravar.Location = New System.Drawing.Point(335, 0)
        Me.btGravar.Name = "btGravar"
        Me.btGravar.Size = New System.Drawing.Size(23, 25)
        Me.btGravar.TabIndex = 4
        Me.btGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGravar, "Gravar Classificação Final da Disciplina")
        '
        'btRemoveDisciplina
        '
        Me.btRemoveDisciplina.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right
        Me.btRemoveDisciplina.BackColor = System.Drawing.Color.White
        Me.btRemoveDisciplina.CustomTemplate = "BtApagar_Style"
        Me.btRemoveDisciplina.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btRemoveDisciplina.ForeColor = System.Drawing.Color.Blue
        Me.btRemoveDisciplina.Location = New System.Drawing.Point(233, 0)
        Me.btRemoveDisciplina.Name = "btRemoveDisciplina"
        Me.btRemoveDisciplina.Size = New System.Drawing.Size(23, 25)
        Me.btRemoveDisciplina.TabIndex = 4
        Me.btRemoveDisciplina.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btRemoveDisciplina, "Apagar Disciplina")
        '
        'btAdicionarDisciplina
        '
        Me.btAdicionarDisciplina.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right
        Me.btAdicionarDisciplina.BackColor = System.Drawing.Color.White
        Me.btAdicionarDisciplina.CustomTemplate = "BtAdicionar_Style"
        Me.btAdicionarDisciplina.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAdicionarDisciplina.ForeColor = System.Drawing.Color.Blue
        Me.btAdicionarDisciplina.Location = New System.Drawing.Point(210, 0)
        Me.btAdicionarDisciplina.Name = "btAdicionarDisciplina"
        Me.btAdicionarDisciplina.Size = New System.Drawing.Size(23, 25)
        Me.btAdicionarDisciplina.TabIndex = 4
        Me.btAdicionarDisciplina.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btAdicionarDisciplina, "Adicionar Disciplina")
        '
        'ClassificacaoPorModuloNew1
        '
        Me.ClassificacaoPorModuloNew1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.ClassificacaoPorModuloNew1.Dock = Gizmox.WebGUI.Forms.DockStyle.Left
        Me.ClassificacaoPorModuloNew1.Location = New System.Drawing.Point(380, 0)
        Me.ClassificacaoPorModuloNew1.Name = "ClassificacaoPorModuloNew1"
        Me.ClassificacaoPorModuloNew1.Size = New System.Drawing.Size(370, 361)
        Me.ClassificacaoPorModuloNew1.TabIndex = 6
        '
        'DadosHabilitacoesNew1
        '
        Me.DadosHabilitacoesNew1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.DadosHabilitacoesNew1.BackColor = System.Drawing.Color.White
        Me.DadosHabilitacoesNew1.Dock = Gizmox.WebGUI.Forms.DockStyle.Left
        Me.DadosHabilitacoesNew1.Location = New System.Drawing.Point(750, 0)
        Me.DadosHabilitacoesNew1.Name = "DadosHabilitacoesNew1"
        Me.DadosHabilitacoesNew1.Size = New System.Drawing.Size(250, 361)
        Me.DadosHabilitacoesNew1.TabIndex = 5
        '
        'NotaFinalPorDisciplinaNew
        '
        Me.Controls.Add(Me.btAdicionarDisciplina)
        Me.Controls.Add(Me.btRemoveDisciplina)
        Me.Controls.Add(Me.btRecalcular)
        Me.Controls.Add(Me.btGravar)
        Me.Controls.Add(Me.DGNotaFinalPorDisciplina)
        Me.Controls.Add(Me.ClassificacaoPorModuloNew1)
        Me.Controls.Add(Me.DadosHabilitacoesNew1)
        Me.Size = New System.Drawing.Size(1000, 361)
        CType(Me.DGNotaFinalPorDisciplina, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DGNotaFinalPorDisciplina As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtNomeDisciplina As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtClassificacaoFinal As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btRecalcular As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents DadosHabilitacoesNew1 As Global.TelsaTra.DadosHabilitacoesNew
    Friend WithEvents ClassificacaoPorModuloNew1 As Global.TelsaTra.ClassificacaoPorModuloNew
    Friend WithEvents btRemoveDisciplina As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btAdicionarDisciplina As Gizmox.WebGUI.Forms.Button
    Friend WithEvents dgtFormacao As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
End Class
