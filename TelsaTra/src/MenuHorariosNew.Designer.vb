<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MenuHorariosNew
    Inherits Gizmox.WebGUI.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Label2 As Gizmox.WebGUI.Forms.Label
        Dim Label1 As Gizmox.WebGUI.Forms.Label
        Dim FlowLayoutPanel1 As Gizmox.WebGUI.Forms.FlowLayoutPanel
        Dim Panel2 As Gizmox.WebGUI.Forms.Panel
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
        Me.lblDataInicioHorario = New Gizmox.WebGUI.Forms.Label()
        Me.lblDataTermoHorario = New Gizmox.WebGUI.Forms.Label()
        Me.btApagar = New Gizmox.WebGUI.Forms.Button()
        Me.btHorarioSeguinte = New Gizmox.WebGUI.Forms.Button()
        Me.btHorarioAnterior = New Gizmox.WebGUI.Forms.Button()
        Me.DGHorarioPorTurma = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtTempos = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtDisciplina_2F = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtDisciplina_3F = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtDisciplina_4F = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtDisciplina_5F = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtDisciplina_6F = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtDisciplina_Sab = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.btAplicarAoFuturo = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.BarraImpressoes2 = New TelsaTra.BarraImpressoes()
        Label2 = New Gizmox.WebGUI.Forms.Label()
        Label1 = New Gizmox.WebGUI.Forms.Label()
        FlowLayoutPanel1 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Panel2 = New Gizmox.WebGUI.Forms.Panel()
        FlowLayoutPanel1.SuspendLayout()
        Panel2.SuspendLayout()
        CType(Me.DGHorarioPorTurma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.White
        Label2.Location = New System.Drawing.Point(3, 0)
        Label2.Margin = New Gizmox.WebGUI.Forms.Padding(15, 0, 0, 0)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(78, 23)
        Label2.TabIndex = 6
        Label2.Text = "Semana de"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.White
        Label1.Location = New System.Drawing.Point(171, 0)
        Label1.Margin = New Gizmox.WebGUI.Forms.Padding(5, 0, 4, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(10, 23)
        Label1.TabIndex = 0
        Label1.Text = "a"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FlowLayoutPanel1
        '
        FlowLayoutPanel1.Anchor = CType(9, Gizmox.WebGUI.Forms.AnchorStyles)
        FlowLayoutPanel1.BorderStyle = CType(3, Gizmox.WebGUI.Forms.BorderStyle)
        FlowLayoutPanel1.Controls.Add(Label2)
        FlowLayoutPanel1.Controls.Add(Me.lblDataInicioHorario)
        FlowLayoutPanel1.Controls.Add(Label1)
        FlowLayoutPanel1.Controls.Add(Me.lblDataTermoHorario)
        FlowLayoutPanel1.Location = New System.Drawing.Point(337, 16)
        FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        FlowLayoutPanel1.Size = New System.Drawing.Size(274, 25)
        FlowLayoutPanel1.TabIndex = 8
        FlowLayoutPanel1.WrapContents = False
        '
        'lblDataInicioHorario
        '
        Me.lblDataInicioHorario.Cursor = Gizmox.WebGUI.Forms.Cursors.Arrow
        Me.lblDataInicioHorario.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataInicioHorario.ForeColor = System.Drawing.Color.White
        Me.lblDataInicioHorario.Location = New System.Drawing.Point(87, 0)
        Me.lblDataInicioHorario.Name = "lblDataInicioHorario"
        Me.lblDataInicioHorario.Size = New System.Drawing.Size(78, 18)
        Me.lblDataInicioHorario.TabIndex = 1
        Me.lblDataInicioHorario.Text = "__-__-____"
        Me.lblDataInicioHorario.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblDataTermoHorario
        '
        Me.lblDataTermoHorario.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.lblDataTermoHorario.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataTermoHorario.ForeColor = System.Drawing.Color.White
        Me.lblDataTermoHorario.Location = New System.Drawing.Point(187, 0)
        Me.lblDataTermoHorario.Name = "lblDataTermoHorario"
        Me.lblDataTermoHorario.Size = New System.Drawing.Size(78, 18)
        Me.lblDataTermoHorario.TabIndex = 0
        Me.lblDataTermoHorario.Text = "__-__-____"
        Me.lblDataTermoHorario.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel2
        '
        Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Panel2.BorderStyle = CType(3, Gizmox.WebGUI.Forms.BorderStyle)
        Panel2.Controls.Add(Me.btApagar)
        Panel2.Controls.Add(FlowLayoutPanel1)
        Panel2.Controls.Add(Me.btHorarioSeguinte)
        Panel2.Controls.Add(Me.btHorarioAnterior)
        Panel2.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Panel2.Location = New System.Drawing.Point(0, 0)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(874, 49)
        Panel2.TabIndex = 0
        '
        'btApagar
        '
        Me.btApagar.Anchor = CType(9, Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btApagar.BackColor = System.Drawing.Color.White
        Me.btApagar.CustomTemplate = "BtApagar_Style"
        Me.btApagar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btApagar.ForeColor = System.Drawing.Color.Blue
        Me.btApagar.Location = New System.Drawing.Point(45, 14)
        Me.btApagar.Name = "btApagar"
        Me.btApagar.Size = New System.Drawing.Size(23, 25)
        Me.btApagar.TabIndex = 0
        Me.btApagar.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagar, "Apagar Registos do Horário")
        '
        'btHorarioSeguinte
        '
        Me.btHorarioSeguinte.Anchor = CType(9, Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btHorarioSeguinte.BackColor = System.Drawing.Color.White
        Me.btHorarioSeguinte.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btHorarioSeguinte.ForeColor = System.Drawing.Color.Blue
        Me.btHorarioSeguinte.Location = New System.Drawing.Point(831, 14)
        Me.btHorarioSeguinte.Name = "btHorarioSeguinte"
        Me.btHorarioSeguinte.Size = New System.Drawing.Size(23, 25)
        Me.btHorarioSeguinte.TabIndex = 1
        Me.btHorarioSeguinte.Text = "»"
        '
        'btHorarioAnterior
        '
        Me.btHorarioAnterior.Anchor = CType(9, Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btHorarioAnterior.BackColor = System.Drawing.Color.White
        Me.btHorarioAnterior.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btHorarioAnterior.ForeColor = System.Drawing.Color.Blue
        Me.btHorarioAnterior.Location = New System.Drawing.Point(22, 14)
        Me.btHorarioAnterior.Name = "btHorarioAnterior"
        Me.btHorarioAnterior.Size = New System.Drawing.Size(23, 25)
        Me.btHorarioAnterior.TabIndex = 0
        Me.btHorarioAnterior.Text = "«"
        '
        'DGHorarioPorTurma
        '
        Me.DGHorarioPorTurma.AllowDrag = False
        Me.DGHorarioPorTurma.AllowUserToAddRows = False
        Me.DGHorarioPorTurma.AllowUserToDeleteRows = False
        Me.DGHorarioPorTurma.AllowUserToResizeColumns = False
        Me.DGHorarioPorTurma.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGHorarioPorTurma.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGHorarioPorTurma.BackgroundColor = System.Drawing.Color.White
        Me.DGHorarioPorTurma.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGHorarioPorTurma.BorderStyle = CType(2, Gizmox.WebGUI.Forms.BorderStyle)
        Me.DGHorarioPorTurma.CellBorderStyle = CType(4, Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle)
        DataGridViewCellStyle2.Alignment = CType(32, Gizmox.WebGUI.Forms.DataGridViewContentAlignment)
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = CType(1, Gizmox.WebGUI.Forms.DataGridViewTriState)
        Me.DGHorarioPorTurma.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGHorarioPorTurma.ColumnHeadersHeight = 26
        Me.DGHorarioPorTurma.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtTempos, Me.dgtDisciplina_2F, Me.dgtDisciplina_3F, Me.dgtDisciplina_4F, Me.dgtDisciplina_5F, Me.dgtDisciplina_6F, Me.dgtDisciplina_Sab, Me.DataGridViewTextBoxColumn2})
        Me.DGHorarioPorTurma.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGHorarioPorTurma.Location = New System.Drawing.Point(0, 49)
        Me.DGHorarioPorTurma.MultiSelect = False
        Me.DGHorarioPorTurma.Name = "DGHorarioPorTurma"
        Me.DGHorarioPorTurma.RowHeadersVisible = False
        Me.DGHorarioPorTurma.RowHeadersWidth = 50
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGHorarioPorTurma.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGHorarioPorTurma.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGHorarioPorTurma.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGHorarioPorTurma.SelectionMode = CType(1, Gizmox.WebGUI.Forms.DataGridViewSelectionMode)
        Me.DGHorarioPorTurma.Size = New System.Drawing.Size(874, 267)
        Me.DGHorarioPorTurma.TabIndex = 1
        Me.DGHorarioPorTurma.UseInternalPaging = False
        '
        'dgtTempos
        '
        Me.dgtTempos.AutoSizeMode = CType(1, Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode)
        DataGridViewCellStyle4.Alignment = CType(32, Gizmox.WebGUI.Forms.DataGridViewContentAlignment)
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtTempos.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgtTempos.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtTempos.HeaderText = "Tempos"
        Me.dgtTempos.Name = "dgtTempos"
        Me.dgtTempos.ReadOnly = True
        Me.dgtTempos.Resizable = CType(2, Gizmox.WebGUI.Forms.DataGridViewTriState)
        Me.dgtTempos.SortMode = CType(0, Gizmox.WebGUI.Forms.DataGridViewColumnSortMode)
        Me.dgtTempos.Width = 134
        '
        'dgtDisciplina_2F
        '
        Me.dgtDisciplina_2F.AutoSizeMode = CType(1, Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode)
        DataGridViewCellStyle5.Alignment = CType(32, Gizmox.WebGUI.Forms.DataGridViewContentAlignment)
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtDisciplina_2F.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgtDisciplina_2F.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtDisciplina_2F.HeaderText = "2ª F"
        Me.dgtDisciplina_2F.Name = "dgtDisciplina_2F"
        Me.dgtDisciplina_2F.ReadOnly = True
        Me.dgtDisciplina_2F.Resizable = CType(2, Gizmox.WebGUI.Forms.DataGridViewTriState)
        Me.dgtDisciplina_2F.SortMode = CType(0, Gizmox.WebGUI.Forms.DataGridViewColumnSortMode)
        Me.dgtDisciplina_2F.Width = 121
        '
        'dgtDisciplina_3F
        '
        Me.dgtDisciplina_3F.AutoSizeMode = CType(1, Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode)
        DataGridViewCellStyle6.Alignment = CType(32, Gizmox.WebGUI.Forms.DataGridViewContentAlignment)
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtDisciplina_3F.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgtDisciplina_3F.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtDisciplina_3F.HeaderText = "3ª F"
        Me.dgtDisciplina_3F.Name = "dgtDisciplina_3F"
        Me.dgtDisciplina_3F.ReadOnly = True
        Me.dgtDisciplina_3F.Resizable = CType(2, Gizmox.WebGUI.Forms.DataGridViewTriState)
        Me.dgtDisciplina_3F.SortMode = CType(0, Gizmox.WebGUI.Forms.DataGridViewColumnSortMode)
        Me.dgtDisciplina_3F.Width = 121
        '
        'dgtDisciplina_4F
        '
        Me.dgtDisciplina_4F.AutoSizeMode = CType(1, Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode)
        DataGridViewCellStyle7.Alignment = CType(32, Gizmox.WebGUI.Forms.DataGridViewContentAlignment)
        DataGridViewCellStyle7.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtDisciplina_4F.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgtDisciplina_4F.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtDisciplina_4F.HeaderText = "4ª F"
        Me.dgtDisciplina_4F.Name = "dgtDisciplina_4F"
        Me.dgtDisciplina_4F.ReadOnly = True
        Me.dgtDisciplina_4F.Resizable = CType(2, Gizmox.WebGUI.Forms.DataGridViewTriState)
        Me.dgtDisciplina_4F.SortMode = CType(0, Gizmox.WebGUI.Forms.DataGridViewColumnSortMode)
        Me.dgtDisciplina_4F.Width = 121
        '
        'dgtDisciplina_5F
        '
        Me.dgtDisciplina_5F.AutoSizeMode = CType(1, Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode)
        DataGridViewCellStyle8.Alignment = CType(32, Gizmox.WebGUI.Forms.DataGridViewContentAlignment)
        DataGridViewCellStyle8.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtDisciplina_5F.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgtDisciplina_5F.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtDisciplina_5F.HeaderText = "5ª F"
        Me.dgtDisciplina_5F.Name = "dgtDisciplina_5F"
        Me.dgtDisciplina_5F.ReadOnly = True
        Me.dgtDisciplina_5F.Resizable = CType(2, Gizmox.WebGUI.Forms.DataGridViewTriState)
        Me.dgtDisciplina_5F.SortMode = CType(0, Gizmox.WebGUI.Forms.DataGridViewColumnSortMode)
        Me.dgtDisciplina_5F.Width = 121
        '
        'dgtDisciplina_6F
        '
        Me.dgtDisciplina_6F.AutoSizeMode = CType(1, Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode)
        DataGridViewCellStyle9.Alignment = CType(32, Gizmox.WebGUI.Forms.DataGridViewContentAlignment)
        DataGridViewCellStyle9.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtDisciplina_6F.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgtDisciplina_6F.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtDisciplina_6F.HeaderText = "6ª F"
        Me.dgtDisciplina_6F.Name = "dgtDisciplina_6F"
        Me.dgtDisciplina_6F.ReadOnly = True
        Me.dgtDisciplina_6F.Resizable = CType(2, Gizmox.WebGUI.Forms.DataGridViewTriState)
        Me.dgtDisciplina_6F.SortMode = CType(0, Gizmox.WebGUI.Forms.DataGridViewColumnSortMode)
        Me.dgtDisciplina_6F.Width = 121
        '
        'dgtDisciplina_Sab
        '
        Me.dgtDisciplina_Sab.AutoSizeMode = CType(1, Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode)
        DataGridViewCellStyle10.Alignment = CType(32, Gizmox.WebGUI.Forms.DataGridViewContentAlignment)
        DataGridViewCellStyle10.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtDisciplina_Sab.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgtDisciplina_Sab.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtDisciplina_Sab.HeaderText = "Sáb"
        Me.dgtDisciplina_Sab.Name = "dgtDisciplina_Sab"
        Me.dgtDisciplina_Sab.ReadOnly = True
        Me.dgtDisciplina_Sab.Resizable = CType(2, Gizmox.WebGUI.Forms.DataGridViewTriState)
        Me.dgtDisciplina_Sab.SortMode = CType(0, Gizmox.WebGUI.Forms.DataGridViewColumnSortMode)
        Me.dgtDisciplina_Sab.Width = 121
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DataGridViewTextBoxColumn2.HeaderText = " "
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = CType(2, Gizmox.WebGUI.Forms.DataGridViewTriState)
        Me.DataGridViewTextBoxColumn2.Width = 20
        '
        'btAplicarAoFuturo
        '
        Me.btAplicarAoFuturo.Anchor = CType(9, Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btAplicarAoFuturo.BackColor = System.Drawing.Color.White
        Me.btAplicarAoFuturo.Enabled = False
        Me.btAplicarAoFuturo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAplicarAoFuturo.ForeColor = System.Drawing.Color.Blue
        Me.btAplicarAoFuturo.Location = New System.Drawing.Point(851, 49)
        Me.btAplicarAoFuturo.Name = "btAplicarAoFuturo"
        Me.btAplicarAoFuturo.Size = New System.Drawing.Size(23, 27)
        Me.btAplicarAoFuturo.TabIndex = 3
        Me.btAplicarAoFuturo.Text = "C"
        Me.ToolTip1.SetToolTip(Me.btAplicarAoFuturo, "Copiar Horário")
        '
        'BarraImpressoes2
        '
        Me.BarraImpressoes2.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.BarraImpressoes2.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes2.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.BarraImpressoes2.Location = New System.Drawing.Point(0, 316)
        Me.BarraImpressoes2.Name = "BarraImpressoes1"
        Me.BarraImpressoes2.Size = New System.Drawing.Size(874, 23)
        Me.BarraImpressoes2.TabIndex = 4
        '
        'MenuHorariosNew
        '
        Me.Controls.Add(Me.btAplicarAoFuturo)
        Me.Controls.Add(Me.DGHorarioPorTurma)
        Me.Controls.Add(Me.BarraImpressoes2)
        Me.Controls.Add(Panel2)
        Me.Size = New System.Drawing.Size(874, 339)
        FlowLayoutPanel1.ResumeLayout(False)
        Panel2.ResumeLayout(False)
        CType(Me.DGHorarioPorTurma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblDataInicioHorario As Gizmox.WebGUI.Forms.Label
    Friend WithEvents lblDataTermoHorario As Gizmox.WebGUI.Forms.Label
    Friend WithEvents btHorarioSeguinte As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btHorarioAnterior As Gizmox.WebGUI.Forms.Button
    Friend WithEvents DGHorarioPorTurma As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtTempos As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtDisciplina_2F As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtDisciplina_3F As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtDisciplina_4F As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtDisciplina_5F As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtDisciplina_6F As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtDisciplina_Sab As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btAplicarAoFuturo As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents btApagar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents BarraImpressoes2 As BarraImpressoes

End Class
