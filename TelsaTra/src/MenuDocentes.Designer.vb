<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuDocentes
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
        Me.btNovo = New Gizmox.WebGUI.Forms.Button()
        Me.DGListaDocentes = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtNomeDocente = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtNomeReduzido = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtProfessorExterno = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.btImportar = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.dgtEdit = New Gizmox.WebGUI.Forms.DataGridViewImageColumn()
        Me.dgtC = New Gizmox.WebGUI.Forms.DataGridViewImageColumn()
        Me.dgtDelete = New Gizmox.WebGUI.Forms.DataGridViewImageColumn()
        Me.Panel1 = New Gizmox.WebGUI.Forms.Panel()
        CType(Me.DGListaDocentes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btNovo
        '
        Me.btNovo.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btNovo.BackColor = System.Drawing.Color.White
        Me.btNovo.CustomTemplate = "BtAdicionar_Style"
        Me.btNovo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btNovo.ForeColor = System.Drawing.Color.Blue
        Me.btNovo.Location = New System.Drawing.Point(965, 3)
        Me.btNovo.Name = "btNovo"
        Me.btNovo.Size = New System.Drawing.Size(25, 25)
        Me.btNovo.TabIndex = 3
        Me.btNovo.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btNovo, "Novo Docente")
        '
        'DGListaDocentes
        '
        Me.DGListaDocentes.AllowDrag = False
        Me.DGListaDocentes.AllowUserToAddRows = False
        Me.DGListaDocentes.AllowUserToDeleteRows = False
        Me.DGListaDocentes.AllowUserToResizeColumns = False
        Me.DGListaDocentes.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGListaDocentes.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGListaDocentes.BackgroundColor = System.Drawing.Color.White
        Me.DGListaDocentes.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGListaDocentes.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.None
        Me.DGListaDocentes.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGListaDocentes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGListaDocentes.ColumnHeadersHeight = 26
        Me.DGListaDocentes.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtNomeDocente, Me.dgtNomeReduzido, Me.dgtProfessorExterno, Me.dgtC, Me.dgtEdit, Me.dgtDelete})
        Me.DGListaDocentes.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.DGListaDocentes.Location = New System.Drawing.Point(5, 35)
        Me.DGListaDocentes.Name = "DGListaDocentes"
        Me.DGListaDocentes.ReadOnly = True
        DataGridViewCellStyle3.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGListaDocentes.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGListaDocentes.RowHeadersVisible = False
        Me.DGListaDocentes.RowHeadersWidth = 50
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGListaDocentes.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGListaDocentes.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGListaDocentes.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGListaDocentes.Size = New System.Drawing.Size(990, 351)
        Me.DGListaDocentes.TabIndex = 0
        '
        'dgtNomeDocente
        '
        Me.dgtNomeDocente.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle5.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle5.Padding = New Gizmox.WebGUI.Forms.Padding(5, 0, 3, 0)
        Me.dgtNomeDocente.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgtNomeDocente.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtNomeDocente.HeaderText = "Nome"
        Me.dgtNomeDocente.Name = "dgtNomeDocente"
        Me.dgtNomeDocente.ReadOnly = True
        '
        'dgtNomeReduzido
        '
        Me.dgtNomeReduzido.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle6.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle6.Padding = New Gizmox.WebGUI.Forms.Padding(5, 0, 3, 0)
        Me.dgtNomeReduzido.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgtNomeReduzido.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtNomeReduzido.HeaderText = "Nome Reduzido"
        Me.dgtNomeReduzido.Name = "dgtNomeReduzido"
        Me.dgtNomeReduzido.ReadOnly = True
        '
        'dgtProfessorExterno
        '
        DataGridViewCellStyle7.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.NullValue = False
        Me.dgtProfessorExterno.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgtProfessorExterno.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtProfessorExterno.HeaderText = "Externo"
        Me.dgtProfessorExterno.Name = "dgtProfessorExterno"
        Me.dgtProfessorExterno.ReadOnly = True
        Me.dgtProfessorExterno.Width = 70
        '
        'btImportar
        '
        Me.btImportar.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btImportar.BackColor = System.Drawing.Color.White
        Me.btImportar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btImportar.ForeColor = System.Drawing.Color.Blue
        Me.btImportar.Location = New System.Drawing.Point(940, 3)
        Me.btImportar.Name = "btImportar"
        Me.btImportar.Size = New System.Drawing.Size(25, 25)
        Me.btImportar.TabIndex = 1
        Me.btImportar.Text = "I"
        Me.ToolTip1.SetToolTip(Me.btImportar, "Importar Docentes")
        '
        'dgtEdit
        '
        DataGridViewCellStyle8.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.NullValue = Nothing
        Me.dgtEdit.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgtEdit.HeaderText = " "
        Me.dgtEdit.Name = "dgtEdit"
        Me.dgtEdit.ReadOnly = True
        Me.dgtEdit.Width = 30
        '
        'dgtC
        '
        DataGridViewCellStyle9.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.NullValue = Nothing
        Me.dgtC.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgtC.HeaderText = "C"
        Me.dgtC.Name = "dgtC"
        Me.dgtC.ReadOnly = True
        Me.dgtC.ToolTipText = "Conjuntos"
        Me.dgtC.Width = 30
        '
        'dgtDelete
        '
        DataGridViewCellStyle10.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.NullValue = Nothing
        Me.dgtDelete.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgtDelete.HeaderText = " "
        Me.dgtDelete.Name = "dgtDelete"
        Me.dgtDelete.ReadOnly = True
        Me.dgtDelete.Width = 30
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btNovo)
        Me.Panel1.Controls.Add(Me.btImportar)
        Me.Panel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(5, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(990, 30)
        Me.Panel1.TabIndex = 4
        '
        'MenuDocentes
        '
        Me.Controls.Add(Me.DGListaDocentes)
        Me.Controls.Add(Me.Panel1)
        Me.DockPadding.All = 5
        Me.Padding = New Gizmox.WebGUI.Forms.Padding(5)
        Me.Size = New System.Drawing.Size(1000, 391)
        CType(Me.DGListaDocentes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btNovo As Gizmox.WebGUI.Forms.Button
    Friend WithEvents DGListaDocentes As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtNomeDocente As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtNomeReduzido As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents dgtProfessorExterno As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btImportar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents dgtEdit As Gizmox.WebGUI.Forms.DataGridViewImageColumn
    Friend WithEvents dgtC As Gizmox.WebGUI.Forms.DataGridViewImageColumn
    Friend WithEvents dgtDelete As Gizmox.WebGUI.Forms.DataGridViewImageColumn
    Friend WithEvents Panel1 As Gizmox.WebGUI.Forms.Panel
End Class
