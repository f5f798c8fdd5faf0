<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class R03
    Inherits GalmelioMais.Core.Web.UserControlBase

    'Requerido por Object Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btRpt As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'OBSERVAÇÃO: O procedimento a seguir é necessário para o Object Designer
    'Pode ser modificado usando Object Designer.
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
        Me.btRpt.Text = "R03"
        Me.ToolTip1.SetToolTip(Me.btRpt, "Imprimir Registo de Sumários por Data")
        '
        'R03
        '
        Me.Controls.Add(Me.btRpt)
        Me.Size = New System.Drawing.Size(40, 25)
        Me.ResumeLayout(False)

    End Sub

End Class
