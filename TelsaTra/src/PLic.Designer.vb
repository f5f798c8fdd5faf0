<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PLic
    Inherits GalmelioMais.Core.Web.UserControlBase

    'Requerido por Object Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btPLic As Gizmox.WebGUI.Forms.Button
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
        Me.btPLic = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.SuspendLayout()
        '
        'btPLic
        '
        Me.btPLic.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.btPLic.CustomStyle = "F"
        Me.btPLic.CustomTemplate = "BtReport_Style"
        Me.btPLic.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.btPLic.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.btPLic.ForeColor = System.Drawing.Color.White
        Me.btPLic.Location = New System.Drawing.Point(0, 0)
        Me.btPLic.Name = "btPLic"
        Me.btPLic.Size = New System.Drawing.Size(40, 25)
        Me.btPLic.TabIndex = 0
        Me.btPLic.Text = "Lic."
        Me.ToolTip1.SetToolTip(Me.btPLic, "Imprimir Pedido de Licenciamento")
        '
        'PLic
        '
        Me.Controls.Add(Me.btPLic)
        Me.Size = New System.Drawing.Size(40, 25)
        Me.ResumeLayout(False)

    End Sub

End Class
