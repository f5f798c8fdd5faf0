<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JEquivalenciaEscaloesSige3
    Inherits GalmelioMais.Core.Web.FormBase

    'Gizmox.WebGUI.Forms.Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents cmdGo As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents DGEscaloes As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtEscalaoInovar As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmbEscalaoNormal As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents dgtEscalaoSIGE As Gizmox.WebGUI.Forms.DataGridViewComboBoxColumn
    Friend WithEvents dgtPK As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn


    'Required by the Form Designer
    Private components As System.ComponentModel.IContainer


    'NOTE: The following procedure is required by the Form Designer
    'It can be modified using Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim Label5 As Gizmox.WebGUI.Forms.Label
        Me.cmdGo = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.cmbEscalaoNormal = New Gizmox.WebGUI.Forms.ComboBox()
        Me.DGEscaloes = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtEscalaoInovar = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtEscalaoSIGE = New Gizmox.WebGUI.Forms.DataGridViewComboBoxColumn()
        Me.dgtPK = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Label5 = New Gizmox.WebGUI.Forms.Label()
        CType(Me.DGEscaloes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label5
        '
        Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.Color.Blue
        Label5.Location = New System.Drawing.Point(9, 9)
        Label5.Name = "lblEscola"
        Label5.Size = New System.Drawing.Size(167, 18)
        Label5.TabIndex = 2
        Label5.Text = "Escalão Normal No SIGE 3.0"
        '
        'cmdGo
        '
        Me.cmdGo.BackColor = System.Drawing.Color.White
        Me.cmdGo.CustomTemplate = "BtGravar_Style"
        Me.cmdGo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.ForeColor = System.Drawing.Color.Blue
        Me.cmdGo.Location = New System.Drawing.Point(308, 237)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(23, 25)
        Me.cmdGo.TabIndex = 2
        Me.cmdGo.Text = "G"
        Me.ToolTip1.SetToolTip(Me.cmdGo, "Gravar")
        '
        'cmbEscalaoNormal
        '
        Me.cmbEscalaoNormal.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.cmbEscalaoNormal.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbEscalaoNormal.ForeColor = System.Drawing.Color.DimGray
        Me.cmbEscalaoNormal.Location = New System.Drawing.Point(176, 6)
        Me.cmbEscalaoNormal.Name = "cmbEscalaoNormal"
        Me.cmbEscalaoNormal.Size = New System.Drawing.Size(155, 21)
        Me.cmbEscalaoNormal.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.cmbEscalaoNormal, "Para alunos que não têm escalão")
        '
        'DGEscaloes
        '
        CType(Me.DGEscaloes, Gizmox.WebGUI.Forms.Component).AllowDrag = False
        Me.DGEscaloes.AllowUserToAddRows = False
        Me.DGEscaloes.AllowUserToDeleteRows = False
        Me.DGEscaloes.AllowUserToResizeColumns = False
        Me.DGEscaloes.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGEscaloes.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGEscaloes.BackgroundColor = System.Drawing.Color.White
        Me.DGEscaloes.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.WhiteSmoke)
        Me.DGEscaloes.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Fixed3D
        Me.DGEscaloes.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGEscaloes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGEscaloes.ColumnHeadersHeight = 26
        Me.DGEscaloes.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtEscalaoInovar, Me.dgtEscalaoSIGE, Me.dgtPK})
        Me.DGEscaloes.Location = New System.Drawing.Point(12, 32)
        Me.DGEscaloes.Name = "DGEscaloes"
        DataGridViewCellStyle3.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGEscaloes.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGEscaloes.RowHeadersVisible = False
        Me.DGEscaloes.RowHeadersWidth = 50
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGEscaloes.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGEscaloes.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGEscaloes.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGEscaloes.SelectionMode = Gizmox.WebGUI.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGEscaloes.Size = New System.Drawing.Size(319, 200)
        Me.DGEscaloes.TabIndex = 1
        '
        'dgtEscalaoInovar
        '
        Me.dgtEscalaoInovar.AutoSizeMode = Gizmox.WebGUI.Forms.DataGridViewAutoSizeColumnMode.None
        Me.dgtEscalaoInovar.DataPropertyName = "EscalaoInovar"
        DataGridViewCellStyle5.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle5.Padding = New Gizmox.WebGUI.Forms.Padding(2, 0, 0, 0)
        Me.dgtEscalaoInovar.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgtEscalaoInovar.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtEscalaoInovar.HeaderText = "Escalão Inovar"
        Me.dgtEscalaoInovar.Name = "dgtEscalaoInovar"
        Me.dgtEscalaoInovar.ReadOnly = True
        Me.dgtEscalaoInovar.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtEscalaoInovar.SortMode = Gizmox.WebGUI.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgtEscalaoInovar.Width = 150
        '
        'dgtEscalaoSIGE
        '
        Me.dgtEscalaoSIGE.AutoComplete = False
        Me.dgtEscalaoSIGE.DataPropertyName = "ID_EscalaoSige"
        DataGridViewCellStyle6.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtEscalaoSIGE.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgtEscalaoSIGE.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtEscalaoSIGE.DisplayStyleForCurrentCellOnly = True
        Me.dgtEscalaoSIGE.HeaderText = "Escalão SIGE 3.0"
        Me.dgtEscalaoSIGE.Name = "dgtEscalaoSIGE"
        Me.dgtEscalaoSIGE.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtEscalaoSIGE.Width = 160
        '
        'dgtPK
        '
        Me.dgtPK.DataPropertyName = "PK_EscalaoSaseSige"
        Me.dgtPK.DefaultHeaderCellType = GetType(Gizmox.WebGUI.Forms.DataGridViewColumnHeaderCell)
        Me.dgtPK.Name = "dgtPK"
        Me.dgtPK.Resizable = Gizmox.WebGUI.Forms.DataGridViewTriState.[False]
        Me.dgtPK.Visible = False
        '
        'JEquivalenciaEscaloesSige3
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Blue)
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(3)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.DGEscaloes)
        Me.Controls.Add(Me.cmbEscalaoNormal)
        Me.Controls.Add(Label5)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(342, 272)
        Me.Text = "EQUIVALÊNCIA DE ESCALÕES COM O SIGE 3.0"
        CType(Me.DGEscaloes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
