<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuObservacoes
    Inherits Gizmox.WebGUI.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuObservacoes))
        Me.DG = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtDesignacao = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtDescricao = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.ckbAtivo = New Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn()
        Me.dgtApagar = New Gizmox.WebGUI.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn3 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.btAdicionar = New Gizmox.WebGUI.Forms.Button()
        Me.btGuardar = New Gizmox.WebGUI.Forms.Button()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG
        '
        Me.DG.AllowDrag = False
        Me.DG.AllowDragTargetsPropagation = False
        Me.DG.AllowUserToAddRows = False
        Me.DG.AllowUserToDeleteRows = False
        Me.DG.AllowUserToResizeColumns = False
        Me.DG.AllowUserToResizeRows = False
        Me.DG.Anchor = CType((((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom) _
                    Or Gizmox.WebGUI.Forms.AnchorStyles.Left) _
                    Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.DG.ColumnHeadersHeightSizeMode = Gizmox.WebGUI.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtDesignacao, Me.dgtDescricao, Me.ckbAtivo, Me.dgtApagar, Me.DataGridViewTextBoxColumn3})
        Me.DG.Location = New System.Drawing.Point(10, 81)
        Me.DG.Name = "DG"
        Me.DG.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DG.Size = New System.Drawing.Size(979, 261)
        Me.DG.TabIndex = 0
        '
        'dgtDesignacao
        '
        Me.dgtDesignacao.HeaderText = "Designação"
        Me.dgtDesignacao.Name = "dgtDesignacao"
        Me.dgtDesignacao.Width = 150
        '
        'dgtDescricao
        '
        Me.dgtDescricao.HeaderText = "Descrição"
        Me.dgtDescricao.Name = "dgtDescricao"
        Me.dgtDescricao.Width = 728
        '
        'ckbAtivo
        '
        Me.ckbAtivo.HeaderText = "Ativo"
        Me.ckbAtivo.Name = "ckbAtivo"
        Me.ckbAtivo.Width = 50
        '
        'dgtApagar
        '
        Me.dgtApagar.HeaderText = " "
        Me.dgtApagar.Name = "dgtApagar"
        Me.dgtApagar.Width = 30
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = " "
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 18
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.Label1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New Gizmox.WebGUI.Forms.Padding(10, 0, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(1000, 48)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btAdicionar
        '
        Me.btAdicionar.CustomStyle = "F"
        Me.btAdicionar.CustomTemplate = "btAddFunction"
        Me.btAdicionar.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Standard
        Me.btAdicionar.Location = New System.Drawing.Point(839, 53)
        Me.btAdicionar.Name = "btAdicionar"
        Me.btAdicionar.Size = New System.Drawing.Size(75, 23)
        Me.btAdicionar.TabIndex = 2
        Me.btAdicionar.Text = "Adicionar"
        '
        'btGuardar
        '
        Me.btGuardar.CustomStyle = "F"
        Me.btGuardar.CustomTemplate = "btSaveFunction"
        Me.btGuardar.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Standard
        Me.btGuardar.Location = New System.Drawing.Point(914, 53)
        Me.btGuardar.Name = "btGuardar"
        Me.btGuardar.Size = New System.Drawing.Size(75, 23)
        Me.btGuardar.TabIndex = 2
        Me.btGuardar.Text = "Guardar"
        '
        'MenuObservacoes
        '
        Me.Controls.Add(Me.btGuardar)
        Me.Controls.Add(Me.btAdicionar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DG)
        Me.Size = New System.Drawing.Size(1000, 353)
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DG As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtDesignacao As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtDescricao As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ckbAtivo As Gizmox.WebGUI.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgtApagar As Gizmox.WebGUI.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents btAdicionar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btGuardar As Gizmox.WebGUI.Forms.Button
End Class
