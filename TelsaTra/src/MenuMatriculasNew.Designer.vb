<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuMatriculasNew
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
        Me.btApagarProcesso = New Gizmox.WebGUI.Forms.Button()
        Me.btMatricular = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.btOrdem = New Gizmox.WebGUI.Forms.Button()
        Me.DG = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtOrdem = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtNome = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtEditarM = New Gizmox.WebGUI.Forms.DataGridViewImageColumn()
        Me.dgtProcesso = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtIdade = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtEncEdu = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtEditarEd = New Gizmox.WebGUI.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn1 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.BarraImpressoes1 = New TelsaTra.BarraImpressoes()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btApagarProcesso
        '
        Me.btApagarProcesso.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btApagarProcesso.BackColor = System.Drawing.Color.White
        Me.btApagarProcesso.CustomTemplate = "BtApagar_Style"
        Me.btApagarProcesso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btApagarProcesso.ForeColor = System.Drawing.Color.Blue
        Me.btApagarProcesso.Location = New System.Drawing.Point(850, 1)
        Me.btApagarProcesso.Name = "btApagarProcesso"
        Me.btApagarProcesso.Size = New System.Drawing.Size(23, 25)
        Me.btApagarProcesso.TabIndex = 3
        Me.btApagarProcesso.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagarProcesso, "Apagar Matricula")
        '
        'btMatricular
        '
        Me.btMatricular.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btMatricular.BackColor = System.Drawing.Color.White
        Me.btMatricular.CustomTemplate = "BtAdicionar_Style"
        Me.btMatricular.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btMatricular.ForeColor = System.Drawing.Color.Blue
        Me.btMatricular.Location = New System.Drawing.Point(827, 1)
        Me.btMatricular.Name = "btMatricular"
        Me.btMatricular.Size = New System.Drawing.Size(23, 25)
        Me.btMatricular.TabIndex = 3
        Me.btMatricular.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btMatricular, "Adicionar Matricula")
        '
        'btOrdem
        '
        Me.btOrdem.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btOrdem.BackColor = System.Drawing.Color.White
        Me.btOrdem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btOrdem.ForeColor = System.Drawing.Color.Blue
        Me.btOrdem.Location = New System.Drawing.Point(47, 1)
        Me.btOrdem.Name = "btOrdem"
        Me.btOrdem.Size = New System.Drawing.Size(23, 25)
        Me.btOrdem.TabIndex = 3
        Me.btOrdem.Text = "N"
        Me.ToolTip1.SetToolTip(Me.btOrdem, "Ordenação Automatica")
        '
        'DG
        '
        Me.DG.AllowDrag = False
        Me.DG.AllowDragTargetsPropagation = False
        Me.DG.AllowUserToAddRows = False
        Me.DG.AllowUserToDeleteRows = False
        Me.DG.AllowUserToResizeColumns = False
        Me.DG.AllowUserToResizeRows = False
        Me.DG.ColumnHeadersHeightSizeMode = Gizmox.WebGUI.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtOrdem, Me.dgtNome, Me.dgtEditarM, Me.dgtProcesso, Me.dgtIdade, Me.dgtEncEdu, Me.dgtEditarEd, Me.DataGridViewTextBoxColumn1})
        Me.DG.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.DG.Location = New System.Drawing.Point(0, 0)
        Me.DG.Name = "DG"
        Me.DG.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DG.Size = New System.Drawing.Size(874, 313)
        Me.DG.TabIndex = 5
        Me.DG.UseInternalPaging = False
        '
        'dgtOrdem
        '
        DataGridViewCellStyle1.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtOrdem.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgtOrdem.HeaderText = "Nº"
        Me.dgtOrdem.Name = "dgtOrdem"
        Me.dgtOrdem.Width = 50
        '
        'dgtNome
        '
        Me.dgtNome.HeaderText = "Nome"
        Me.dgtNome.Name = "dgtNome"
        Me.dgtNome.ReadOnly = True
        Me.dgtNome.Width = 321
        '
        'dgtEditarM
        '
        Me.dgtEditarM.HeaderText = " "
        Me.dgtEditarM.Name = "dgtEditarM"
        Me.dgtEditarM.ReadOnly = True
        Me.dgtEditarM.Width = 25
        '
        'dgtProcesso
        '
        DataGridViewCellStyle2.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtProcesso.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgtProcesso.HeaderText = "Processo"
        Me.dgtProcesso.Name = "dgtProcesso"
        Me.dgtProcesso.ReadOnly = True
        Me.dgtProcesso.Width = 70
        '
        'dgtIdade
        '
        DataGridViewCellStyle3.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtIdade.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgtIdade.HeaderText = "Idade"
        Me.dgtIdade.Name = "dgtIdade"
        Me.dgtIdade.ReadOnly = True
        Me.dgtIdade.Width = 50
        '
        'dgtEncEdu
        '
        Me.dgtEncEdu.HeaderText = "Encarregado de educação"
        Me.dgtEncEdu.Name = "dgtEncEdu"
        Me.dgtEncEdu.ReadOnly = True
        Me.dgtEncEdu.Width = 321
        '
        'dgtEditarEd
        '
        Me.dgtEditarEd.HeaderText = " "
        Me.dgtEditarEd.Name = "dgtEditarEd"
        Me.dgtEditarEd.ReadOnly = True
        Me.dgtEditarEd.Width = 25
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = " "
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 18
        '
        'BarraImpressoes1
        '
        Me.BarraImpressoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.BarraImpressoes1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.BarraImpressoes1.Location = New System.Drawing.Point(0, 313)
        Me.BarraImpressoes1.Name = "BarraImpressoes1"
        Me.BarraImpressoes1.Size = New System.Drawing.Size(874, 26)
        Me.BarraImpressoes1.TabIndex = 4
        '
        'MenuMatriculasNew
        '
        Me.Controls.Add(Me.btOrdem)
        Me.Controls.Add(Me.btMatricular)
        Me.Controls.Add(Me.btApagarProcesso)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.BarraImpressoes1)
        Me.Size = New System.Drawing.Size(874, 339)
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btApagarProcesso As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btMatricular As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents btOrdem As Gizmox.WebGUI.Forms.Button
    Friend WithEvents BarraImpressoes1 As TelsaTra.BarraImpressoes
    Friend WithEvents DG As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtOrdem As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtNome As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtEditarM As Gizmox.WebGUI.Forms.DataGridViewImageColumn
    Friend WithEvents dgtProcesso As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtIdade As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtEncEdu As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtEditarEd As Gizmox.WebGUI.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
End Class
