<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuIdentificacao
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
        Me.TableLayoutPanel1 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.Panel3 = New Gizmox.WebGUI.Forms.Panel()
        Me.btSige = New Gizmox.WebGUI.Forms.Button()
        Me.btGravar = New Gizmox.WebGUI.Forms.Button()
        Me.TabIdentificacao = New Gizmox.WebGUI.Forms.TabControl()
        Me.TabDados = New Gizmox.WebGUI.Forms.TabPage()
        Me.RegistoDadosAluno1 = New TelsaTra.RegistoDadosAluno()
        Me.TabFiliacao = New Gizmox.WebGUI.Forms.TabPage()
        Me.Panel2 = New Gizmox.WebGUI.Forms.Panel()
        Me.RegistoFiliacaoAluno1 = New TelsaTra.RegistoFiliacaoAluno()
        Me.BarraImpressoes1 = New TelsaTra.BarraImpressoes()
        Me.ProcurarIdentificacao1 = New TelsaTra.ControlDePesquisa()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.btResetPW = New Gizmox.WebGUI.Forms.Button()
        Me.Panel3.SuspendLayout()
        CType(Me.TabIdentificacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabIdentificacao.SuspendLayout()
        Me.TabDados.SuspendLayout()
        Me.TabFiliacao.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 982.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.BarraImpressoes1, 0, 3)
        Me.TableLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 6.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(992, 365)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btResetPW)
        Me.Panel3.Controls.Add(Me.btSige)
        Me.Panel3.Controls.Add(Me.btGravar)
        Me.Panel3.Controls.Add(Me.TabIdentificacao)
        Me.Panel3.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(8, 13)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(976, 318)
        Me.Panel3.TabIndex = 1
        '
        'btSige
        '
        Me.btSige.BackColor = System.Drawing.Color.White
        Me.btSige.CustomTemplate = "BtActualizarSige_Style"
        Me.btSige.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSige.ForeColor = System.Drawing.Color.Blue
        Me.btSige.Location = New System.Drawing.Point(165, 1)
        Me.btSige.Name = "btSige"
        Me.btSige.Size = New System.Drawing.Size(24, 19)
        Me.btSige.TabIndex = 2
        Me.btSige.Text = "S"
        Me.ToolTip1.SetToolTip(Me.btSige, "Atualiza dados SIGE")
        '
        'btGravar
        '
        Me.btGravar.BackColor = System.Drawing.Color.White
        Me.btGravar.CustomTemplate = "BtGravarComIconMini_Style"
        Me.btGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGravar.ForeColor = System.Drawing.Color.Blue
        Me.btGravar.Location = New System.Drawing.Point(95, 1)
        Me.btGravar.Name = "btGravar"
        Me.btGravar.Size = New System.Drawing.Size(70, 19)
        Me.btGravar.TabIndex = 2
        Me.btGravar.Text = "Guardar"
        Me.ToolTip1.SetToolTip(Me.btGravar, "Gravar Identificação do Aluno")
        '
        'TabIdentificacao
        '
        Me.TabIdentificacao.Controls.Add(Me.TabDados)
        Me.TabIdentificacao.Controls.Add(Me.TabFiliacao)
        Me.TabIdentificacao.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabIdentificacao.Location = New System.Drawing.Point(0, 0)
        Me.TabIdentificacao.Name = "TabIdentificacao"
        Me.TabIdentificacao.SelectedIndex = 0
        Me.TabIdentificacao.Size = New System.Drawing.Size(982, 324)
        Me.TabIdentificacao.TabIndex = 1
        '
        'TabDados
        '
        Me.TabDados.AutoScroll = True
        Me.TabDados.BackColor = System.Drawing.Color.White
        Me.TabDados.Controls.Add(Me.RegistoDadosAluno1)
        Me.TabDados.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabDados.Location = New System.Drawing.Point(4, 22)
        Me.TabDados.Name = "TabDados"
        Me.TabDados.Size = New System.Drawing.Size(974, 298)
        Me.TabDados.TabIndex = 0
        Me.TabDados.Text = "Dados"
        '
        'RegistoDadosAluno1
        '
        Me.RegistoDadosAluno1.AutoScroll = True
        Me.RegistoDadosAluno1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnableAllowFocusChange
        Me.RegistoDadosAluno1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.RegistoDadosAluno1.Location = New System.Drawing.Point(0, 0)
        Me.RegistoDadosAluno1.Name = "RegistoDadosAluno1"
        Me.RegistoDadosAluno1.Size = New System.Drawing.Size(974, 298)
        Me.RegistoDadosAluno1.TabIndex = 0
        '
        'TabFiliacao
        '
        Me.TabFiliacao.BackColor = System.Drawing.Color.White
        Me.TabFiliacao.Controls.Add(Me.Panel2)
        Me.TabFiliacao.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabFiliacao.Location = New System.Drawing.Point(4, 22)
        Me.TabFiliacao.Name = "TabFiliacao"
        Me.TabFiliacao.Size = New System.Drawing.Size(974, 298)
        Me.TabFiliacao.TabIndex = 1
        Me.TabFiliacao.Text = "Filiação"
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.RegistoFiliacaoAluno1)
        Me.Panel2.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(968, 543)
        Me.Panel2.TabIndex = 1
        '
        'RegistoFiliacaoAluno1
        '
        Me.RegistoFiliacaoAluno1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnableAllowFocusChange
        Me.RegistoFiliacaoAluno1.Location = New System.Drawing.Point(10, 5)
        Me.RegistoFiliacaoAluno1.Name = "RegistoFiliacaoAluno1"
        Me.RegistoFiliacaoAluno1.Size = New System.Drawing.Size(950, 543)
        Me.RegistoFiliacaoAluno1.TabIndex = 0
        '
        'BarraImpressoes1
        '
        Me.BarraImpressoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnableAllowFocusChange
        Me.TableLayoutPanel1.SetColumnSpan(Me.BarraImpressoes1, 3)
        Me.BarraImpressoes1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.BarraImpressoes1.Location = New System.Drawing.Point(0, 340)
        Me.BarraImpressoes1.Name = "BarraImpressoes1"
        Me.BarraImpressoes1.Size = New System.Drawing.Size(992, 25)
        Me.BarraImpressoes1.TabIndex = 0
        '
        'ProcurarIdentificacao1
        '
        Me.ProcurarIdentificacao1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnableAllowFocusChange
        Me.ProcurarIdentificacao1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.ProcurarIdentificacao1.Location = New System.Drawing.Point(8, 8)
        Me.ProcurarIdentificacao1.Name = "ProcurarIdentificacao1"
        Me.ProcurarIdentificacao1.Size = New System.Drawing.Size(976, 53)
        '
        'btResetPW
        '
        Me.btResetPW.BackColor = System.Drawing.Color.White
        Me.btResetPW.CustomTemplate = "BtLetraP"
        Me.btResetPW.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btResetPW.ForeColor = System.Drawing.Color.Blue
        Me.btResetPW.Location = New System.Drawing.Point(189, 1)
        Me.btResetPW.Name = "btResetPW"
        Me.btResetPW.Size = New System.Drawing.Size(24, 19)
        Me.btResetPW.TabIndex = 2
        Me.btResetPW.Text = "P"
        Me.ToolTip1.SetToolTip(Me.btResetPW, "Regenerar password do aluno")
        '
        'MenuIdentificacao
        '
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Size = New System.Drawing.Size(992, 365)
        Me.Panel3.ResumeLayout(False)
        CType(Me.TabIdentificacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabIdentificacao.ResumeLayout(False)
        Me.TabDados.ResumeLayout(False)
        Me.TabFiliacao.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents ProcurarIdentificacao1 As TelsaTra.ControlDePesquisa
    Friend WithEvents TabIdentificacao As Gizmox.WebGUI.Forms.TabControl
    Friend WithEvents TabDados As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents TabFiliacao As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents Panel2 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents Panel3 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents btGravar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents RegistoFiliacaoAluno1 As TelsaTra.RegistoFiliacaoAluno
    Friend WithEvents RegistoDadosAluno1 As TelsaTra.RegistoDadosAluno
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents BarraImpressoes1 As TelsaTra.BarraImpressoes
    Friend WithEvents btSige As Gizmox.WebGUI.Forms.Button
    Friend WithEvents btResetPW As Gizmox.WebGUI.Forms.Button

End Class
