<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuAvaliacoes

    <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

'NOTA: o procedimento que se segue é exigido pelo Designer do Windows Forms
'Pode modificar à vontade.
'Não o modifique com o editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabAvaliacoes = New Gizmox.WebGUI.Forms.TabControl()
        Me.TabClassificacoes = New Gizmox.WebGUI.Forms.TabPage()
        Me.MenuClassificacoes1 = New MenuClassificacoes()
        Me.TabClassificacoesDT = New Gizmox.WebGUI.Forms.TabPage()
        Me.MenuAvaliacaoDT1 = New MenuAvaliacaoDT()
        Me.TabPercurso = New Gizmox.WebGUI.Forms.TabPage()
        Me.AreaDocente_MenuPercurso1 = New AreaDocente_MenuPercurso()
        Me.TabAgenda = New Gizmox.WebGUI.Forms.TabPage()
        Me.MenuAgenda1 = New MenuAgenda()
        CType(Me.TabAvaliacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabAvaliacoes.SuspendLayout()
        Me.TabClassificacoes.SuspendLayout()
        Me.TabClassificacoesDT.SuspendLayout()
        Me.TabPercurso.SuspendLayout()
        Me.TabAgenda.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabAvaliacoes
        '
        Me.TabAvaliacoes.Controls.Add(Me.TabClassificacoes)
        Me.TabAvaliacoes.Controls.Add(Me.TabClassificacoesDT)
        Me.TabAvaliacoes.Controls.Add(Me.TabPercurso)
        Me.TabAvaliacoes.Controls.Add(Me.TabAgenda)
        Me.TabAvaliacoes.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabAvaliacoes.Location = New System.Drawing.Point(0, 0)
        Me.TabAvaliacoes.Name = "TabAvaliacoes"
        Me.TabAvaliacoes.SelectedIndex = 0
        Me.TabAvaliacoes.Size = New System.Drawing.Size(1000, 391)
        Me.TabAvaliacoes.TabIndex = 0
        '
        'TabClassificacoes
        '
        Me.TabClassificacoes.BackColor = System.Drawing.Color.White
        Me.TabClassificacoes.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TabClassificacoes.Controls.Add(Me.MenuClassificacoes1)
        Me.TabClassificacoes.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabClassificacoes.Location = New System.Drawing.Point(4, 22)
        Me.TabClassificacoes.Name = "TabClassificacoes"
        Me.TabClassificacoes.Size = New System.Drawing.Size(192, 74)
        Me.TabClassificacoes.TabIndex = 0
        Me.TabClassificacoes.Text = "Classificações"
        '
        'MenuClassificacoes1
        '
        Me.MenuClassificacoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuClassificacoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MenuClassificacoes1.Location = New System.Drawing.Point(3, 3)
        Me.MenuClassificacoes1.Name = "MenuClassificacoes1"
        Me.MenuClassificacoes1.Size = New System.Drawing.Size(986, 359)
        Me.MenuClassificacoes1.TabIndex = 0
        '
        'TabClassificacoesDT
        '
        Me.TabClassificacoesDT.Controls.Add(Me.MenuAvaliacaoDT1)
        Me.TabClassificacoesDT.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabClassificacoesDT.Location = New System.Drawing.Point(0, 0)
        Me.TabClassificacoesDT.Name = "TabClassificacoesDT"
        Me.TabClassificacoesDT.Size = New System.Drawing.Size(992, 365)
        Me.TabClassificacoesDT.TabIndex = 1
        Me.TabClassificacoesDT.Text = "Classificações Globais"
        '
        'MenuAvaliacaoDT1
        '
        Me.MenuAvaliacaoDT1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuAvaliacaoDT1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MenuAvaliacaoDT1.Location = New System.Drawing.Point(0, 0)
        Me.MenuAvaliacaoDT1.Name = "MenuAvaliacaoDT1"
        Me.MenuAvaliacaoDT1.Size = New System.Drawing.Size(992, 365)
        Me.MenuAvaliacaoDT1.TabIndex = 0
        '
        'TabPercurso
        '
        Me.TabPercurso.Controls.Add(Me.AreaDocente_MenuPercurso1)
        Me.TabPercurso.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabPercurso.Location = New System.Drawing.Point(0, 0)
        Me.TabPercurso.Name = "TabPercurso"
        Me.TabPercurso.Size = New System.Drawing.Size(100, 100)
        Me.TabPercurso.TabIndex = 2
        Me.TabPercurso.Text = "Percurso"
        '
        'AreaDocente_MenuPercurso1
        '
        Me.AreaDocente_MenuPercurso1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.AreaDocente_MenuPercurso1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.AreaDocente_MenuPercurso1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AreaDocente_MenuPercurso1.ForeColor = System.Drawing.Color.Gray
        Me.AreaDocente_MenuPercurso1.Location = New System.Drawing.Point(0, 0)
        Me.AreaDocente_MenuPercurso1.Name = "AreaDocente_MenuPercurso1"
        Me.AreaDocente_MenuPercurso1.Size = New System.Drawing.Size(992, 365)
        Me.AreaDocente_MenuPercurso1.TabIndex = 0
        '
        'TabAgenda
        '
        Me.TabAgenda.BackColor = System.Drawing.Color.White
        Me.TabAgenda.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.TabAgenda.Controls.Add(Me.MenuAgenda1)
        Me.TabAgenda.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabAgenda.Location = New System.Drawing.Point(0, 0)
        Me.TabAgenda.Name = "TabAgenda"
        Me.TabAgenda.Size = New System.Drawing.Size(992, 365)
        Me.TabAgenda.TabIndex = 3
        Me.TabAgenda.Text = "Agenda"
        '
        'MenuAgenda1
        '
        Me.MenuAgenda1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuAgenda1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MenuAgenda1.IDDisciplina = 0
        Me.MenuAgenda1.IDProfessor = 0
        Me.MenuAgenda1.IDTurma = 0
        Me.MenuAgenda1.Location = New System.Drawing.Point(0, 0)
        Me.MenuAgenda1.Name = "MenuAgenda1"
        Me.MenuAgenda1.Size = New System.Drawing.Size(992, 365)
        Me.MenuAgenda1.TabIndex = 0
        '
        'MenuAvaliacoes
        '
        Me.Controls.Add(Me.TabAvaliacoes)
        Me.Size = New System.Drawing.Size(1000, 391)
        CType(Me.TabAvaliacoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabAvaliacoes.ResumeLayout(False)
        Me.TabClassificacoes.ResumeLayout(False)
        Me.TabClassificacoesDT.ResumeLayout(False)
        Me.TabPercurso.ResumeLayout(False)
        Me.TabAgenda.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabAvaliacoes As Gizmox.WebGUI.Forms.TabControl
    Friend WithEvents TabClassificacoes As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents TabAgenda As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents MenuClassificacoes1 As MenuClassificacoes
    Friend WithEvents MenuAgenda1 As MenuAgenda
    Friend WithEvents TabPercurso As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents AreaDocente_MenuPercurso1 As AreaDocente_MenuPercurso
    Friend WithEvents TabClassificacoesDT As Gizmox.WebGUI.Forms.TabPage
    Friend WithEvents MenuAvaliacaoDT1 As MenuAvaliacaoDT

End Class
