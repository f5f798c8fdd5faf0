<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuEstatutoAluno
    Inherits GalmelioMais.Core.Web.UserControlBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.SeleccaoAluno1 = New TelsaTra.SeleccaoAluno()
        Me.pnlEstatuto = New Gizmox.WebGUI.Forms.Panel()
        Me.lblMedidas = New Gizmox.WebGUI.Forms.Label()
        Me.btNovaMedida = New Gizmox.WebGUI.Forms.Button()
        Me.btApagaMedida = New Gizmox.WebGUI.Forms.Button()
        Me.DGMedidas = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtDataMedida = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtModalidadeMedida = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtAvaliacaoMedida = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtRFJMedida = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtRFIMedida = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.lblProvas = New Gizmox.WebGUI.Forms.Label()
        Me.btNovaProva = New Gizmox.WebGUI.Forms.Button()
        Me.btApagaProva = New Gizmox.WebGUI.Forms.Button()
        Me.DGProvas = New Gizmox.WebGUI.Forms.DataGridView()
        Me.dgtDataProva = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtModalidadeProva = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtAvaliacaoProva = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtRFJProva = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.dgtRFIProva = New Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn()
        Me.BarraImpressoes1 = New TelsaTra.BarraImpressoes()
        Me.SuspendLayout()
        '
        'SeleccaoAluno1
        '
        Me.SeleccaoAluno1.Dock = Gizmox.WebGUI.Forms.DockStyle.Left
        Me.SeleccaoAluno1.Size = New System.Drawing.Size(319, 400)
        Me.SeleccaoAluno1.Name = "SeleccaoAluno1"
        '
        'pnlEstatuto
        '
        Me.pnlEstatuto.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.pnlEstatuto.Name = "pnlEstatuto"
        '
        'lblMedidas
        '
        Me.lblMedidas.Location = New System.Drawing.Point(10, 5)
        Me.lblMedidas.Size = New System.Drawing.Size(300, 20)
        Me.lblMedidas.Name = "lblMedidas"
        Me.lblMedidas.Text = "Medidas Correctivas"
        '
        'btNovaMedida
        '
        Me.btNovaMedida.Location = New System.Drawing.Point(580, 3)
        Me.btNovaMedida.Size = New System.Drawing.Size(23, 21)
        Me.btNovaMedida.Name = "btNovaMedida"
        Me.btNovaMedida.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btNovaMedida, "Nova Medida Correctiva")
        '
        'btApagaMedida
        '
        Me.btApagaMedida.Location = New System.Drawing.Point(606, 3)
        Me.btApagaMedida.Size = New System.Drawing.Size(23, 21)
        Me.btApagaMedida.Name = "btApagaMedida"
        Me.btApagaMedida.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagaMedida, "Apagar Medida Correctiva")
        '
        'DGMedidas
        '
        Me.dgtDataMedida.HeaderText = "Data"
        Me.dgtDataMedida.Name = "dgtDataMedida"
        Me.dgtDataMedida.ReadOnly = True
        Me.dgtModalidadeMedida.HeaderText = "Medida"
        Me.dgtModalidadeMedida.Name = "dgtModalidadeMedida"
        Me.dgtModalidadeMedida.ReadOnly = True
        Me.dgtAvaliacaoMedida.HeaderText = "Avaliação"
        Me.dgtAvaliacaoMedida.Name = "dgtAvaliacaoMedida"
        Me.dgtAvaliacaoMedida.ReadOnly = True
        Me.dgtRFJMedida.HeaderText = "RFJ"
        Me.dgtRFJMedida.Name = "dgtRFJMedida"
        Me.dgtRFJMedida.ReadOnly = True
        Me.dgtRFIMedida.HeaderText = "RFI"
        Me.dgtRFIMedida.Name = "dgtRFIMedida"
        Me.dgtRFIMedida.ReadOnly = True
        Me.DGMedidas.AllowUserToAddRows = False
        Me.DGMedidas.AllowUserToDeleteRows = False
        Me.DGMedidas.RowHeadersVisible = False
        Me.DGMedidas.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtDataMedida, Me.dgtModalidadeMedida, Me.dgtAvaliacaoMedida, Me.dgtRFJMedida, Me.dgtRFIMedida})
        Me.DGMedidas.Location = New System.Drawing.Point(10, 28)
        Me.DGMedidas.Size = New System.Drawing.Size(620, 140)
        Me.DGMedidas.Name = "DGMedidas"
        '
        'lblProvas
        '
        Me.lblProvas.Location = New System.Drawing.Point(10, 175)
        Me.lblProvas.Size = New System.Drawing.Size(300, 20)
        Me.lblProvas.Name = "lblProvas"
        Me.lblProvas.Text = "Provas de Recuperação"
        '
        'btNovaProva
        '
        Me.btNovaProva.Location = New System.Drawing.Point(580, 173)
        Me.btNovaProva.Size = New System.Drawing.Size(23, 21)
        Me.btNovaProva.Name = "btNovaProva"
        Me.btNovaProva.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btNovaProva, "Nova Prova de Recuperação")
        '
        'btApagaProva
        '
        Me.btApagaProva.Location = New System.Drawing.Point(606, 173)
        Me.btApagaProva.Size = New System.Drawing.Size(23, 21)
        Me.btApagaProva.Name = "btApagaProva"
        Me.btApagaProva.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btApagaProva, "Apagar Prova de Recuperação")
        '
        'DGProvas
        '
        Me.dgtDataProva.HeaderText = "Data"
        Me.dgtDataProva.Name = "dgtDataProva"
        Me.dgtDataProva.ReadOnly = True
        Me.dgtModalidadeProva.HeaderText = "Prova"
        Me.dgtModalidadeProva.Name = "dgtModalidadeProva"
        Me.dgtModalidadeProva.ReadOnly = True
        Me.dgtAvaliacaoProva.HeaderText = "Avaliação"
        Me.dgtAvaliacaoProva.Name = "dgtAvaliacaoProva"
        Me.dgtAvaliacaoProva.ReadOnly = True
        Me.dgtRFJProva.HeaderText = "RFJ"
        Me.dgtRFJProva.Name = "dgtRFJProva"
        Me.dgtRFJProva.ReadOnly = True
        Me.dgtRFIProva.HeaderText = "RFI"
        Me.dgtRFIProva.Name = "dgtRFIProva"
        Me.dgtRFIProva.ReadOnly = True
        Me.DGProvas.AllowUserToAddRows = False
        Me.DGProvas.AllowUserToDeleteRows = False
        Me.DGProvas.RowHeadersVisible = False
        Me.DGProvas.Columns.AddRange(New Gizmox.WebGUI.Forms.DataGridViewColumn() {Me.dgtDataProva, Me.dgtModalidadeProva, Me.dgtAvaliacaoProva, Me.dgtRFJProva, Me.dgtRFIProva})
        Me.DGProvas.Location = New System.Drawing.Point(10, 198)
        Me.DGProvas.Size = New System.Drawing.Size(620, 140)
        Me.DGProvas.Name = "DGProvas"
        '
        'BarraImpressoes1
        '
        Me.BarraImpressoes1.Location = New System.Drawing.Point(10, 345)
        Me.BarraImpressoes1.Size = New System.Drawing.Size(620, 40)
        Me.BarraImpressoes1.Name = "BarraImpressoes1"
        '
        'MenuEstatutoAluno
        '
        Me.pnlEstatuto.Controls.Add(Me.BarraImpressoes1)
        Me.pnlEstatuto.Controls.Add(Me.DGProvas)
        Me.pnlEstatuto.Controls.Add(Me.btApagaProva)
        Me.pnlEstatuto.Controls.Add(Me.btNovaProva)
        Me.pnlEstatuto.Controls.Add(Me.lblProvas)
        Me.pnlEstatuto.Controls.Add(Me.DGMedidas)
        Me.pnlEstatuto.Controls.Add(Me.btApagaMedida)
        Me.pnlEstatuto.Controls.Add(Me.btNovaMedida)
        Me.pnlEstatuto.Controls.Add(Me.lblMedidas)
        Me.Controls.Add(Me.pnlEstatuto)
        Me.Controls.Add(Me.SeleccaoAluno1)
        Me.Size = New System.Drawing.Size(992, 400)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents SeleccaoAluno1 As TelsaTra.SeleccaoAluno
    Friend WithEvents pnlEstatuto As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents lblMedidas As Gizmox.WebGUI.Forms.Label
    Friend WithEvents btNovaMedida As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btApagaMedida As Gizmox.WebGUI.Forms.Button
    Friend WithEvents DGMedidas As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtDataMedida As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtModalidadeMedida As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtAvaliacaoMedida As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtRFJMedida As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtRFIMedida As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblProvas As Gizmox.WebGUI.Forms.Label
    Friend WithEvents btNovaProva As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btApagaProva As Gizmox.WebGUI.Forms.Button
    Friend WithEvents DGProvas As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents dgtDataProva As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtModalidadeProva As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtAvaliacaoProva As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtRFJProva As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgtRFIProva As Gizmox.WebGUI.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BarraImpressoes1 As TelsaTra.BarraImpressoes
End Class
