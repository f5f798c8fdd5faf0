<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuSumariosAulasConjuntas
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
        Me.SeleccaoDisciplinaAulas1 = New TelsaTra.SeleccaoDisciplinaAulas()
        Me.MarcacaoFaltasPorAlunoAC1 = New TelsaTra.MarcacaoFaltasPorAlunoAC()
        Me.RegistoSumariosAC1 = New TelsaTra.RegistoSumariosAC()
        Me.SuspendLayout()
        '
        'SeleccaoDisciplinaAulas1
        '
        Me.SeleccaoDisciplinaAulas1.Dock = Gizmox.WebGUI.Forms.DockStyle.Left
        Me.SeleccaoDisciplinaAulas1.Size = New System.Drawing.Size(240, 365)
        Me.SeleccaoDisciplinaAulas1.Name = "SeleccaoDisciplinaAulas1"
        '
        'MarcacaoFaltasPorAlunoAC1
        '
        Me.MarcacaoFaltasPorAlunoAC1.Dock = Gizmox.WebGUI.Forms.DockStyle.Right
        Me.MarcacaoFaltasPorAlunoAC1.Size = New System.Drawing.Size(330, 365)
        Me.MarcacaoFaltasPorAlunoAC1.Name = "MarcacaoFaltasPorAlunoAC1"
        '
        'RegistoSumariosAC1
        '
        Me.RegistoSumariosAC1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.RegistoSumariosAC1.Name = "RegistoSumariosAC1"
        '
        'MenuSumariosAulasConjuntas
        '
        Me.Controls.Add(Me.RegistoSumariosAC1)
        Me.Controls.Add(Me.MarcacaoFaltasPorAlunoAC1)
        Me.Controls.Add(Me.SeleccaoDisciplinaAulas1)
        Me.Size = New System.Drawing.Size(992, 365)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SeleccaoDisciplinaAulas1 As TelsaTra.SeleccaoDisciplinaAulas
    Friend WithEvents MarcacaoFaltasPorAlunoAC1 As TelsaTra.MarcacaoFaltasPorAlunoAC
    Friend WithEvents RegistoSumariosAC1 As TelsaTra.RegistoSumariosAC
End Class
