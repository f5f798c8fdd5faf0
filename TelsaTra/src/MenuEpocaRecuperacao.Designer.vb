<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuEpocaRecuperacao
    Inherits GalmelioMais.Core.Web.UserControlBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Gizmox WebGUI Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Gizmox WebGUI Form Designer
    'It can be modified using the Gizmox WebGUI Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btConfigEpoca = New Gizmox.WebGUI.Forms.Button()
        Me.TabEpocaRecuperacao = New Gizmox.WebGUI.Forms.TabControl()
        Me.tabInscricao = New Gizmox.WebGUI.Forms.TabPage()
        Me.tabCalendario = New Gizmox.WebGUI.Forms.TabPage()
        Me.tabAvaliacao = New Gizmox.WebGUI.Forms.TabPage()
        Me.btSalas = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.Panel1 = New Gizmox.WebGUI.Forms.Panel()
        Me.cmbEpoca = New Gizmox.WebGUI.Forms.ComboBox()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.MenuEpocaRecuperacaoInscricao1 = New TelsaTra.MenuEpocaRecuperacaoInscricao()
        Me.MenuEpocaRecuperacaoCalendario1 = New TelsaTra.MenuEpocaRecuperacaoCalendario()
        Me.MenuEpocaRecuperacaoAvaliacao1 = New TelsaTra.MenuEpocaRecuperacaoAvaliacao()
        CType(Me.TabEpocaRecuperacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabEpocaRecuperacao.SuspendLayout()
        Me.tabInscricao.SuspendLayout()
        Me.tabCalendario.SuspendLayout()
        Me.tabAvaliacao.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btConfigEpoca
        '
        Me.btConfigEpoca.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btConfigEpoca.BackColor = System.Drawing.Color.White
        Me.btConfigEpoca.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btConfigEpoca.ForeColor = System.Drawing.Color.Blue
        Me.btConfigEpoca.Location = New System.Drawing.Point(845, 0)
        Me.btConfigEpoca.Name = "btConfigEpoca"
        Me.btConfigEpoca.Size = New System.Drawing.Size(155, 25)
        Me.btConfigEpoca.TabIndex = 0
        Me.btConfigEpoca.Text = "Configurar épocas"
        Me.ToolTip1.SetToolTip(Me.btConfigEpoca, "Configuração de épocas de exame")
        '
        'TabEpocaRecuperacao
        '
        Me.TabEpocaRecuperacao.Controls.Add(Me.tabInscricao)
        Me.TabEpocaRecuperacao.Controls.Add(Me.tabCalendario)
        Me.TabEpocaRecuperacao.Controls.Add(Me.tabAvaliacao)
        Me.TabEpocaRecuperacao.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabEpocaRecuperacao.Location = New System.Drawing.Point(0, 26)
        Me.TabEpocaRecuperacao.Name = "TabEpocaRecuperacao"
        Me.TabEpocaRecuperacao.SelectedIndex = 0
        Me.TabEpocaRecuperacao.Size = New System.Drawing.Size(1000, 365)
        Me.TabEpocaRecuperacao.TabIndex = 1
        '
        'tabInscricao
        '
        Me.tabInscricao.BackColor = System.Drawing.Color.White
        Me.tabInscricao.Controls.Add(Me.MenuEpocaRecuperacaoInscricao1)
        Me.tabInscricao.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.tabInscricao.Location = New System.Drawing.Point(4, 22)
        Me.tabInscricao.Name = "tabInscricao"
        Me.tabInscricao.Size = New System.Drawing.Size(992, 339)
        Me.tabInscricao.TabIndex = 0
        Me.tabInscricao.Text = "Inscrição"
        '
        'tabCalendario
        '
        Me.tabCalendario.BackColor = System.Drawing.Color.White
        Me.tabCalendario.Controls.Add(Me.MenuEpocaRecuperacaoCalendario1)
        Me.tabCalendario.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.tabCalendario.Location = New System.Drawing.Point(4, 22)
        Me.tabCalendario.Name = "tabCalendario"
        Me.tabCalendario.Size = New System.Drawing.Size(192, 74)
        Me.tabCalendario.TabIndex = 1
        Me.tabCalendario.Text = "Calendário"
        '
        'tabAvaliacao
        '
        Me.tabAvaliacao.BackColor = System.Drawing.Color.White
        Me.tabAvaliacao.Controls.Add(Me.MenuEpocaRecuperacaoAvaliacao1)
        Me.tabAvaliacao.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.tabAvaliacao.Location = New System.Drawing.Point(0, 0)
        Me.tabAvaliacao.Name = "tabAvaliacao"
        Me.tabAvaliacao.Size = New System.Drawing.Size(992, 339)
        Me.tabAvaliacao.TabIndex = 2
        Me.tabAvaliacao.Text = "Avaliação"
        '
        'btSalas
        '
        Me.btSalas.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btSalas.BackColor = System.Drawing.Color.White
        Me.btSalas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSalas.ForeColor = System.Drawing.Color.Blue
        Me.btSalas.Location = New System.Drawing.Point(795, 0)
        Me.btSalas.Name = "btSalas"
        Me.btSalas.Size = New System.Drawing.Size(50, 25)
        Me.btSalas.TabIndex = 0
        Me.btSalas.Text = "Salas"
        Me.ToolTip1.SetToolTip(Me.btSalas, "Configuração de Salas")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmbEpoca)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btConfigEpoca)
        Me.Panel1.Controls.Add(Me.btSalas)
        Me.Panel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1000, 26)
        Me.Panel1.TabIndex = 2
        '
        'cmbEpoca
        '
        Me.cmbEpoca.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbEpoca.FormattingEnabled = True
        Me.cmbEpoca.Location = New System.Drawing.Point(48, 3)
        Me.cmbEpoca.Name = "cmbEpoca"
        Me.cmbEpoca.Size = New System.Drawing.Size(243, 21)
        Me.cmbEpoca.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Dock = Gizmox.WebGUI.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Época"
        Me.Label1.Padding = New Gizmox.WebGUI.Forms.Padding(5, 0, 0, 0)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuEpocaRecuperacaoInscricao1
        '
        Me.MenuEpocaRecuperacaoInscricao1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuEpocaRecuperacaoInscricao1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MenuEpocaRecuperacaoInscricao1.Location = New System.Drawing.Point(0, 0)
        Me.MenuEpocaRecuperacaoInscricao1.Name = "MenuEpocaRecuperacaoInscricao1"
        Me.MenuEpocaRecuperacaoInscricao1.Size = New System.Drawing.Size(992, 339)
        Me.MenuEpocaRecuperacaoInscricao1.TabIndex = 0
        '
        'MenuEpocaRecuperacaoCalendario1
        '
        Me.MenuEpocaRecuperacaoCalendario1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuEpocaRecuperacaoCalendario1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MenuEpocaRecuperacaoCalendario1.Location = New System.Drawing.Point(0, 0)
        Me.MenuEpocaRecuperacaoCalendario1.Name = "MenuEpocaRecuperacaoCalendario1"
        Me.MenuEpocaRecuperacaoCalendario1.Size = New System.Drawing.Size(992, 338)
        Me.MenuEpocaRecuperacaoCalendario1.TabIndex = 0
        '
        'MenuEpocaRecuperacaoAvaliacao1
        '
        Me.MenuEpocaRecuperacaoAvaliacao1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuEpocaRecuperacaoAvaliacao1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MenuEpocaRecuperacaoAvaliacao1.Location = New System.Drawing.Point(0, 0)
        Me.MenuEpocaRecuperacaoAvaliacao1.Name = "MenuEpocaRecuperacaoAvaliacao1"
        Me.MenuEpocaRecuperacaoAvaliacao1.Size = New System.Drawing.Size(992, 338)
        Me.MenuEpocaRecuperacaoAvaliacao1.TabIndex = 0
        '
        'MenuEpocaRecuperacao
        '
        Me.Controls.Add(Me.TabEpocaRecuperacao)
        Me.Controls.Add(Me.Panel1)
        Me.Size = New System.Drawing.Size(1000, 391)
        CType(Me.TabEpocaRecuperacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabEpocaRecuperacao.ResumeLayout(False)
        Me.tabInscricao.ResumeLayout(False)
        Me.tabCalendario.ResumeLayout(False)
        Me.tabAvaliacao.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabEpocaRecuperacao As Gizmox.WebGUI.Forms.TabControl
    Friend WithEvents tabInscricao As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents tabCalendario As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents tabAvaliacao As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents MenuEpocaRecuperacaoInscricao1 As TelsaTra.MenuEpocaRecuperacaoInscricao
    Friend WithEvents MenuEpocaRecuperacaoCalendario1 As TelsaTra.MenuEpocaRecuperacaoCalendario
    Friend WithEvents MenuEpocaRecuperacaoAvaliacao1 As TelsaTra.MenuEpocaRecuperacaoAvaliacao
    Friend WithEvents btConfigEpoca As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btSalas As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents Panel1 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents cmbEpoca As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
End Class
