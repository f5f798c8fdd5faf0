Imports Gizmox.WebGUI.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClassificacaoPorModuloNew
    Inherits GalmelioMais.Core.Web.UserControlBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by WebGUI Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the WebGUI Form Designer
    'It can be modified using the WebGUI Form Designer.  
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
        Me.DGNotaPorModulo = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtModulo = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtNotaModulo = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtData = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgckbNotaPorEquivalencia = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtAA = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.btGravar = New Gizmox.WebGUI.Forms.Button()
        Me.btApagaModulo = New Gizmox.WebGUI.Forms.Button()
        Me.lblNomeDisciplina = New Gizmox.WebGUI.Forms.Label()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        CType(Me.DGNotaPorModulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGNotaPorModulo
        '
        Me.DGNotaPorModulo.AllowDrag = False
        Me.DGNotaPorModulo.AllowUserToAddRows = False
        Me.DGNotaPorModulo.AllowUserToDeleteRows = False
        Me.DGNotaPorModulo.AllowUserToOrderColumns = True
        Me.DGNotaPorModulo.AllowUserToResizeColumns = False
        Me.DGNotaPorModulo.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGNotaPorModulo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGNotaPorModulo.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.DGNotaPorModulo.BackgroundColor = System.Drawing.Color.White
        Me.DGNotaPorModulo.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGNotaPorModulo.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.DGNotaPorModulo.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGNotaPorModulo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGNotaPorModulo.ColumnHeadersHeight = 26
        Me.DGNotaPorModulo.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtModulo, Me.dgtNotaModulo, Me.dgtData, Me.dgckbNotaPorEquivalencia, Me.dgtAA})
        Me.DGNotaPorModulo.Location = New System.Drawing.Point(10, 30)
        Me.DGNotaPorModulo.Name = "DGNotaPorModulo"
        DataGridViewCellStyle3.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGNotaPorModulo.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGNotaPorModulo.RowHeadersVisible = False
        Me.DGNotaPorModulo.RowHeadersWidth = 50
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGNotaPorModulo.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGNotaPorModulo.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGNotaPorModulo.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGNotaPorModulo.SelectionMode = Gizmox.WebGUI.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGNotaPorModulo.Size = New System.Drawing.Size(350, 281)
        Me.DGNotaPorModulo.TabIndex = 0
        Me.DGNotaPorModulo.UseInternalPaging = False
        '
        'dgtModulo
        '
        Me.dgtModulo.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle5.Padding = New Gizmox.WebGUI.Forms.Padding(3, 0, 3, 0)
        Me.dgtModulo.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgtModulo.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtModulo.HeaderText = "Módulo"
        Me.dgtModulo.Name = "dgtModulo"
        Me.dgtModulo.ReadOnly = True
        Me.dgtModulo.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtModulo.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtModulo.Width = 70
        '
        'dgtNotaModulo
        '
        Me.dgtNotaModulo.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtNotaModulo.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgtNotaModulo.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtNotaModulo.HeaderText = "Nota"
        Me.dgtNotaModulo.Name = "dgtNotaModulo"
        Me.dgtNotaModulo.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtNotaModulo.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtNotaModulo.Width = 61
        '
        'dgtData
        '
        Me.dgtData.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Format = "d"
        DataGridViewCellStyle7.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle7.NullValue = Nothing
        Me.dgtData.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgtData.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtData.HeaderText = "Data"
        Me.dgtData.Name = "dgtData"
        Me.dgtData.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtData.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgckbNotaPorEquivalencia
        '
        Me.dgckbNotaPorEquivalencia.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        Me.dgckbNotaPorEquivalencia.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgckbNotaPorEquivalencia.HeaderText = "Equi."
        Me.dgckbNotaPorEquivalencia.Name = "dgckbNotaPorEquivalencia"
        Me.dgckbNotaPorEquivalencia.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgckbNotaPorEquivalencia.Width = 50
        '
        'dgtAA
        '
        Me.dgtAA.HeaderText = "A. Ad."
        Me.dgtAA.Name = "dgtAA"
        Me.dgtAA.Width = 50
        '
        'btGravar
        '
        Me.btGravar.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btGravar.BackColor = System.Drawing.Color.White
        Me.btGravar.CustomTemplate = "BtGravar_Style"
        Me.btGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGravar.ForeColor = System.Drawing.Color.Blue
        Me.btGravar.Location = New System.Drawing.Point(347, 0)
        Me.btGravar.Name = "btGravar"
        Me.btGravar.Size = New System.Drawing.Size(23, 30)
        Me.btGravar.TabIndex = 0
        Me.btGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGravar, "Gravar Módulo")
        '
        'btApagaModulo
        '
        Me.btApagaModulo.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btApagaModulo.BackColor = System.Drawing.Color.White
        Me.btApagaModulo.CustomTemplate = "BtApagar_Style"
        Me.btApagaModulo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btApagaModulo.ForeColor = System.Drawing.Color.Blue
        Me.btApagaModulo.Location = New System.Drawing.Point(324, 0)
        Me.btApagaModulo.Name = "btApagaModulo"
        Me.btApagaModulo.Size = New System.Drawing.Size(23, 30)
        Me.btApagaModulo.TabIndex = 0
        Me.btApagaModulo.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagaModulo, "Apagar Módulo")
        '
        'lblNomeDisciplina
        '
        Me.lblNomeDisciplina.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.lblNomeDisciplina.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.lblNomeDisciplina.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeDisciplina.ForeColor = System.Drawing.Color.White
        Me.lblNomeDisciplina.Location = New System.Drawing.Point(0, 0)
        Me.lblNomeDisciplina.Name = "lblNomeDisciplina"
        Me.lblNomeDisciplina.Size = New System.Drawing.Size(370, 30)
        Me.lblNomeDisciplina.TabIndex = 1
        Me.lblNomeDisciplina.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Anchor = CType(Gizmox.WebGUI.Forms.AnchorStyles.Bottom, Gizmox.WebGUI.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 279)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(348, 30)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "* ao abrigo do Despacho Normativo 1/2008, de 8 de janeiro, pontos 10 a 15"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Visible = False
        '
        'ClassificacaoPorModuloNew
        '
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btApagaModulo)
        Me.Controls.Add(Me.btGravar)
        Me.Controls.Add(Me.lblNomeDisciplina)
        Me.Controls.Add(Me.DGNotaPorModulo)
        Me.Size = New System.Drawing.Size(370, 311)
        CType(Me.DGNotaPorModulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGNotaPorModulo As DataGridView
    Friend WithEvents dgtModulo As DataGridViewTextBoxColumn
    Friend WithEvents dgtNotaModulo As DataGridViewTextBoxColumn
    Friend WithEvents dgtData As DataGridViewTextBoxColumn
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents dgckbNotaPorEquivalencia As DataGridViewCheckBoxColumn
    Friend WithEvents lblNomeDisciplina As Label
    Friend WithEvents btGravar As Button
    Friend WithEvents btApagaModulo As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents dgtAA As DataGridViewCheckBoxColumn
End Class
