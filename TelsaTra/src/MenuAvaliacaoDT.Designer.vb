<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuAvaliacaoDT
    Inherits GalmelioMais.Core.Web.UserControlBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Visual GUI Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Visual GUI Designer
    'It can be modified using the Visual GUI Designer.  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle5 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As Gizmox.WebGUI.Forms.DataGridViewCellStyle = New Gizmox.WebGUI.Forms.DataGridViewCellStyle()
        Me.Panel1 = New Gizmox.WebGUI.Forms.Panel()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.lbl12 = New Gizmox.WebGUI.Forms.Label()
        Me.lbl11 = New Gizmox.WebGUI.Forms.Label()
        Me.lbl10 = New Gizmox.WebGUI.Forms.Label()
        Me.DG = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtOrdem = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtProcesso = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtNome = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.DGDisc = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtDisciplina = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtSituacao = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgt10M1 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgt10M2 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgt10M3 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgt11M1 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgt11M2 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgt11M3 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgt12M1 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgt12M2 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgt12M3 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtFinal = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.BarraImpressoes1 = New TelsaTra.BarraImpressoes()
        Me.Panel1.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGDisc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lbl12)
        Me.Panel1.Controls.Add(Me.lbl11)
        Me.Panel1.Controls.Add(Me.lbl10)
        Me.Panel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1000, 30)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(255, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "* - Notas com equivalência"
        '
        'lbl12
        '
        Me.lbl12.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.lbl12.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gray)
        Me.lbl12.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.lbl12.ForeColor = System.Drawing.Color.White
        Me.lbl12.Location = New System.Drawing.Point(732, 0)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(150, 30)
        Me.lbl12.TabIndex = 0
        Me.lbl12.Text = "12º Ano"
        Me.lbl12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl11
        '
        Me.lbl11.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.lbl11.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gray)
        Me.lbl11.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.lbl11.ForeColor = System.Drawing.Color.White
        Me.lbl11.Location = New System.Drawing.Point(582, 0)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(150, 30)
        Me.lbl11.TabIndex = 0
        Me.lbl11.Text = "11º Ano"
        Me.lbl11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl10
        '
        Me.lbl10.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.lbl10.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.Gray)
        Me.lbl10.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.lbl10.ForeColor = System.Drawing.Color.White
        Me.lbl10.Location = New System.Drawing.Point(432, 0)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(150, 30)
        Me.lbl10.TabIndex = 0
        Me.lbl10.Text = "10º Ano"
        Me.lbl10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DG
        '
        Me.DG.AllowDrag = False
        Me.DG.AllowDragTargetsPropagation = False
        Me.DG.AllowUserToAddRows = False
        Me.DG.AllowUserToDeleteRows = False
        Me.DG.AllowUserToResizeColumns = False
        Me.DG.AllowUserToResizeRows = False
        Me.DG.ColumnHeadersHeightSizeMode = Gizmox.WebGUI.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DG.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtOrdem, Me.dgtProcesso, Me.dgtNome, Me.DataGridViewTextBoxColumn1})
        Me.DG.Dock = Gizmox.WebGUI.Forms.DockStyle.Left
        Me.DG.Location = New System.Drawing.Point(0, 30)
        Me.DG.Name = "DG"
        Me.DG.ReadOnly = True
        Me.DG.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DG.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DG.Size = New System.Drawing.Size(248, 336)
        Me.DG.TabIndex = 1
        Me.DG.UseInternalPaging = False
        '
        'dgtOrdem
        '
        DataGridViewCellStyle5.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtOrdem.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgtOrdem.HeaderText = "Nº"
        Me.dgtOrdem.Name = "dgtOrdem"
        Me.dgtOrdem.ReadOnly = True
        Me.dgtOrdem.Width = 30
        '
        'dgtProcesso
        '
        DataGridViewCellStyle6.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtProcesso.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgtProcesso.HeaderText = "Proc."
        Me.dgtProcesso.Name = "dgtProcesso"
        Me.dgtProcesso.ReadOnly = True
        Me.dgtProcesso.Width = 50
        '
        'dgtNome
        '
        Me.dgtNome.HeaderText = "Nome"
        Me.dgtNome.Name = "dgtNome"
        Me.dgtNome.ReadOnly = True
        Me.dgtNome.Width = 150
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = " "
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 18
        '
        'DGDisc
        '
        Me.DGDisc.AllowDrag = False
        Me.DGDisc.AllowDragTargetsPropagation = False
        Me.DGDisc.AllowUserToAddRows = False
        Me.DGDisc.AllowUserToDeleteRows = False
        Me.DGDisc.AllowUserToResizeColumns = False
        Me.DGDisc.AllowUserToResizeRows = False
        Me.DGDisc.ColumnHeadersHeightSizeMode = Gizmox.WebGUI.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGDisc.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtDisciplina, Me.dgtSituacao, Me.dgt10M1, Me.dgt10M2, Me.dgt10M3, Me.dgt11M1, Me.dgt11M2, Me.dgt11M3, Me.dgt12M1, Me.dgt12M2, Me.dgt12M3, Me.dgtFinal, Me.DataGridViewTextBoxColumn2})
        Me.DGDisc.Dock = Gizmox.WebGUI.Forms.DockStyle.Right
        Me.DGDisc.Location = New System.Drawing.Point(218, 30)
        Me.DGDisc.Name = "DGDisc"
        Me.DGDisc.ReadOnly = True
        Me.DGDisc.RowTemplate.DefaultCellStyle.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.DGDisc.ScrollBars = Gizmox.WebGUI.Forms.ScrollBars.Vertical
        Me.DGDisc.Size = New System.Drawing.Size(782, 336)
        Me.DGDisc.TabIndex = 1
        '
        'dgtDisciplina
        '
        Me.dgtDisciplina.HeaderText = "Disciplina"
        Me.dgtDisciplina.Name = "dgtDisciplina"
        Me.dgtDisciplina.ReadOnly = True
        Me.dgtDisciplina.Width = 200
        '
        'dgtSituacao
        '
        DataGridViewCellStyle8.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtSituacao.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgtSituacao.HeaderText = "Sit."
        Me.dgtSituacao.Name = "dgtSituacao"
        Me.dgtSituacao.ReadOnly = True
        Me.dgtSituacao.Width = 30
        '
        'dgt10M1
        '
        DataGridViewCellStyle9.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgt10M1.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgt10M1.HeaderText = "1º M"
        Me.dgt10M1.Name = "dgt10M1"
        Me.dgt10M1.ReadOnly = True
        Me.dgt10M1.Width = 50
        '
        'dgt10M2
        '
        DataGridViewCellStyle10.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgt10M2.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgt10M2.HeaderText = "2º M"
        Me.dgt10M2.Name = "dgt10M2"
        Me.dgt10M2.ReadOnly = True
        Me.dgt10M2.Width = 50
        '
        'dgt10M3
        '
        DataGridViewCellStyle11.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgt10M3.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgt10M3.HeaderText = "3º M"
        Me.dgt10M3.Name = "dgt10M3"
        Me.dgt10M3.ReadOnly = True
        Me.dgt10M3.Width = 50
        '
        'dgt11M1
        '
        DataGridViewCellStyle12.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgt11M1.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgt11M1.HeaderText = "1º M"
        Me.dgt11M1.Name = "dgt11M1"
        Me.dgt11M1.ReadOnly = True
        Me.dgt11M1.Width = 50
        '
        'dgt11M2
        '
        DataGridViewCellStyle13.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgt11M2.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgt11M2.HeaderText = "2º M"
        Me.dgt11M2.Name = "dgt11M2"
        Me.dgt11M2.ReadOnly = True
        Me.dgt11M2.Width = 50
        '
        'dgt11M3
        '
        DataGridViewCellStyle14.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgt11M3.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgt11M3.HeaderText = "3º M"
        Me.dgt11M3.Name = "dgt11M3"
        Me.dgt11M3.ReadOnly = True
        Me.dgt11M3.Width = 50
        '
        'dgt12M1
        '
        DataGridViewCellStyle15.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgt12M1.DefaultCellStyle = DataGridViewCellStyle15
        Me.dgt12M1.HeaderText = "1º M"
        Me.dgt12M1.Name = "dgt12M1"
        Me.dgt12M1.ReadOnly = True
        Me.dgt12M1.Width = 50
        '
        'dgt12M2
        '
        DataGridViewCellStyle16.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgt12M2.DefaultCellStyle = DataGridViewCellStyle16
        Me.dgt12M2.HeaderText = "2º M"
        Me.dgt12M2.Name = "dgt12M2"
        Me.dgt12M2.ReadOnly = True
        Me.dgt12M2.Width = 50
        '
        'dgt12M3
        '
        DataGridViewCellStyle17.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgt12M3.DefaultCellStyle = DataGridViewCellStyle17
        Me.dgt12M3.HeaderText = "3º M"
        Me.dgt12M3.Name = "dgt12M3"
        Me.dgt12M3.ReadOnly = True
        Me.dgt12M3.Width = 50
        '
        'dgtFinal
        '
        DataGridViewCellStyle18.Alignment = Gizmox.WebGUI.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.FormatProvider = New System.Globalization.CultureInfo("pt-PT")
        Me.dgtFinal.DefaultCellStyle = DataGridViewCellStyle18
        Me.dgtFinal.HeaderText = "Final"
        Me.dgtFinal.Name = "dgtFinal"
        Me.dgtFinal.ReadOnly = True
        Me.dgtFinal.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = " "
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 18
        '
        'BarraImpressoes1
        '
        Me.BarraImpressoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.BarraImpressoes1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.BarraImpressoes1.Location = New System.Drawing.Point(0, 366)
        Me.BarraImpressoes1.Name = "BarraImpressoes1"
        Me.BarraImpressoes1.Size = New System.Drawing.Size(1000, 25)
        Me.BarraImpressoes1.TabIndex = 2
        '
        'MenuAvaliacaoDT
        '
        Me.Controls.Add(Me.DGDisc)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.BarraImpressoes1)
        Me.Controls.Add(Me.Panel1)
        Me.Size = New System.Drawing.Size(1000, 391)
        Me.Panel1.ResumeLayout(False)
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGDisc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents DG As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtOrdem As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtNome As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGDisc As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtDisciplina As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtSituacao As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgt10M1 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgt10M2 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgt10M3 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgt11M1 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgt11M2 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgt11M3 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgt12M1 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgt12M2 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgt12M3 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtFinal As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BarraImpressoes1 As BarraImpressoes
    Friend WithEvents lbl12 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents lbl11 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents lbl10 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents dgtProcesso As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label

End Class
