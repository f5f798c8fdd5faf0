<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class R04
    Inherits GalmelioMais.Core.Web.UserControlBase

    'Gizmox UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If (disposing) AndAlso (Not components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by Gizmox UserControl and WAMS Designer
    Private components As System.ComponentModel.IContainer

    'Componentes IDE
    'Nota: o procedimento a seguir é necessário para WAMS Designer
    'Ele pode ser modificado usando o WAMS Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btRpt = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.SuspendLayout()
        '
        'btRpt
        '
        Me.btRpt.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.btRpt.CustomStyle = "F"
        Me.btRpt.CustomTemplate = "BtReport_Style"
        Me.btRpt.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.btRpt.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.btRpt.ForeColor = System.Drawing.Color.White
        Me.btRpt.Location = New System.Drawing.Point(0, 0)
        Me.btRpt.Name = "btRpt"
        Me.btRpt.Size = New System.Drawing.Size(40, 25)
        Me.btRpt.TabIndex = 0
        Me.btRpt.Text = "R04"
        Me.ToolTip1.SetToolTip(Me.btRpt, "Imprimir Registo de Sumários por Disciplina")
        '
        'R04
        '
        Me.Controls.Add(Me.btRpt)
        Me.Size = New System.Drawing.Size(40, 25)
        Me.ToolTip1.SetToolTip(Me, "Imprimir Registo de Sumários por Disciplina")
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btRpt As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip

End Class
