<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuClassificacoes
    Inherits Gizmox.WebGUI.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the UserControl Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the UserControl Designer
    'It can be modified using the UserControl Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SeleccaoModulo5 = New TelsaTra.SeleccaoModulo()
        Me.BarraImpressoes1 = New TelsaTra.BarraImpressoes()
        Me.SuspendLayout()
        '
        'SeleccaoModulo5
        '
        Me.SeleccaoModulo5.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.SeleccaoModulo5.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.SeleccaoModulo5.Location = New System.Drawing.Point(0, 0)
        Me.SeleccaoModulo5.Name = "SeleccaoModulo5"
        Me.SeleccaoModulo5.Size = New System.Drawing.Size(1000, 368)
        Me.SeleccaoModulo5.TabIndex = 0
        '
        'BarraImpressoes1
        '
        Me.BarraImpressoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.BarraImpressoes1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.BarraImpressoes1.Location = New System.Drawing.Point(0, 368)
        Me.BarraImpressoes1.Name = "BarraImpressoes1"
        Me.BarraImpressoes1.Size = New System.Drawing.Size(1000, 23)
        Me.BarraImpressoes1.TabIndex = 1
        '
        'MenuClassificacoes
        '
        Me.Controls.Add(Me.SeleccaoModulo5)
        Me.Controls.Add(Me.BarraImpressoes1)
        Me.Size = New System.Drawing.Size(1000, 391)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SeleccaoModulo5 As SeleccaoModulo
    Friend WithEvents BarraImpressoes1 As BarraImpressoes
End Class
