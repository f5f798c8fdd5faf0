<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuEpocaRecuperacaoCalendario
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
        Dim DataGridViewCellStyle14 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.DGListagemDisciplinas = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtNomeDisciplina = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.DGMarcacaoProvasRecuperacao = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtNomeModulo = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtExOral = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtDataProvaRecuperacao = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtHoraProvaRecuperacao = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtSala = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtDataOral = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtHoraOral = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtSalaOral = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtProfessor = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New Gizmox.WebGUI.Forms.Panel()
        Me.lblOral = New Gizmox.WebGUI.Forms.Label()
        Me.lblEscrita = New Gizmox.WebGUI.Forms.Label()
        Me.BarraImpressoes1 = New TelsaTra.BarraImpressoes()
        CType(Me.DGListagemDisciplinas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGMarcacaoProvasRecuperacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGListagemDisciplinas
        '
        Me.DGListagemDisciplinas.AllowDrag = False
        Me.DGListagemDisciplinas.AllowUserToAddRows = False
        Me.DGListagemDisciplinas.AllowUserToDeleteRows = False
        Me.DGListagemDisciplinas.AllowUserToOrderColumns = True
        Me.DGListagemDisciplinas.AllowUserToResizeColumns = False
        Me.DGListagemDisciplinas.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGListagemDisciplinas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGListagemDisciplinas.BackgroundColor = System.Drawing.Color.White
        Me.DGListagemDisciplinas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGListagemDisciplinas.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGListagemDisciplinas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGListagemDisciplinas.ColumnHeadersHeight = 26
        Me.DGListagemDisciplinas.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtNomeDisciplina})
        Me.DGListagemDisciplinas.Dock = Gizmox.WebGUI.Forms.DockStyle.Left
        Me.DGListagemDisciplinas.Location = New System.Drawing.Point(0, 0)
        Me.DGListagemDisciplinas.Name = "DGListagemDisciplinas"
        Me.DGListagemDisciplinas.ReadOnly = True
        Me.DGListagemDisciplinas.RowHeadersVisible = False
        Me.DGListagemDisciplinas.RowHeadersWidth = 50
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGListagemDisciplinas.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGListagemDisciplinas.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGListagemDisciplinas.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGListagemDisciplinas.Size = New System.Drawing.Size(294, 291)
        Me.DGListagemDisciplinas.TabIndex = 0
        Me.DGListagemDisciplinas.UseInternalPaging = False
        '
        'dgtNomeDisciplina
        '
        Me.dgtNomeDisciplina.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle4.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 20, 0)
        Me.dgtNomeDisciplina.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgtNomeDisciplina.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtNomeDisciplina.HeaderText = "Disciplina"
        Me.dgtNomeDisciplina.Name = "dgtNomeDisciplina"
        Me.dgtNomeDisciplina.ReadOnly = True
        Me.dgtNomeDisciplina.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtNomeDisciplina.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtNomeDisciplina.Width = 304
        '
        'DGMarcacaoProvasRecuperacao
        '
        Me.DGMarcacaoProvasRecuperacao.AllowDrag = False
        Me.DGMarcacaoProvasRecuperacao.AllowUserToAddRows = False
        Me.DGMarcacaoProvasRecuperacao.AllowUserToDeleteRows = False
        Me.DGMarcacaoProvasRecuperacao.AllowUserToOrderColumns = True
        Me.DGMarcacaoProvasRecuperacao.AllowUserToResizeColumns = False
        Me.DGMarcacaoProvasRecuperacao.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGMarcacaoProvasRecuperacao.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DGMarcacaoProvasRecuperacao.BackgroundColor = System.Drawing.Color.White
        Me.DGMarcacaoProvasRecuperacao.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGMarcacaoProvasRecuperacao.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle6.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGMarcacaoProvasRecuperacao.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DGMarcacaoProvasRecuperacao.ColumnHeadersHeight = 26
        Me.DGMarcacaoProvasRecuperacao.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtNomeModulo, Me.dgtExOral, Me.dgtDataProvaRecuperacao, Me.dgtHoraProvaRecuperacao, Me.dgtSala, Me.dgtDataOral, Me.dgtHoraOral, Me.dgtSalaOral, Me.dgtProfessor, Me.DataGridViewTextBoxColumn2})
        Me.DGMarcacaoProvasRecuperacao.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.DGMarcacaoProvasRecuperacao.Location = New System.Drawing.Point(294, 24)
        Me.DGMarcacaoProvasRecuperacao.Name = "DGMarcacaoProvasRecuperacao"
        Me.DGMarcacaoProvasRecuperacao.RowHeadersVisible = False
        Me.DGMarcacaoProvasRecuperacao.RowHeadersWidth = 50
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle7.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGMarcacaoProvasRecuperacao.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DGMarcacaoProvasRecuperacao.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGMarcacaoProvasRecuperacao.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGMarcacaoProvasRecuperacao.SelectionMode = Gizmox.WebGUI.Forms.DataGridViewSelectionMode.FullColumnSelect
        Me.DGMarcacaoProvasRecuperacao.Size = New System.Drawing.Size(692, 283)
        Me.DGMarcacaoProvasRecuperacao.TabIndex = 0
        Me.DGMarcacaoProvasRecuperacao.UseInternalPaging = False
        '
        'dgtNomeModulo
        '
        Me.dgtNomeModulo.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle8.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle8.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 3, 0)
        Me.dgtNomeModulo.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgtNomeModulo.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtNomeModulo.HeaderText = "Módulo"
        Me.dgtNomeModulo.Name = "dgtNomeModulo"
        Me.dgtNomeModulo.ReadOnly = True
        Me.dgtNomeModulo.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtNomeModulo.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtNomeModulo.Width = 60
        '
        'dgtExOral
        '
        Me.dgtExOral.HeaderText = "Ex.Oral"
        Me.dgtExOral.Name = "dgtExOral"
        Me.dgtExOral.ReadOnly = True
        Me.dgtExOral.Width = 50
        '
        'dgtDataProvaRecuperacao
        '
        Me.dgtDataProvaRecuperacao.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle9.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtDataProvaRecuperacao.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgtDataProvaRecuperacao.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtDataProvaRecuperacao.HeaderText = "Data"
        Me.dgtDataProvaRecuperacao.Name = "dgtDataProvaRecuperacao"
        Me.dgtDataProvaRecuperacao.ReadOnly = True
        Me.dgtDataProvaRecuperacao.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtDataProvaRecuperacao.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtDataProvaRecuperacao.Width = 70
        '
        'dgtHoraProvaRecuperacao
        '
        Me.dgtHoraProvaRecuperacao.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle10.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtHoraProvaRecuperacao.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgtHoraProvaRecuperacao.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtHoraProvaRecuperacao.HeaderText = "Hora"
        Me.dgtHoraProvaRecuperacao.Name = "dgtHoraProvaRecuperacao"
        Me.dgtHoraProvaRecuperacao.ReadOnly = True
        Me.dgtHoraProvaRecuperacao.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtHoraProvaRecuperacao.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtHoraProvaRecuperacao.Width = 70
        '
        'dgtSala
        '
        DataGridViewCellStyle11.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtSala.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgtSala.HeaderText = "Sala"
        Me.dgtSala.Name = "dgtSala"
        Me.dgtSala.ReadOnly = True
        Me.dgtSala.Width = 70
        '
        'dgtDataOral
        '
        DataGridViewCellStyle12.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtDataOral.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgtDataOral.HeaderText = "Data"
        Me.dgtDataOral.Name = "dgtDataOral"
        Me.dgtDataOral.ReadOnly = True
        Me.dgtDataOral.Width = 70
        '
        'dgtHoraOral
        '
        DataGridViewCellStyle13.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtHoraOral.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgtHoraOral.HeaderText = "Hora"
        Me.dgtHoraOral.Name = "dgtHoraOral"
        Me.dgtHoraOral.ReadOnly = True
        Me.dgtHoraOral.Width = 70
        '
        'dgtSalaOral
        '
        DataGridViewCellStyle14.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtSalaOral.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgtSalaOral.HeaderText = "Sala"
        Me.dgtSalaOral.Name = "dgtSalaOral"
        Me.dgtSalaOral.ReadOnly = True
        Me.dgtSalaOral.Width = 70
        '
        'dgtProfessor
        '
        Me.dgtProfessor.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle15.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle15.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 20, 0)
        Me.dgtProfessor.DefaultCellStyle = DataGridViewCellStyle15
        Me.dgtProfessor.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtProfessor.HeaderText = "Professor"
        Me.dgtProfessor.Name = "dgtProfessor"
        Me.dgtProfessor.ReadOnly = True
        Me.dgtProfessor.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtProfessor.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtProfessor.Width = 152
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = " "
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 18
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblOral)
        Me.Panel1.Controls.Add(Me.lblEscrita)
        Me.Panel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(294, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(692, 24)
        Me.Panel1.TabIndex = 1
        '
        'lblOral
        '
        Me.lblOral.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.lblOral.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOral.ForeColor = System.Drawing.Color.White
        Me.lblOral.Location = New System.Drawing.Point(322, 0)
        Me.lblOral.Name = "lblOral"
        Me.lblOral.Size = New System.Drawing.Size(209, 24)
        Me.lblOral.TabIndex = 1
        Me.lblOral.Text = "Oral"
        Me.lblOral.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEscrita
        '
        Me.lblEscrita.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.lblEscrita.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEscrita.ForeColor = System.Drawing.Color.White
        Me.lblEscrita.Location = New System.Drawing.Point(111, 0)
        Me.lblEscrita.Name = "lblEscrita"
        Me.lblEscrita.Size = New System.Drawing.Size(210, 24)
        Me.lblEscrita.TabIndex = 0
        Me.lblEscrita.Text = "Escrita"
        Me.lblEscrita.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BarraImpressoes1
        '
        Me.BarraImpressoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.BarraImpressoes1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.BarraImpressoes1.Location = New System.Drawing.Point(3, 305)
        Me.BarraImpressoes1.Name = "BarraImpressoes1"
        Me.BarraImpressoes1.Size = New System.Drawing.Size(986, 25)
        Me.BarraImpressoes1.TabIndex = 0
        '
        'MenuEpocaRecuperacaoCalendario
        '
        Me.Controls.Add(Me.DGMarcacaoProvasRecuperacao)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.DGListagemDisciplinas)
        Me.Controls.Add(Me.BarraImpressoes1)
        Me.Size = New System.Drawing.Size(986, 332)
        CType(Me.DGListagemDisciplinas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGMarcacaoProvasRecuperacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGListagemDisciplinas As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtNomeDisciplina As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGMarcacaoProvasRecuperacao As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtNomeModulo As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtDataProvaRecuperacao As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtHoraProvaRecuperacao As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtProfessor As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtSala As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BarraImpressoes1 As BarraImpressoes
    Friend WithEvents dgtDataOral As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtHoraOral As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtSalaOral As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents lblOral As Gizmox.WebGUI.Forms.Label
    Friend WithEvents lblEscrita As Gizmox.WebGUI.Forms.Label
    Friend WithEvents dgtExOral As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
End Class
