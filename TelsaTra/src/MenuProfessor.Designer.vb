Imports Gizmox.WebGUI.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuProfessor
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
        Me.FlowLayoutPanel1 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Me.lblAlunos = New Gizmox.WebGUI.Forms.Label()
        Me.lblEventos = New Gizmox.WebGUI.Forms.Label()
        Me.LblInicial = New Gizmox.WebGUI.Forms.Label()
        Me.LblCursos = New Gizmox.WebGUI.Forms.Label()
        Me.LblTurmas = New Gizmox.WebGUI.Forms.Label()
        Me.LblSumarios = New Gizmox.WebGUI.Forms.Label()
        Me.LblAvaliacoes = New Gizmox.WebGUI.Forms.Label()
        Me.LblActas = New Gizmox.WebGUI.Forms.Label()
        Me.lblEstatutoAluno = New Gizmox.WebGUI.Forms.Label()
        Me.lblExameRecup = New Gizmox.WebGUI.Forms.Label()
        Me.lblEmails = New Gizmox.WebGUI.Forms.Label()
        Me.lblAnalise = New Gizmox.WebGUI.Forms.Label()
        Me.lblDiversos = New Gizmox.WebGUI.Forms.Label()
        Me.lbSair = New Gizmox.WebGUI.Forms.Label()
        Me.TableLayoutPanel1 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.FlowLayoutPanel2 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Me.lblAreaDocente = New Gizmox.WebGUI.Forms.Label()
        Me.LblAreaAdministrativa = New Gizmox.WebGUI.Forms.Label()
        Me.LblAreaAnalise = New Gizmox.WebGUI.Forms.Label()
        Me.lblErrosActualizacao = New Gizmox.WebGUI.Forms.Label()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.PGenericoFicheiro1 = New TelsaTra.PGenericoFicheiro()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Dotted
        Me.FlowLayoutPanel1.Controls.Add(Me.lblAlunos)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblEventos)
        Me.FlowLayoutPanel1.Controls.Add(Me.LblInicial)
        Me.FlowLayoutPanel1.Controls.Add(Me.LblCursos)
        Me.FlowLayoutPanel1.Controls.Add(Me.LblTurmas)
        Me.FlowLayoutPanel1.Controls.Add(Me.LblSumarios)
        Me.FlowLayoutPanel1.Controls.Add(Me.LblAvaliacoes)
        Me.FlowLayoutPanel1.Controls.Add(Me.LblActas)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblEstatutoAluno)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblExameRecup)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblEmails)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblAnalise)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblDiversos)
        Me.FlowLayoutPanel1.Controls.Add(Me.lbSair)
        Me.FlowLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(31, 22)
        Me.FlowLayoutPanel1.Margin = New Gizmox.WebGUI.Forms.Padding(31, 0, 20, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(949, 20)
        Me.FlowLayoutPanel1.TabIndex = 0
        Me.FlowLayoutPanel1.WrapContents = False
        '
        'lblAlunos
        '
        Me.lblAlunos.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.lblAlunos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlunos.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lblAlunos.Location = New System.Drawing.Point(0, 0)
        Me.lblAlunos.Name = "lblAlunos"
        Me.lblAlunos.Size = New System.Drawing.Size(81, 20)
        Me.lblAlunos.TabIndex = 1
        Me.lblAlunos.Text = "Alunos"
        Me.lblAlunos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAlunos.Visible = False
        '
        'lblEventos
        '
        Me.lblEventos.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.lblEventos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEventos.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lblEventos.Location = New System.Drawing.Point(81, 0)
        Me.lblEventos.Name = "lblEventos"
        Me.lblEventos.Size = New System.Drawing.Size(87, 20)
        Me.lblEventos.TabIndex = 0
        Me.lblEventos.Text = "  Eventos  "
        Me.lblEventos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblEventos.Visible = False
        '
        'LblInicial
        '
        Me.LblInicial.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.LblInicial.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInicial.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.LblInicial.Location = New System.Drawing.Point(168, 0)
        Me.LblInicial.Name = "LblInicial"
        Me.LblInicial.Size = New System.Drawing.Size(87, 20)
        Me.LblInicial.TabIndex = 0
        Me.LblInicial.Text = "  Inicial  "
        Me.LblInicial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblInicial.Visible = False
        '
        'LblCursos
        '
        Me.LblCursos.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.LblCursos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCursos.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.LblCursos.Location = New System.Drawing.Point(255, 0)
        Me.LblCursos.Name = "LblCursos"
        Me.LblCursos.Size = New System.Drawing.Size(86, 20)
        Me.LblCursos.TabIndex = 0
        Me.LblCursos.Text = "Cursos  "
        Me.LblCursos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCursos.Visible = False
        '
        'LblTurmas
        '
        Me.LblTurmas.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.LblTurmas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTurmas.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.LblTurmas.Location = New System.Drawing.Point(341, 0)
        Me.LblTurmas.Name = "LblTurmas"
        Me.LblTurmas.Size = New System.Drawing.Size(88, 20)
        Me.LblTurmas.TabIndex = 0
        Me.LblTurmas.Text = "  Turmas  "
        Me.LblTurmas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblTurmas.Visible = False
        '
        'LblSumarios
        '
        Me.LblSumarios.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.LblSumarios.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSumarios.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.LblSumarios.Location = New System.Drawing.Point(429, 0)
        Me.LblSumarios.Name = "LblSumarios"
        Me.LblSumarios.Size = New System.Drawing.Size(102, 20)
        Me.LblSumarios.TabIndex = 0
        Me.LblSumarios.Text = "  Sumários  "
        Me.LblSumarios.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblSumarios.Visible = False
        '
        'LblAvaliacoes
        '
        Me.LblAvaliacoes.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.LblAvaliacoes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAvaliacoes.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.LblAvaliacoes.Location = New System.Drawing.Point(531, 0)
        Me.LblAvaliacoes.Name = "LblAvaliacoes"
        Me.LblAvaliacoes.Size = New System.Drawing.Size(108, 20)
        Me.LblAvaliacoes.TabIndex = 0
        Me.LblAvaliacoes.Text = "  Avaliações  "
        Me.LblAvaliacoes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblAvaliacoes.Visible = False
        '
        'LblActas
        '
        Me.LblActas.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.LblActas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblActas.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.LblActas.Location = New System.Drawing.Point(639, 0)
        Me.LblActas.Name = "LblActas"
        Me.LblActas.Size = New System.Drawing.Size(99, 20)
        Me.LblActas.TabIndex = 0
        Me.LblActas.Text = "  Reuniões  "
        Me.LblActas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblActas.Visible = False
        '
        'lblEstatutoAluno
        '
        Me.lblEstatutoAluno.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.lblEstatutoAluno.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstatutoAluno.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lblEstatutoAluno.Location = New System.Drawing.Point(738, 0)
        Me.lblEstatutoAluno.Name = "lblEstatutoAluno"
        Me.lblEstatutoAluno.Size = New System.Drawing.Size(70, 20)
        Me.lblEstatutoAluno.TabIndex = 0
        Me.lblEstatutoAluno.Text = "EA"
        Me.lblEstatutoAluno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblEstatutoAluno.Visible = False
        '
        'lblExameRecup
        '
        Me.lblExameRecup.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.lblExameRecup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExameRecup.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lblExameRecup.Location = New System.Drawing.Point(808, 0)
        Me.lblExameRecup.Name = "lblExameRecup"
        Me.lblExameRecup.Size = New System.Drawing.Size(81, 20)
        Me.lblExameRecup.TabIndex = 1
        Me.lblExameRecup.Text = "E. Recuperação"
        Me.lblExameRecup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblExameRecup.Visible = False
        '
        'lblEmails
        '
        Me.lblEmails.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.lblEmails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmails.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lblEmails.Location = New System.Drawing.Point(889, 0)
        Me.lblEmails.Name = "lblEmails"
        Me.lblEmails.Size = New System.Drawing.Size(70, 20)
        Me.lblEmails.TabIndex = 0
        Me.lblEmails.Text = "Comunicações"
        Me.lblEmails.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblEmails.Visible = False
        '
        'lblAnalise
        '
        Me.lblAnalise.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalise.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lblAnalise.Location = New System.Drawing.Point(959, 0)
        Me.lblAnalise.Name = "lblAnalise"
        Me.lblAnalise.Size = New System.Drawing.Size(80, 20)
        Me.lblAnalise.TabIndex = 0
        Me.lblAnalise.Text = "Análise"
        Me.lblAnalise.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAnalise.Visible = False
        '
        'lblDiversos
        '
        Me.lblDiversos.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.lblDiversos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiversos.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lblDiversos.Location = New System.Drawing.Point(1039, 0)
        Me.lblDiversos.Name = "lblDiversos"
        Me.lblDiversos.Size = New System.Drawing.Size(83, 20)
        Me.lblDiversos.TabIndex = 0
        Me.lblDiversos.Text = "Diversos"
        Me.lblDiversos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDiversos.Visible = False
        '
        'lbSair
        '
        Me.lbSair.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.lbSair.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSair.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbSair.Location = New System.Drawing.Point(1122, 0)
        Me.lbSair.Name = "lbSair"
        Me.lbSair.Size = New System.Drawing.Size(79, 20)
        Me.lbSair.TabIndex = 0
        Me.lbSair.Text = "Sair"
        Me.lbSair.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbSair.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 1000.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel1, 0, 1)
        Me.TableLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1000, 42)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.BackColor = System.Drawing.Color.DarkGray
        Me.FlowLayoutPanel2.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.FlowLayoutPanel2.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel2.Controls.Add(Me.lblAreaDocente)
        Me.FlowLayoutPanel2.Controls.Add(Me.LblAreaAdministrativa)
        Me.FlowLayoutPanel2.Controls.Add(Me.LblAreaAnalise)
        Me.FlowLayoutPanel2.Controls.Add(Me.lblErrosActualizacao)
        Me.FlowLayoutPanel2.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(1000, 22)
        Me.FlowLayoutPanel2.TabIndex = 0
        Me.FlowLayoutPanel2.WrapContents = False
        '
        'lblAreaDocente
        '
        Me.lblAreaDocente.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.lblAreaDocente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAreaDocente.Location = New System.Drawing.Point(0, 0)
        Me.lblAreaDocente.Name = "lblAreaDocente"
        Me.lblAreaDocente.Size = New System.Drawing.Size(332, 22)
        Me.lblAreaDocente.TabIndex = 1
        Me.lblAreaDocente.Text = "Área Docente"
        Me.lblAreaDocente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAreaAdministrativa
        '
        Me.LblAreaAdministrativa.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.LblAreaAdministrativa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAreaAdministrativa.Location = New System.Drawing.Point(332, 0)
        Me.LblAreaAdministrativa.Name = "LblAreaAdministrativa"
        Me.LblAreaAdministrativa.Size = New System.Drawing.Size(332, 22)
        Me.LblAreaAdministrativa.TabIndex = 0
        Me.LblAreaAdministrativa.Text = "Área Administrativa"
        Me.LblAreaAdministrativa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAreaAnalise
        '
        Me.LblAreaAnalise.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.LblAreaAnalise.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAreaAnalise.Location = New System.Drawing.Point(664, 0)
        Me.LblAreaAnalise.Name = "LblAreaAnalise"
        Me.LblAreaAnalise.Size = New System.Drawing.Size(332, 22)
        Me.LblAreaAnalise.TabIndex = 0
        Me.LblAreaAnalise.Text = "Área Análise"
        Me.LblAreaAnalise.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblAreaAnalise.Visible = False
        '
        'lblErrosActualizacao
        '
        Me.lblErrosActualizacao.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.lblErrosActualizacao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrosActualizacao.ForeColor = System.Drawing.Color.Red
        Me.lblErrosActualizacao.Location = New System.Drawing.Point(996, 0)
        Me.lblErrosActualizacao.Name = "lblErrosActualizacao"
        Me.lblErrosActualizacao.Size = New System.Drawing.Size(332, 22)
        Me.lblErrosActualizacao.TabIndex = 0
        Me.lblErrosActualizacao.Text = "Erros na Actualização"
        Me.lblErrosActualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblErrosActualizacao, "Consultar erros que surgiram na ultima actualização do programa")
        Me.lblErrosActualizacao.Visible = False
        '
        'PGenericoFicheiro1
        '
        Me.PGenericoFicheiro1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.PGenericoFicheiro1.CaminhoFicheiro = Nothing
        Me.PGenericoFicheiro1.Location = New System.Drawing.Point(956, 0)
        Me.PGenericoFicheiro1.Name = "PGenericoFicheiro1"
        Me.PGenericoFicheiro1.Size = New System.Drawing.Size(40, 25)
        Me.PGenericoFicheiro1.TabIndex = 2
        Me.PGenericoFicheiro1.TipoDoc = GalmelioMais.Core.Shared.DownloadContentType.excel
        Me.PGenericoFicheiro1.TituloReport = Nothing
        Me.PGenericoFicheiro1.Visible = False
        '
        'MenuProfessor
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.PGenericoFicheiro1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Location = New System.Drawing.Point(3, 15)
        Me.Size = New System.Drawing.Size(1000, 42)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents LblTurmas As Label
    Friend WithEvents LblSumarios As Label
    Friend WithEvents LblAvaliacoes As Label
    Friend WithEvents LblActas As Label
    Friend WithEvents LblInicial As Label
    Friend WithEvents lbSair As Label
    Friend WithEvents lblAlunos As Label
    Friend WithEvents lblDiversos As Label
    Friend WithEvents LblCursos As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents FlowLayoutPanel2 As FlowLayoutPanel
    Friend WithEvents lblAreaDocente As Label
    Friend WithEvents LblAreaAdministrativa As Label
    Friend WithEvents LblAreaAnalise As Label
    Friend WithEvents lblAnalise As Label
    Friend WithEvents lblEstatutoAluno As Label
    Friend WithEvents lblErrosActualizacao As Gizmox.WebGUI.Forms.Label
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents PGenericoFicheiro1 As PGenericoFicheiro
    Friend WithEvents lblEventos As Gizmox.WebGUI.Forms.Label
    Friend WithEvents lblEmails As Gizmox.WebGUI.Forms.Label
    Friend WithEvents lblExameRecup As Gizmox.WebGUI.Forms.Label
End Class
