<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuDiversos
    Inherits GalmelioMais.Core.Web.UserControlBase

    'Descartar substituições de form para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo designer de formulários do Windows Forms
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o designer do Windows Form.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TabDiversos = New Gizmox.WebGUI.Forms.TabControl()
        TabEscola = New Gizmox.WebGUI.Forms.TabPage()
        MenuEscola2 = New TelsaTra.MenuEscola()
        TabAnoLectivo = New Gizmox.WebGUI.Forms.TabPage()
        MenuAnoLectivo1 = New TelsaTra.MenuAnoLectivo()
        TabDocentes = New Gizmox.WebGUI.Forms.TabPage()
        MenuDocentes1 = New TelsaTra.MenuDocentes()
        TabConfiguracoes = New Gizmox.WebGUI.Forms.TabPage()
        MenuConfiguracoes1 = New TelsaTra.MenuConfiguracoes()
        TabUtilizadores = New Gizmox.WebGUI.Forms.TabPage()
        MenuUtilizadores1 = New TelsaTra.MenuUtilizadores()
        TabEnes = New Gizmox.WebGUI.Forms.TabPage()
        MenuEnes1 = New TelsaTra.MenuEnes()
        TabFotos = New Gizmox.WebGUI.Forms.TabPage()
        MenuFotos1 = New TelsaTra.MenuFotos()
        TabControloAcessos = New Gizmox.WebGUI.Forms.TabPage()
        MenuControloAcessos1 = New TelsaTra.MenuControloAcessos()
        tabAuxilios = New Gizmox.WebGUI.Forms.TabPage()
        MenuAuxilios1 = New TelsaTra.MenuAuxilios()
        tabFiltros = New Gizmox.WebGUI.Forms.TabPage()
        MenuFiltros1 = New TelsaTra.MenuFiltros()
        TabFaturacao = New Gizmox.WebGUI.Forms.TabPage()
        MenuFaturacaoDiversos1 = New Faturacao.Web.MenuFaturacaoDiversos()
        MenuEscola1 = New TelsaTra.MenuEscola()
        TabDestaques = New Gizmox.WebGUI.Forms.TabPage()
        TabObs = New Gizmox.WebGUI.Forms.TabPage()
        CType(Me.TabDiversos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDiversos.SuspendLayout()
        Me.TabEscola.SuspendLayout()
        Me.TabAnoLectivo.SuspendLayout()
        Me.TabDocentes.SuspendLayout()
        Me.TabConfiguracoes.SuspendLayout()
        Me.TabUtilizadores.SuspendLayout()
        Me.TabEnes.SuspendLayout()
        Me.TabFotos.SuspendLayout()
        Me.TabControloAcessos.SuspendLayout()
        Me.tabAuxilios.SuspendLayout()
        Me.tabFiltros.SuspendLayout()
        Me.TabFaturacao.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabDiversos
        '
        Me.TabDiversos.Controls.Add(Me.TabEscola)
        Me.TabDiversos.Controls.Add(Me.TabAnoLectivo)
        Me.TabDiversos.Controls.Add(Me.TabDocentes)
        Me.TabDiversos.Controls.Add(Me.TabConfiguracoes)
        Me.TabDiversos.Controls.Add(Me.TabUtilizadores)
        Me.TabDiversos.Controls.Add(Me.TabEnes)
        Me.TabDiversos.Controls.Add(Me.TabFotos)
        Me.TabDiversos.Controls.Add(Me.TabControloAcessos)
        Me.TabDiversos.Controls.Add(Me.tabAuxilios)
        Me.TabDiversos.Controls.Add(Me.tabFiltros)
        Me.TabDiversos.Controls.Add(Me.TabFaturacao)
        Me.TabDiversos.Controls.Add(Me.TabDestaques)
        Me.TabDiversos.Controls.Add(Me.TabObs)
        Me.TabDiversos.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TabDiversos.Location = New System.Drawing.Point(0, 0)
        Me.TabDiversos.Name = "TabDiversos"
        Me.TabDiversos.SelectedIndex = 0
        Me.TabDiversos.Size = New System.Drawing.Size(1000, 391)
        Me.TabDiversos.TabIndex = 0
        '
        'TabEscola
        '
        Me.TabEscola.BackColor = System.Drawing.Color.White
        Me.TabEscola.Controls.Add(Me.MenuEscola2)
        Me.TabEscola.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TabEscola.Location = New System.Drawing.Point(0, 0)
        Me.TabEscola.Name = "TabEscola"
        Me.TabEscola.Size = New System.Drawing.Size(192, 74)
        Me.TabEscola.TabIndex = 0
        Me.TabEscola.Text = "Escola"
        '
        'MenuEscola2
        '
        Me.MenuEscola2.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuEscola2.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.MenuEscola2.Location = New System.Drawing.Point(0, 0)
        Me.MenuEscola2.Name = "MenuEscola2"
        Me.MenuEscola2.Size = New System.Drawing.Size(992, 365)
        Me.MenuEscola2.TabIndex = 0
        '
        'TabAnoLectivo
        '
        Me.TabAnoLectivo.BackColor = System.Drawing.Color.White
        Me.TabAnoLectivo.Controls.Add(Me.MenuAnoLectivo1)
        Me.TabAnoLectivo.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TabAnoLectivo.Location = New System.Drawing.Point(4, 22)
        Me.TabAnoLectivo.Name = "TabAnoLectivo"
        Me.TabAnoLectivo.Size = New System.Drawing.Size(192, 74)
        Me.TabAnoLectivo.TabIndex = 1
        Me.TabAnoLectivo.Text = "Ano Lectivo"
        '
        'MenuAnoLectivo1
        '
        Me.MenuAnoLectivo1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuAnoLectivo1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.MenuAnoLectivo1.Location = New System.Drawing.Point(0, 0)
        Me.MenuAnoLectivo1.Name = "MenuAnoLectivo1"
        Me.MenuAnoLectivo1.Size = New System.Drawing.Size(992, 365)
        Me.MenuAnoLectivo1.TabIndex = 0
        '
        'TabDocentes
        '
        Me.TabDocentes.BackColor = System.Drawing.Color.White
        Me.TabDocentes.Controls.Add(Me.MenuDocentes1)
        Me.TabDocentes.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TabDocentes.Location = New System.Drawing.Point(0, 0)
        Me.TabDocentes.Name = "TabDocentes"
        Me.TabDocentes.Size = New System.Drawing.Size(100, 100)
        Me.TabDocentes.TabIndex = 2
        Me.TabDocentes.Text = "Docentes"
        '
        'MenuDocentes1
        '
        Me.MenuDocentes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuDocentes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.MenuDocentes1.Location = New System.Drawing.Point(0, 0)
        Me.MenuDocentes1.Name = "MenuDocentes1"
        Me.MenuDocentes1.Size = New System.Drawing.Size(992, 365)
        Me.MenuDocentes1.TabIndex = 0
        '
        'TabConfiguracoes
        '
        Me.TabConfiguracoes.BackColor = System.Drawing.Color.White
        Me.TabConfiguracoes.Controls.Add(Me.MenuConfiguracoes1)
        Me.TabConfiguracoes.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TabConfiguracoes.Location = New System.Drawing.Point(0, 0)
        Me.TabConfiguracoes.Name = "TabConfiguracoes"
        Me.TabConfiguracoes.Size = New System.Drawing.Size(100, 100)
        Me.TabConfiguracoes.TabIndex = 3
        Me.TabConfiguracoes.Text = "Configurações"
        '
        'MenuConfiguracoes1
        '
        Me.MenuConfiguracoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuConfiguracoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.MenuConfiguracoes1.Location = New System.Drawing.Point(0, 0)
        Me.MenuConfiguracoes1.Name = "MenuConfiguracoes1"
        Me.MenuConfiguracoes1.Size = New System.Drawing.Size(992, 365)
        Me.MenuConfiguracoes1.TabIndex = 0
        '
        'TabUtilizadores
        '
        Me.TabUtilizadores.BackColor = System.Drawing.Color.White
        Me.TabUtilizadores.Controls.Add(Me.MenuUtilizadores1)
        Me.TabUtilizadores.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TabUtilizadores.Location = New System.Drawing.Point(0, 0)
        Me.TabUtilizadores.Name = "TabUtilizadores"
        Me.TabUtilizadores.Size = New System.Drawing.Size(100, 100)
        Me.TabUtilizadores.TabIndex = 4
        Me.TabUtilizadores.Text = "Utilizadores"
        '
        'MenuUtilizadores1
        '
        Me.MenuUtilizadores1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuUtilizadores1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.MenuUtilizadores1.Location = New System.Drawing.Point(0, 0)
        Me.MenuUtilizadores1.Name = "MenuUtilizadores1"
        Me.MenuUtilizadores1.Size = New System.Drawing.Size(992, 365)
        Me.MenuUtilizadores1.TabIndex = 0
        '
        'TabEnes
        '
        Me.TabEnes.BackColor = System.Drawing.Color.White
        Me.TabEnes.Controls.Add(Me.MenuEnes1)
        Me.TabEnes.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TabEnes.Location = New System.Drawing.Point(0, 0)
        Me.TabEnes.Name = "TabEnes"
        Me.TabEnes.Size = New System.Drawing.Size(100, 100)
        Me.TabEnes.TabIndex = 5
        Me.TabEnes.Text = "Enes"
        '
        'MenuEnes1
        '
        Me.MenuEnes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuEnes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.MenuEnes1.Location = New System.Drawing.Point(0, 0)
        Me.MenuEnes1.Name = "MenuEnes1"
        Me.MenuEnes1.Size = New System.Drawing.Size(992, 365)
        Me.MenuEnes1.TabIndex = 0
        '
        'TabFotos
        '
        Me.TabFotos.BackColor = System.Drawing.Color.White
        Me.TabFotos.Controls.Add(Me.MenuFotos1)
        Me.TabFotos.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TabFotos.Location = New System.Drawing.Point(0, 0)
        Me.TabFotos.Name = "TabFotos"
        Me.TabFotos.Size = New System.Drawing.Size(100, 100)
        Me.TabFotos.TabIndex = 6
        Me.TabFotos.Text = "Fotos"
        '
        'MenuFotos1
        '
        Me.MenuFotos1.AutoScroll = True
        Me.MenuFotos1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuFotos1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.MenuFotos1.Location = New System.Drawing.Point(0, 0)
        Me.MenuFotos1.Name = "MenuFotos1"
        Me.MenuFotos1.Size = New System.Drawing.Size(992, 365)
        Me.MenuFotos1.TabIndex = 0
        '
        'TabControloAcessos
        '
        Me.TabControloAcessos.BackColor = System.Drawing.Color.White
        Me.TabControloAcessos.Controls.Add(Me.MenuControloAcessos1)
        Me.TabControloAcessos.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TabControloAcessos.Location = New System.Drawing.Point(0, 0)
        Me.TabControloAcessos.Name = "TabControloAcessos"
        Me.TabControloAcessos.Size = New System.Drawing.Size(992, 365)
        Me.TabControloAcessos.TabIndex = 7
        Me.TabControloAcessos.Text = "Acessos"
        '
        'MenuControloAcessos1
        '
        Me.MenuControloAcessos1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuControloAcessos1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.MenuControloAcessos1.Location = New System.Drawing.Point(0, 0)
        Me.MenuControloAcessos1.Name = "MenuControloAcessos1"
        Me.MenuControloAcessos1.Size = New System.Drawing.Size(992, 365)
        Me.MenuControloAcessos1.TabIndex = 0
        '
        'tabAuxilios
        '
        Me.tabAuxilios.Controls.Add(Me.MenuAuxilios1)
        Me.tabAuxilios.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.tabAuxilios.Location = New System.Drawing.Point(0, 0)
        Me.tabAuxilios.Name = "tabAuxilios"
        Me.tabAuxilios.Size = New System.Drawing.Size(992, 365)
        Me.tabAuxilios.TabIndex = 8
        Me.tabAuxilios.Text = "Auxilios"
        '
        'MenuAuxilios1
        '
        Me.MenuAuxilios1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuAuxilios1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.MenuAuxilios1.Location = New System.Drawing.Point(0, 0)
        Me.MenuAuxilios1.Name = "MenuAuxilios1"
        Me.MenuAuxilios1.Size = New System.Drawing.Size(992, 365)
        Me.MenuAuxilios1.TabIndex = 0
        '
        'tabFiltros
        '
        Me.tabFiltros.Controls.Add(Me.MenuFiltros1)
        Me.tabFiltros.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.tabFiltros.Location = New System.Drawing.Point(0, 0)
        Me.tabFiltros.Name = "tabFiltros"
        Me.tabFiltros.Size = New System.Drawing.Size(992, 365)
        Me.tabFiltros.TabIndex = 9
        Me.tabFiltros.Text = "Filtros"
        '
        'MenuFiltros1
        '
        Me.MenuFiltros1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuFiltros1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.MenuFiltros1.Location = New System.Drawing.Point(0, 0)
        Me.MenuFiltros1.Name = "MenuFiltros1"
        Me.MenuFiltros1.Size = New System.Drawing.Size(992, 365)
        Me.MenuFiltros1.TabIndex = 0
        '
        'TabFaturacao
        '
        Me.TabFaturacao.Controls.Add(Me.MenuFaturacaoDiversos1)
        Me.TabFaturacao.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TabFaturacao.Location = New System.Drawing.Point(0, 0)
        Me.TabFaturacao.Name = "TabFaturacao"
        Me.TabFaturacao.Size = New System.Drawing.Size(992, 365)
        Me.TabFaturacao.TabIndex = 10
        Me.TabFaturacao.Text = "Faturação"
        '
        'MenuFaturacaoDiversos1
        '
        Me.MenuFaturacaoDiversos1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuFaturacaoDiversos1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.MenuFaturacaoDiversos1.DockPadding.All = 5
        Me.MenuFaturacaoDiversos1.Location = New System.Drawing.Point(0, 0)
        Me.MenuFaturacaoDiversos1.Name = "MenuFaturacaoDiversos1"
        Me.MenuFaturacaoDiversos1.Padding = New Gizmox.WebGUI.Forms.Padding(5)
        Me.MenuFaturacaoDiversos1.Size = New System.Drawing.Size(992, 365)
        Me.MenuFaturacaoDiversos1.TabIndex = 0
        '
        'MenuEscola1
        '
        Me.MenuEscola1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuEscola1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.MenuEscola1.Location = New System.Drawing.Point(0, 0)
        Me.MenuEscola1.Name = "MenuEscola1"
        Me.MenuEscola1.Size = New System.Drawing.Size(992, 365)
        Me.MenuEscola1.TabIndex = 0
        '
        'TabDestaques
        '
        Me.TabDestaques.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TabDestaques.Location = New System.Drawing.Point(0, 0)
        Me.TabDestaques.Name = "TabDestaques"
        Me.TabDestaques.Size = New System.Drawing.Size(992, 365)
        Me.TabDestaques.TabIndex = 11
        Me.TabDestaques.Text = "Destaques"
        '
        'TabObs
        '
        Me.TabObs.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TabObs.Location = New System.Drawing.Point(0, 0)
        Me.TabObs.Name = "TabObs"
        Me.TabObs.Size = New System.Drawing.Size(992, 365)
        Me.TabObs.TabIndex = 12
        Me.TabObs.Text = "Observações"
        '
        'MenuDiversos
        '
        Me.Controls.Add(Me.TabDiversos)
        Me.Size = New System.Drawing.Size(1000, 391)
        CType(Me.TabDiversos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDiversos.ResumeLayout(False)
        Me.TabEscola.ResumeLayout(False)
        Me.TabAnoLectivo.ResumeLayout(False)
        Me.TabDocentes.ResumeLayout(False)
        Me.TabConfiguracoes.ResumeLayout(False)
        Me.TabUtilizadores.ResumeLayout(False)
        Me.TabEnes.ResumeLayout(False)
        Me.TabFotos.ResumeLayout(False)
        Me.TabControloAcessos.ResumeLayout(False)
        Me.tabAuxilios.ResumeLayout(False)
        Me.tabFiltros.ResumeLayout(False)
        Me.TabFaturacao.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabDiversos As Gizmox.WebGUI.Forms.TabControl
    Friend WithEvents TabEscola As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents TabAnoLectivo As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents TabDocentes As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents TabConfiguracoes As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents TabUtilizadores As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents MenuEscola1 As TelsaTra.MenuEscola
    Friend WithEvents MenuEscola2 As TelsaTra.MenuEscola
    Friend WithEvents MenuDocentes1 As TelsaTra.MenuDocentes
    Friend WithEvents MenuConfiguracoes1 As TelsaTra.MenuConfiguracoes
    Friend WithEvents MenuUtilizadores1 As TelsaTra.MenuUtilizadores
    Friend WithEvents MenuAnoLectivo1 As TelsaTra.MenuAnoLectivo
    Friend WithEvents TabEnes As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents MenuEnes1 As TelsaTra.MenuEnes
    Friend WithEvents TabFotos As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents MenuFotos1 As TelsaTra.MenuFotos
    Friend WithEvents TabControloAcessos As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents MenuControloAcessos1 As TelsaTra.MenuControloAcessos
    Friend WithEvents tabAuxilios As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents MenuAuxilios1 As TelsaTra.MenuAuxilios
    Friend WithEvents tabFiltros As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents MenuFiltros1 As TelsaTra.MenuFiltros
    Friend WithEvents TabFaturacao As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents MenuFaturacaoDiversos1 As Faturacao.Web.MenuFaturacaoDiversos
    Friend WithEvents TabDestaques As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents TabObs As Gizmox.WebGUI.Forms.TabPage
End Class
