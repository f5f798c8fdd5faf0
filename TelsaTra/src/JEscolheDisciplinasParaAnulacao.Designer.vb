<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JEscolheDisciplinasParaAnulacao
    Inherits GalmelioMais.Core.Web.FormBase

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
        Me.DGDisciplinas = New Gizmox.WebGUI.Forms.DataGridView()
        Me.BtImprimir = New Gizmox.WebGUI.Forms.Button()
        Me.SuspendLayout()
        '
        'DGDisciplinas
        '
        Me.DGDisciplinas.AllowUserToAddRows = False
        Me.DGDisciplinas.AllowUserToDeleteRows = False
        Me.DGDisciplinas.RowHeadersVisible = False
        Me.DGDisciplinas.ReadOnly = True
        Me.DGDisciplinas.Location = New System.Drawing.Point(10, 10)
        Me.DGDisciplinas.Size = New System.Drawing.Size(495, 285)
        Me.DGDisciplinas.Name = "DGDisciplinas"
        '
        'BtImprimir
        '
        Me.BtImprimir.Location = New System.Drawing.Point(405, 305)
        Me.BtImprimir.Size = New System.Drawing.Size(100, 21)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Text = "Imprimir"
        '
        'JEscolheDisciplinasParaAnulacao
        '
        Me.Controls.Add(Me.BtImprimir)
        Me.Controls.Add(Me.DGDisciplinas)
        Me.Size = New System.Drawing.Size(520, 340)
        Me.Text = "Disciplinas a Anular"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DGDisciplinas As Gizmox.WebGUI.Forms.DataGridView
    Friend WithEvents BtImprimir As Gizmox.WebGUI.Forms.Button
End Class
