<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JListagemSalas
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
        Dim DataGridViewCellStyle1 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.btnGravar = New Gizmox.WebGUI.Forms.Button()
        Me.btApagarSala = New Gizmox.WebGUI.Forms.Button()
        Me.btNovaSala = New Gizmox.WebGUI.Forms.Button()
        Me.DGSalas = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtSala = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Dim dgtDesignaca As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        CType(Me.DGSalas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnGravar
        '
        Me.btnGravar.BackColor = System.Drawing.Color.White
        Me.btnGravar.CustomTemplate = "BtGravar_Style"
        Me.btnGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGravar.ForeColor = System.Drawing.Color.Blue
        Me.btnGravar.Location = New System.Drawing.Point(286, 196)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(23, 25)
        Me.btnGravar.TabIndex = 0
        Me.btnGravar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btnGravar, "Gravar")
        '
        'btApagarSala
        '
        Me.btApagarSala.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btApagarSala.BackColor = System.Drawing.Color.White
        Me.btApagarSala.CustomTemplate = "BtApagar_Style"
        Me.btApagarSala.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btApagarSala.ForeColor = System.Drawing.Color.Blue
        Me.btApagarSala.Location = New System.Drawing.Point(286, 10)
        Me.btApagarSala.Name = "btApagarSala"
        Me.btApagarSala.Size = New System.Drawing.Size(23, 25)
        Me.btApagarSala.TabIndex = 2
        Me.btApagarSala.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagarSala, "Apagar Sala")
        '
        'btNovaSala
        '
        Me.btNovaSala.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btNovaSala.BackColor = System.Drawing.Color.White
        Me.btNovaSala.CustomTemplate = "BtAdicionar_Style"
        Me.btNovaSala.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btNovaSala.ForeColor = System.Drawing.Color.Blue
        Me.btNovaSala.Location = New System.Drawing.Point(263, 10)
        Me.btNovaSala.Name = "btNovaSala"
        Me.btNovaSala.Size = New System.Drawing.Size(23, 25)
        Me.btNovaSala.TabIndex = 3
        Me.btNovaSala.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btNovaSala, "Nova Sala")
        '
        'DGSalas
        '
        Me.DGSalas.AllowDrag = False
        Me.DGSalas.AllowUserToAddRows = False
        Me.DGSalas.AllowUserToDeleteRows = False
        Me.DGSalas.AllowUserToResizeColumns = False
        Me.DGSalas.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGSalas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGSalas.BackgroundColor = System.Drawing.Color.White
        Me.DGSalas.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gainsboro)
        Me.DGSalas.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.DGSalas.CellBorderStyle = Gizmox.WebGUI.Forms.DataGridViewCellBorderStyle.InsetVertical
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.[True]
        Me.DGSalas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGSalas.ColumnHeadersHeight = 26
        Me.DGSalas.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtSala, dgtDesignaca})
        Me.DGSalas.Location = New System.Drawing.Point(9, 9)
        Me.DGSalas.MultiSelect = False
        Me.DGSalas.Name = "DGSalas"
        Me.DGSalas.RowHeadersVisible = False
        Me.DGSalas.RowHeadersWidth = 50
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.DimGray
        Me.DGSalas.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGSalas.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGSalas.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGSalas.SelectionMode = Gizmox.WebGUI.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGSalas.Size = New System.Drawing.Size(300, 182)
        Me.DGSalas.TabIndex = 0
        Me.DGSalas.UseInternalPaging = False
        '
        'dgtSala
        '
        Me.dgtSala.HeaderText = "Sala"
        Me.dgtSala.Name = "dgtSala"
        Me.dgtSala.Width = 75
        '
        'dgtDesignaca
        '
        dgtDesignaca.HeaderText = "Designação Sala"
        dgtDesignaca.MinimumWidth = 225
        dgtDesignaca.Name = "dgtDesignacaoSala"
        dgtDesignaca.Width = 225
        '
        'JListagemSalas
        '
        Me.BackColor = System.Drawing.Color.White
        Me.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.SystemColors.Control)
        Me.BorderWidth = New Gizmox.WebGUI.Forms.BorderWidth(0)
        Me.Controls.Add(Me.btNovaSala)
        Me.Controls.Add(Me.btnGravar)
        Me.Controls.Add(Me.btApagarSala)
        Me.Controls.Add(Me.DGSalas)
        Me.CustomTemplate = "PopUpMove"
        Me.FormBorderStyle = Gizmox.WebGUI.Forms.FormBorderStyle.FixedToolWindow
        Me.Size = New System.Drawing.Size(319, 231)
        Me.Text = "CRIAR / EDITAR SALA"
        CType(Me.DGSalas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Global.Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents btApagarSala As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btNovaSala As Gizmox.WebGUI.Forms.Button
    Friend WithEvents DGSalas As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtSala As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
End Class
