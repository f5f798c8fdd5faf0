<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JApagarHorario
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
        Me.lblDia = New Gizmox.WebGUI.Forms.Label()
        Me.cmbDia = New Gizmox.WebGUI.Forms.ComboBox()
        Me.rbDia = New Gizmox.WebGUI.Forms.RadioButton()
        Me.rbSemana = New Gizmox.WebGUI.Forms.RadioButton()
        Me.dtpAte = New Gizmox.WebGUI.Forms.DateTimePicker()
        Me.btApagar = New Gizmox.WebGUI.Forms.Button()
        Me.SuspendLayout()
        '
        'lblDia
        '
        Me.lblDia.Location = New System.Drawing.Point(10, 10)
        Me.lblDia.Size = New System.Drawing.Size(60, 20)
        Me.lblDia.Name = "lblDia"
        Me.lblDia.Text = "Dia:"
        '
        'cmbDia
        '
        Me.cmbDia.Location = New System.Drawing.Point(75, 10)
        Me.cmbDia.Size = New System.Drawing.Size(270, 21)
        Me.cmbDia.Name = "cmbDia"
        '
        'rbDia
        '
        Me.rbDia.Location = New System.Drawing.Point(10, 40)
        Me.rbDia.Size = New System.Drawing.Size(330, 20)
        Me.rbDia.Name = "rbDia"
        Me.rbDia.Text = "Apagar só este dia"
        Me.rbDia.Checked = True
        '
        'rbSemana
        '
        Me.rbSemana.Location = New System.Drawing.Point(10, 65)
        Me.rbSemana.Size = New System.Drawing.Size(200, 20)
        Me.rbSemana.Name = "rbSemana"
        Me.rbSemana.Text = "Apagar este dia da semana até"
        '
        'dtpAte
        '
        Me.dtpAte.Location = New System.Drawing.Point(215, 65)
        Me.dtpAte.Size = New System.Drawing.Size(130, 20)
        Me.dtpAte.Name = "dtpAte"
        '
        'btApagar
        '
        Me.btApagar.Location = New System.Drawing.Point(245, 105)
        Me.btApagar.Size = New System.Drawing.Size(100, 21)
        Me.btApagar.Name = "btApagar"
        Me.btApagar.Text = "Apagar"
        '
        'JApagarHorario
        '
        Me.Controls.Add(Me.btApagar)
        Me.Controls.Add(Me.dtpAte)
        Me.Controls.Add(Me.rbSemana)
        Me.Controls.Add(Me.rbDia)
        Me.Controls.Add(Me.cmbDia)
        Me.Controls.Add(Me.lblDia)
        Me.Size = New System.Drawing.Size(360, 170)
        Me.Text = "Apagar Horário"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblDia As Gizmox.WebGUI.Forms.Label
    Friend WithEvents cmbDia As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents rbDia As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents rbSemana As Gizmox.WebGUI.Forms.RadioButton
    Friend WithEvents dtpAte As Gizmox.WebGUI.Forms.DateTimePicker
    Friend WithEvents btApagar As Gizmox.WebGUI.Forms.Button
End Class
