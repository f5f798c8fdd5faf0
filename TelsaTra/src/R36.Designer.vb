<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class R36
    Inherits GalmelioMais.Core.Web.UserControlBase

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btPrint = New Gizmox.WebGUI.Forms.Button()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.SuspendLayout()
        '
        'btPrint
        '
        Me.btPrint.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.btPrint.CustomStyle = "F"
        Me.btPrint.CustomTemplate = "BtReport_Style"
        Me.btPrint.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.btPrint.FlatStyle = Gizmox.WebGUI.Forms.FlatStyle.Flat
        Me.btPrint.ForeColor = System.Drawing.Color.White
        Me.btPrint.Location = New System.Drawing.Point(0, 0)
        Me.btPrint.Name = "btPrint"
        Me.btPrint.Size = New System.Drawing.Size(40, 25)
        Me.btPrint.TabIndex = 0
        Me.btPrint.Text = "R36"
        Me.ToolTip1.SetToolTip(Me.btPrint, "Requerimento de Anulação de Matricula por Disciplina")
        '
        'R36
        '
        Me.Controls.Add(Me.btPrint)
        Me.Size = New System.Drawing.Size(40, 25)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents btPrint As Gizmox.WebGUI.Forms.Button
    Private WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip

End Class
