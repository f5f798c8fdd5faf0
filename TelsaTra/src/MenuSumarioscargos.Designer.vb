<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuSumarioscargos
    Inherits GalmelioMais.Core.Web.UserControlBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Web Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Web Form Designer
    'It can be modified using the Web Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.SeleccaoCargo2 = New TelsaTra.SeleccaoCargo()
        Me.RegistoSumarioCargo2 = New TelsaTra.RegistoSumarioCargo()
        Me.BarraImpressoes1 = New TelsaTra.BarraImpressoes()
        Me.SeleccaoCargo1 = New TelsaTra.SeleccaoCargo()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 400.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 18.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 570.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 1.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.SeleccaoCargo2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.RegistoSumarioCargo2, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.BarraImpressoes1, 0, 6)
        Me.TableLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 6.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 23.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1000, 391)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'SeleccaoCargo2
        '
        Me.SeleccaoCargo2.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnableAllowFocusChange
        Me.SeleccaoCargo2.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.SeleccaoCargo2.Location = New System.Drawing.Point(5, 94)
        Me.SeleccaoCargo2.Name = "SeleccaoCargo2"
        Me.TableLayoutPanel1.SetRowSpan(Me.SeleccaoCargo2, 2)
        Me.SeleccaoCargo2.Size = New System.Drawing.Size(400, 178)
        Me.SeleccaoCargo2.TabIndex = 0
        '
        'RegistoSumarioCargo2
        '
        Me.RegistoSumarioCargo2.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnableAllowFocusChange
        Me.RegistoSumarioCargo2.Cargo = Nothing
        Me.RegistoSumarioCargo2.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.RegistoSumarioCargo2.FK_Professor = 0
        Me.RegistoSumarioCargo2.idCargo = 0
        Me.RegistoSumarioCargo2.idTurma = 0
        Me.RegistoSumarioCargo2.Location = New System.Drawing.Point(426, 8)
        Me.RegistoSumarioCargo2.Name = "RegistoSumarioCargo2"
        Me.RegistoSumarioCargo2.Professor = Nothing
        Me.TableLayoutPanel1.SetRowSpan(Me.RegistoSumarioCargo2, 4)
        Me.RegistoSumarioCargo2.Size = New System.Drawing.Size(570, 356)
        Me.RegistoSumarioCargo2.TabIndex = 0
        '
        'BarraImpressoes1
        '
        Me.BarraImpressoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnableAllowFocusChange
        Me.TableLayoutPanel1.SetColumnSpan(Me.BarraImpressoes1, 6)
        Me.BarraImpressoes1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.BarraImpressoes1.Location = New System.Drawing.Point(0, 367)
        Me.BarraImpressoes1.Name = "BarraImpressoes1"
        Me.BarraImpressoes1.Size = New System.Drawing.Size(1000, 24)
        Me.BarraImpressoes1.TabIndex = 0
        '
        'SeleccaoCargo1
        '
        Me.SeleccaoCargo1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnableAllowFocusChange
        Me.SeleccaoCargo1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.SeleccaoCargo1.Location = New System.Drawing.Point(8, 96)
        Me.SeleccaoCargo1.Name = "SeleccaoCargo1"
        Me.SeleccaoCargo1.Size = New System.Drawing.Size(234, 170)
        Me.SeleccaoCargo1.TabIndex = 0
        '
        'MenuSumarioscargos
        '
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Size = New System.Drawing.Size(1000, 391)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents SeleccaoCargo1 As TelsaTra.SeleccaoCargo
    Friend WithEvents SeleccaoCargo2 As TelsaTra.SeleccaoCargo
    Friend WithEvents RegistoSumarioCargo2 As TelsaTra.RegistoSumarioCargo
    Friend WithEvents BarraImpressoes1 As TelsaTra.BarraImpressoes

End Class
