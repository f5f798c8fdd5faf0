<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuAgenda
    Inherits GalmelioMais.Core.Web.UserControlBase

#Region "Windows Form Designer generated code"

    Friend WithEvents BarraImpressoes1 As TelsaTra.BarraImpressoes

    'UserControl overrides dispose to clean up the component list.
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As Global.System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'BarraImpressoes1
        '
        Me.BarraImpressoes1 = New TelsaTra.BarraImpressoes()
        Me.BarraImpressoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.[Inherit]
        Me.BarraImpressoes1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.BarraImpressoes1.Location = New System.Drawing.Point(0, 365)
        Me.BarraImpressoes1.Name = "BarraImpressoes1"
        Me.BarraImpressoes1.Size = New System.Drawing.Size(1000, 25)
        Me.BarraImpressoes1.TabIndex = 0
        '
        'MenuAgenda
        '
        Me.Size = New System.Drawing.Size(998, 390)
        Me.Controls.Add(Me.BarraImpressoes1)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
