<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuTurnosNew
    Inherits Gizmox.WebGUI.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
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
        Dim DataGridViewCellStyle9 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.DGSeleccaoDisciplinaTurnos = New Gizmox.WebGUI.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.EscolhaAlunosTurnoNew1 = New TelsaTra.EscolhaAlunosTurnoNew()
        Me.BarraImpressoes1 = New TelsaTra.BarraImpressoes()
        CType(Me.DGSeleccaoDisciplinaTurnos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGSeleccaoDisciplinaTurnos
        '
        Me.DGSeleccaoDisciplinaTurnos.AllowDrag = False
        Me.DGSeleccaoDisciplinaTurnos.AllowUserToAddRows = False
        Me.DGSeleccaoDisciplinaTurnos.AllowUserToDeleteRows = False
        Me.DGSeleccaoDisciplinaTurnos.AllowUserToResizeColumns = False
        Me.DGSeleccaoDisciplinaTurnos.AllowUserToResizeRows = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle9.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGSeleccaoDisciplinaTurnos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DGSeleccaoDisciplinaTurnos.AutoSizeColumnsMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGSeleccaoDisciplinaTurnos.BackgroundColor = System.Drawing.Color.White
        Me.DGSeleccaoDisciplinaTurnos.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGSeleccaoDisciplinaTurnos.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.DGSeleccaoDisciplinaTurnos.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.SingleVertical
        DataGridViewCellStyle10.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle10.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGSeleccaoDisciplinaTurnos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DGSeleccaoDisciplinaTurnos.ColumnHeadersHeight = 26
        Me.DGSeleccaoDisciplinaTurnos.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        DataGridViewCellStyle11.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle11.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.DGSeleccaoDisciplinaTurnos.DefaultCellStyle = DataGridViewCellStyle11
        Me.DGSeleccaoDisciplinaTurnos.Dock = Gizmox.WebGUI.Forms.DockStyle.Left
        Me.DGSeleccaoDisciplinaTurnos.ItemsPerPage = 15
        Me.DGSeleccaoDisciplinaTurnos.Location = New System.Drawing.Point(0, 0)
        Me.DGSeleccaoDisciplinaTurnos.Margin = New Gizmox.WebGUI.Forms.Padding(10, 0, 0, 0)
        Me.DGSeleccaoDisciplinaTurnos.Name = "DGSeleccaoDisciplinaTurnos"
        Me.DGSeleccaoDisciplinaTurnos.ReadOnly = True
        Me.DGSeleccaoDisciplinaTurnos.RowHeadersVisible = False
        Me.DGSeleccaoDisciplinaTurnos.RowHeadersWidth = 50
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle12.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGSeleccaoDisciplinaTurnos.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.DGSeleccaoDisciplinaTurnos.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGSeleccaoDisciplinaTurnos.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Horizontal
        Me.DGSeleccaoDisciplinaTurnos.SelectionMode = Gizmox.WebGUI.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGSeleccaoDisciplinaTurnos.Size = New System.Drawing.Size(452, 316)
        Me.DGSeleccaoDisciplinaTurnos.TabIndex = 0
        Me.DGSeleccaoDisciplinaTurnos.UseInternalPaging = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle13.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle13.Padding = New Gizmox.WebGUI.Forms.Padding(5, 0, 5, 0)
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn1.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DataGridViewTextBoxColumn1.HeaderText = "Disciplina"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 364
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle14.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn2.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.DataGridViewTextBoxColumn2.HeaderText = "Turnos"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 69
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = " "
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 18
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 18
        '
        'EscolhaAlunosTurnoNew1
        '
        Me.EscolhaAlunosTurnoNew1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnableAllowFocusChange
        Me.EscolhaAlunosTurnoNew1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.EscolhaAlunosTurnoNew1.Location = New System.Drawing.Point(472, 0)
        Me.EscolhaAlunosTurnoNew1.Name = "EscolhaAlunosTurnoNew1"
        Me.EscolhaAlunosTurnoNew1.Size = New System.Drawing.Size(402, 316)
        Me.EscolhaAlunosTurnoNew1.TabIndex = 1
        '
        'BarraImpressoes1
        '
        Me.BarraImpressoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnableAllowFocusChange
        Me.BarraImpressoes1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.BarraImpressoes1.Location = New System.Drawing.Point(0, 316)
        Me.BarraImpressoes1.Name = "BarraImpressoes1"
        Me.BarraImpressoes1.Size = New System.Drawing.Size(874, 23)
        Me.BarraImpressoes1.TabIndex = 2
        '
        'MenuTurnosNew
        '
        Me.Controls.Add(Me.EscolhaAlunosTurnoNew1)
        Me.Controls.Add(Me.DGSeleccaoDisciplinaTurnos)
        Me.Controls.Add(Me.BarraImpressoes1)
        Me.Size = New System.Drawing.Size(874, 339)
        CType(Me.DGSeleccaoDisciplinaTurnos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGSeleccaoDisciplinaTurnos As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EscolhaAlunosTurnoNew1 As EscolhaAlunosTurnoNew
    Friend WithEvents BarraImpressoes1 As BarraImpressoes

End Class
