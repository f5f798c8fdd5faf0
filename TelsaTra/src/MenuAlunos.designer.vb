<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuAlunos
    Inherits GalmelioMais.Core.Web.UserControlBase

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
        Me.TabAlunos = New Gizmox.WebGUI.Forms.TabControl()
        Me.TabIdentificacao = New Gizmox.WebGUI.Forms.TabPage()
        Me.MenuIdentificacao1 = New TelsaTra.MenuIdentificacao()
        Me.TabMatricula = New Gizmox.WebGUI.Forms.TabPage()
        Me.MenuMatriculaNew1 = New TelsaTra.MenuMatriculaNew()
        Me.TabHabilitacoes = New Gizmox.WebGUI.Forms.TabPage()
        Me.MenuHabilitacoes1 = New TelsaTra.MenuHabilitacoesNew()
        Me.TabDocumentos = New Gizmox.WebGUI.Forms.TabPage()
        Me.MenuDocumentos1 = New TelsaTra.MenuDocumentos()
        Me.tabFaltas = New Gizmox.WebGUI.Forms.TabPage()
        Me.btGuardar = New Gizmox.WebGUI.Forms.Button()
        Me.MarcacaoFaltasporDisciplina1 = New TelsaTra.MarcacaoFaltasporDisciplina()
        Me.Panel1 = New Gizmox.WebGUI.Forms.Panel()
        Me.Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.cmbMatriculas = New Gizmox.WebGUI.Forms.ComboBox()
        Me.BarraImpressoes1 = New TelsaTra.BarraImpressoes()
        Me.TabFaturacao = New Gizmox.WebGUI.Forms.TabPage()
        Me.MenuFaturacao1 = New Faturacao.Web.MenuFaturacao()
        Me.ProcurarIdentificacao2 = New TelsaTra.ControlDePesquisa()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        CType(Me.TabAlunos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabAlunos.SuspendLayout()
        Me.TabIdentificacao.SuspendLayout()
        Me.TabMatricula.SuspendLayout()
        Me.TabHabilitacoes.SuspendLayout()
        Me.TabDocumentos.SuspendLayout()
        Me.tabFaltas.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabAlunos
        '
        Me.TabAlunos.Anchor = CType(((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Bottom) _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Left) _
            Or Gizmox.WebGUI.Forms.AnchorStyles.Right, Gizmox.WebGUI.Forms.AnchorStyles)
        Me.TabAlunos.Controls.Add(Me.TabIdentificacao)
        Me.TabAlunos.Controls.Add(Me.TabMatricula)
        Me.TabAlunos.Controls.Add(Me.TabHabilitacoes)
        Me.TabAlunos.Controls.Add(Me.TabDocumentos)
        Me.TabAlunos.Controls.Add(Me.tabFaltas)
        Me.TabAlunos.Controls.Add(Me.TabFaturacao)
        Me.TabAlunos.Location = New System.Drawing.Point(0, 65)
        Me.TabAlunos.Name = "TabAlunos"
        Me.TabAlunos.SelectedIndex = 0
        Me.TabAlunos.Size = New System.Drawing.Size(1000, 326)
        Me.TabAlunos.TabIndex = 0
        '
        'TabIdentificacao
        '
        Me.TabIdentificacao.BackColor = System.Drawing.Color.White
        Me.TabIdentificacao.Controls.Add(Me.MenuIdentificacao1)
        Me.TabIdentificacao.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabIdentificacao.Location = New System.Drawing.Point(4, 22)
        Me.TabIdentificacao.Name = "TabIdentificacao"
        Me.TabIdentificacao.Size = New System.Drawing.Size(992, 300)
        Me.TabIdentificacao.TabIndex = 0
        Me.TabIdentificacao.Text = "Identificação"
        '
        'MenuIdentificacao1
        '
        Me.MenuIdentificacao1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuIdentificacao1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MenuIdentificacao1.Location = New System.Drawing.Point(0, 0)
        Me.MenuIdentificacao1.Name = "MenuIdentificacao1"
        Me.MenuIdentificacao1.Size = New System.Drawing.Size(992, 300)
        Me.MenuIdentificacao1.TabIndex = 0
        '
        'TabMatricula
        '
        Me.TabMatricula.BackColor = System.Drawing.Color.White
        Me.TabMatricula.Controls.Add(Me.MenuMatriculaNew1)
        Me.TabMatricula.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabMatricula.Location = New System.Drawing.Point(4, 22)
        Me.TabMatricula.Name = "TabMatricula"
        Me.TabMatricula.Size = New System.Drawing.Size(992, 300)
        Me.TabMatricula.TabIndex = 1
        Me.TabMatricula.Text = "Matrícula"
        '
        'MenuMatriculaNew1
        '
        Me.MenuMatriculaNew1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuMatriculaNew1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MenuMatriculaNew1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuMatriculaNew1.ForeColor = System.Drawing.Color.Gray
        Me.MenuMatriculaNew1.Location = New System.Drawing.Point(0, 0)
        Me.MenuMatriculaNew1.Name = "MenuMatriculaNew1"
        Me.MenuMatriculaNew1.Size = New System.Drawing.Size(992, 300)
        Me.MenuMatriculaNew1.TabIndex = 0
        '
        'TabHabilitacoes
        '
        Me.TabHabilitacoes.BackColor = System.Drawing.Color.White
        Me.TabHabilitacoes.Controls.Add(Me.MenuHabilitacoes1)
        Me.TabHabilitacoes.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabHabilitacoes.Location = New System.Drawing.Point(0, 0)
        Me.TabHabilitacoes.Name = "TabHabilitacoes"
        Me.TabHabilitacoes.Size = New System.Drawing.Size(992, 300)
        Me.TabHabilitacoes.TabIndex = 2
        Me.TabHabilitacoes.Text = "Habilitações"
        '
        'MenuHabilitacoes1
        '
        Me.MenuHabilitacoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuHabilitacoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MenuHabilitacoes1.Location = New System.Drawing.Point(0, 0)
        Me.MenuHabilitacoes1.Name = "MenuHabilitacoes1"
        Me.MenuHabilitacoes1.Size = New System.Drawing.Size(992, 300)
        Me.MenuHabilitacoes1.TabIndex = 0
        '
        'TabDocumentos
        '
        Me.TabDocumentos.Controls.Add(Me.MenuDocumentos1)
        Me.TabDocumentos.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabDocumentos.Location = New System.Drawing.Point(0, 0)
        Me.TabDocumentos.Name = "TabDocumentos"
        Me.TabDocumentos.Size = New System.Drawing.Size(992, 300)
        Me.TabDocumentos.TabIndex = 3
        Me.TabDocumentos.Text = "Documentos"
        '
        'MenuDocumentos1
        '
        Me.MenuDocumentos1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuDocumentos1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MenuDocumentos1.FK_Aluno = 0
        Me.MenuDocumentos1.Location = New System.Drawing.Point(0, 0)
        Me.MenuDocumentos1.Name = "MenuDocumentos1"
        Me.MenuDocumentos1.Size = New System.Drawing.Size(992, 300)
        Me.MenuDocumentos1.TabIndex = 0
        '
        'tabFaltas
        '
        Me.tabFaltas.Controls.Add(Me.btGuardar)
        Me.tabFaltas.Controls.Add(Me.MarcacaoFaltasporDisciplina1)
        Me.tabFaltas.Controls.Add(Me.Panel1)
        Me.tabFaltas.Controls.Add(Me.BarraImpressoes1)
        Me.tabFaltas.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.tabFaltas.Location = New System.Drawing.Point(0, 0)
        Me.tabFaltas.Name = "tabFaltas"
        Me.tabFaltas.Size = New System.Drawing.Size(992, 300)
        Me.tabFaltas.TabIndex = 4
        Me.tabFaltas.Text = "Faltas"
        '
        'btGuardar
        '
        Me.btGuardar.BackColor = System.Drawing.Color.White
        Me.btGuardar.CustomTemplate = "BtGravar_Style"
        Me.btGuardar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGuardar.ForeColor = System.Drawing.Color.Blue
        Me.btGuardar.Location = New System.Drawing.Point(523, 27)
        Me.btGuardar.Name = "btGuardar"
        Me.btGuardar.Size = New System.Drawing.Size(23, 25)
        Me.btGuardar.TabIndex = 2
        Me.btGuardar.Text = "G"
        Me.ToolTip1.SetToolTip(Me.btGuardar, "Gravar")
        '
        'MarcacaoFaltasporDisciplina1
        '
        Me.MarcacaoFaltasporDisciplina1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MarcacaoFaltasporDisciplina1.Data_Fim = New Date(CType(0, Long))
        Me.MarcacaoFaltasporDisciplina1.Data_Inicio = New Date(CType(0, Long))
        Me.MarcacaoFaltasporDisciplina1.Dock = Gizmox.WebGUI.Forms.DockStyle.Left
        Me.MarcacaoFaltasporDisciplina1.ID_Matricula = 0
        Me.MarcacaoFaltasporDisciplina1.Location = New System.Drawing.Point(0, 27)
        Me.MarcacaoFaltasporDisciplina1.Name = "MarcacaoFaltasporDisciplina1"
        Me.MarcacaoFaltasporDisciplina1.Size = New System.Drawing.Size(546, 250)
        Me.MarcacaoFaltasporDisciplina1.TabIndex = 0
        Me.MarcacaoFaltasporDisciplina1.UtilizadorNaoPodeJustificarFaltas = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Blue
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmbMatriculas)
        Me.Panel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 27)
        Me.Panel1.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Matriculas"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbMatriculas
        '
        Me.cmbMatriculas.DropDownStyle = Gizmox.WebGUI.Forms.ComboBoxStyle.DropDownList
        Me.cmbMatriculas.FormattingEnabled = True
        Me.cmbMatriculas.Location = New System.Drawing.Point(90, 3)
        Me.cmbMatriculas.Name = "cmbMatriculas"
        Me.cmbMatriculas.Size = New System.Drawing.Size(580, 21)
        Me.cmbMatriculas.TabIndex = 0
        '
        'BarraImpressoes1
        '
        Me.BarraImpressoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.BarraImpressoes1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.BarraImpressoes1.Location = New System.Drawing.Point(0, 277)
        Me.BarraImpressoes1.Name = "BarraImpressoes1"
        Me.BarraImpressoes1.Size = New System.Drawing.Size(992, 23)
        Me.BarraImpressoes1.TabIndex = 1
        '
        'TabFaturacao
        '
        Me.TabFaturacao.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabFaturacao.Controls.Add(Me.MenuFaturacao1)
        Me.TabFaturacao.Location = New System.Drawing.Point(0, 0)
        Me.TabFaturacao.Name = "TabFaturacao"
        Me.TabFaturacao.Size = New System.Drawing.Size(992, 300)
        Me.TabFaturacao.TabIndex = 5
        Me.TabFaturacao.Text = "Faturação"
        '
        'MenuFaturacao1
        '
        Me.MenuFaturacao1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuFaturacao1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MenuFaturacao1.Location = New System.Drawing.Point(0, 0)
        Me.MenuFaturacao1.Name = "MenuFaturacao1"
        Me.MenuFaturacao1.Size = New System.Drawing.Size(992, 300)
        Me.MenuFaturacao1.TabIndex = 0
        '
        'ProcurarIdentificacao2
        '
        Me.ProcurarIdentificacao2.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.ProcurarIdentificacao2.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.ProcurarIdentificacao2.Location = New System.Drawing.Point(0, 0)
        Me.ProcurarIdentificacao2.Name = "ProcurarIdentificacao2"
        Me.ProcurarIdentificacao2.Size = New System.Drawing.Size(1000, 65)
        Me.ProcurarIdentificacao2.TabIndex = 1
        '
        'MenuAlunos
        '
        Me.Controls.Add(Me.ProcurarIdentificacao2)
        Me.Controls.Add(Me.TabAlunos)
        Me.Size = New System.Drawing.Size(1000, 391)
        CType(Me.TabAlunos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabAlunos.ResumeLayout(False)
        Me.TabIdentificacao.ResumeLayout(False)
        Me.TabMatricula.ResumeLayout(False)
        Me.TabHabilitacoes.ResumeLayout(False)
        Me.TabDocumentos.ResumeLayout(False)
        Me.tabFaltas.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabAlunos As Gizmox.WebGUI.Forms.TabControl
    Friend WithEvents TabIdentificacao As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents TabMatricula As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents TabHabilitacoes As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents ProcurarIdentificacao2 As TelsaTra.ControlDePesquisa
    Friend WithEvents MenuMatriculaNew1 As TelsaTra.MenuMatriculaNew
    Friend WithEvents MenuHabilitacoes1 As TelsaTra.MenuHabilitacoesNew
    Friend WithEvents MenuIdentificacao1 As TelsaTra.MenuIdentificacao
    Friend WithEvents TabDocumentos As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents MenuDocumentos1 As TelsaTra.MenuDocumentos
    Friend WithEvents tabFaltas As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents MarcacaoFaltasporDisciplina1 As TelsaTra.MarcacaoFaltasporDisciplina
    Friend WithEvents BarraImpressoes1 As TelsaTra.BarraImpressoes
    Friend WithEvents btGuardar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents Panel1 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents Label1 As Gizmox.WebGUI.Forms.Label
    Friend WithEvents cmbMatriculas As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents TabFaturacao As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents MenuFaturacao1 As Faturacao.Web.MenuFaturacao
End Class
