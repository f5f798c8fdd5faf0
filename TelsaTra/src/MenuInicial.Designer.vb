Option Strict On
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuInicial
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuInicial))
        Me.SeleccaoAluno10 = New TelsaTra.SeleccaoAluno()
        Me.RegistoComportamento10 = New TelsaTra.RegistoComportamento()
        Me.MarcacaoFaltas10 = New TelsaTra.MarcacaoFaltas()
        Me.SeleccaoDisciplina10 = New TelsaTra.SeleccaoDisciplina()
        Me.SeleccaoProcessoDisciplinar2 = New TelsaTra.SeleccaoProcessoDisciplinar()
        Me.BarraImpressoes1 = New TelsaTra.BarraImpressoes()
        Dim TableLayoutPanel1 As Gizmox.WebGUI.Forms.TableLayoutPanel = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        TableLayoutPanel1.CellBorderStyle = Gizmox.WebGUI.Forms.TableLayoutPanelCellBorderStyle.None
        TableLayoutPanel1.ColumnCount = 5
        TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 325.0!))
        TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 7.5!))
        TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 430.0!))
        TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 7.5!))
        TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 226.0!))
        TableLayoutPanel1.Controls.Add(Me.SeleccaoAluno10, 0, 0)
        TableLayoutPanel1.Controls.Add(Me.RegistoComportamento10, 2, 2)
        TableLayoutPanel1.Controls.Add(Me.MarcacaoFaltas10, 4, 0)
        TableLayoutPanel1.Controls.Add(Me.SeleccaoDisciplina10, 2, 0)
        TableLayoutPanel1.Controls.Add(Me.SeleccaoProcessoDisciplinar2, 2, 4)
        TableLayoutPanel1.Controls.Add(Me.BarraImpressoes1, 0, 6)
        TableLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        TableLayoutPanel1.GrowStyle = Gizmox.WebGUI.Forms.TableLayoutPanelGrowStyle.AddRows
        TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 7
        TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 6.0!))
        TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 30.0!))
        TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 6.0!))
        TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 20.0!))
        TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 6.0!))
        TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        TableLayoutPanel1.Size = New System.Drawing.Size(1000, 391)
        TableLayoutPanel1.TabIndex = 0
        '
        'SeleccaoAluno10
        '
        Me.SeleccaoAluno10.Anolectivo = 0
        Me.SeleccaoAluno10.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.SeleccaoAluno10.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.GhostWhite)
        Me.SeleccaoAluno10.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.SeleccaoAluno10.IDDisciplina = 0
        Me.SeleccaoAluno10.IDOfertaTurno = 0
        Me.SeleccaoAluno10.IDProfessor = 0
        Me.SeleccaoAluno10.IDTurma = 0
        Me.SeleccaoAluno10.ListaAlunos_LimiteFaltas = Nothing
        Me.SeleccaoAluno10.Location = New System.Drawing.Point(3, 3)
        Me.SeleccaoAluno10.Name = "SeleccaoAluno10"
        Me.SeleccaoAluno10.Processo = 0
        TableLayoutPanel1.SetRowSpan(Me.SeleccaoAluno10, 5)
        Me.SeleccaoAluno10.Size = New System.Drawing.Size(319, 353)
        Me.SeleccaoAluno10.TabIndex = 0
        '
        'RegistoComportamento10
        '
        Me.RegistoComportamento10.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        TableLayoutPanel1.SetColumnSpan(Me.RegistoComportamento10, 3)
        Me.RegistoComportamento10.DirectorCurso = False
        Me.RegistoComportamento10.DirectorTurma = False
        Me.RegistoComportamento10.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.RegistoComportamento10.ID_Disciplina = 0
        Me.RegistoComportamento10.ID_Matricula = 0
        Me.RegistoComportamento10.ID_Professor = 0
        Me.RegistoComportamento10.Location = New System.Drawing.Point(336, 183)
        Me.RegistoComportamento10.Name = "RegistoComportamento10"
        Me.RegistoComportamento10.Size = New System.Drawing.Size(661, 98)
        Me.RegistoComportamento10.TabIndex = 0
        '
        'MarcacaoFaltas10
        '
        Me.MarcacaoFaltas10.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MarcacaoFaltas10.Data_Fim = New Date(CType(0, Long))
        Me.MarcacaoFaltas10.Data_Inicio = New Date(CType(0, Long))
        Me.MarcacaoFaltas10.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MarcacaoFaltas10.ID_Matricula = 0
        Me.MarcacaoFaltas10.IdDisciplina = 0
        Me.MarcacaoFaltas10.idProfessor = 0
        Me.MarcacaoFaltas10.idTurma = 0
        Me.MarcacaoFaltas10.Location = New System.Drawing.Point(774, 3)
        Me.MarcacaoFaltas10.Name = "MarcacaoFaltas10"
        Me.MarcacaoFaltas10.Size = New System.Drawing.Size(223, 168)
        Me.MarcacaoFaltas10.TabIndex = 0
        '
        'SeleccaoDisciplina10
        '
        Me.SeleccaoDisciplina10.AnoLectivo = Nothing
        Me.SeleccaoDisciplina10.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.SeleccaoDisciplina10.Dia_Limite = New Date(CType(0, Long))
        Me.SeleccaoDisciplina10.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.SeleccaoDisciplina10.ID_Aluno = 0
        Me.SeleccaoDisciplina10.ID_Matricula = 0
        Me.SeleccaoDisciplina10.id_Professor = 0
        Me.SeleccaoDisciplina10.ID_Turma = 0
        Me.SeleccaoDisciplina10.ListaAlunos_LimiteFaltas = Nothing
        Me.SeleccaoDisciplina10.Location = New System.Drawing.Point(336, 3)
        Me.SeleccaoDisciplina10.Name = "SeleccaoDisciplina10"
        Me.SeleccaoDisciplina10.Processo = 0
        Me.SeleccaoDisciplina10.Size = New System.Drawing.Size(424, 168)
        Me.SeleccaoDisciplina10.TabIndex = 0
        '
        'SeleccaoProcessoDisciplinar2
        '
        Me.SeleccaoProcessoDisciplinar2.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        TableLayoutPanel1.SetColumnSpan(Me.SeleccaoProcessoDisciplinar2, 3)
        Me.SeleccaoProcessoDisciplinar2.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.SeleccaoProcessoDisciplinar2.FK_Aluno = 0
        Me.SeleccaoProcessoDisciplinar2.FKMatricula = 0
        Me.SeleccaoProcessoDisciplinar2.FKTurma = 0
        Me.SeleccaoProcessoDisciplinar2.Location = New System.Drawing.Point(336, 293)
        Me.SeleccaoProcessoDisciplinar2.Name = "SeleccaoProcessoDisciplinar2"
        Me.SeleccaoProcessoDisciplinar2.ProcessoDisciplinarX = 0
        Me.SeleccaoProcessoDisciplinar2.Size = New System.Drawing.Size(661, 63)
        Me.SeleccaoProcessoDisciplinar2.TabIndex = 0
        '
        'BarraImpressoes1
        '
        Me.BarraImpressoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.BarraImpressoes1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes1.BackgroundImageLayout = Gizmox.WebGUI.Forms.ImageLayout.Stretch
        TableLayoutPanel1.SetColumnSpan(Me.BarraImpressoes1, 5)
        Me.BarraImpressoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.BarraImpressoes1.Location = New System.Drawing.Point(0, 365)
        Me.BarraImpressoes1.Name = "BarraImpressoes1"
        Me.BarraImpressoes1.Size = New System.Drawing.Size(1000, 26)
        Me.BarraImpressoes1.TabIndex = 0
        '
        'MenuInicial
        '
        Me.Controls.Add(TableLayoutPanel1)
        Me.Size = New System.Drawing.Size(1000, 391)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SeleccaoAluno10 As TelsaTra.SeleccaoAluno
    Friend WithEvents RegistoComportamento10 As TelsaTra.RegistoComportamento
    Friend WithEvents MarcacaoFaltas10 As TelsaTra.MarcacaoFaltas
    Friend WithEvents SeleccaoDisciplina10 As TelsaTra.SeleccaoDisciplina
    Friend WithEvents SeleccaoProcessoDisciplinar2 As TelsaTra.SeleccaoProcessoDisciplinar
    Friend WithEvents BarraImpressoes1 As TelsaTra.BarraImpressoes
End Class
