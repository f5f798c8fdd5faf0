<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuSumariosAulas
    Inherits Gizmox.WebGUI.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the WebGUI Form Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the WebGUI Form Designer
    ' It can be modified using the WebGUI Form Designer.  
    ' Do not modify it using the editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.MarcacaoFaltasPorAluno5 = New TelsaTra.MarcacaoFaltasPorAluno()
        Me.SeleccaoDisciplinaAulas5 = New TelsaTra.SeleccaoDisciplinaAulas()
        Me.RegistoSumarios5 = New TelsaTra.RegistoSumarios()
        Me.BarraImpressoes1 = New TelsaTra.BarraImpressoes()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 8
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 240.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 6.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 396.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 6.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 340.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.MarcacaoFaltasPorAluno5, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.SeleccaoDisciplinaAulas5, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.RegistoSumarios5, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.BarraImpressoes1, 0, 6)
        Me.TableLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 6.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1000, 391)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'MarcacaoFaltasPorAluno5
        '
        Me.MarcacaoFaltasPorAluno5.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MarcacaoFaltasPorAluno5.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.MarcacaoFaltasPorAluno5.Location = New System.Drawing.Point(654, 8)
        Me.MarcacaoFaltasPorAluno5.Name = "MarcacaoFaltasPorAluno5"
        Me.TableLayoutPanel1.SetRowSpan(Me.MarcacaoFaltasPorAluno5, 4)
        Me.MarcacaoFaltasPorAluno5.Size = New System.Drawing.Size(340, 356)
        Me.MarcacaoFaltasPorAluno5.TabIndex = 0
        '
        'SeleccaoDisciplinaAulas5
        '
        Me.SeleccaoDisciplinaAulas5.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.SeleccaoDisciplinaAulas5.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.SeleccaoDisciplinaAulas5.Location = New System.Drawing.Point(8, 8)
        Me.SeleccaoDisciplinaAulas5.Name = "SeleccaoDisciplinaAulas5"
        Me.TableLayoutPanel1.SetRowSpan(Me.SeleccaoDisciplinaAulas5, 4)
        Me.SeleccaoDisciplinaAulas5.Size = New System.Drawing.Size(240, 356)
        Me.SeleccaoDisciplinaAulas5.TabIndex = 0
        '
        'RegistoSumarios5
        '
        Me.RegistoSumarios5.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.RegistoSumarios5.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.RegistoSumarios5.Location = New System.Drawing.Point(253, 8)
        Me.RegistoSumarios5.Name = "RegistoSumarios5"
        Me.TableLayoutPanel1.SetRowSpan(Me.RegistoSumarios5, 4)
        Me.RegistoSumarios5.Size = New System.Drawing.Size(396, 356)
        Me.RegistoSumarios5.TabIndex = 0
        '
        'BarraImpressoes1
        '
        Me.BarraImpressoes1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.TableLayoutPanel1.SetColumnSpan(Me.BarraImpressoes1, 8)
        Me.BarraImpressoes1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoes1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.BarraImpressoes1.Location = New System.Drawing.Point(0, 367)
        Me.BarraImpressoes1.Name = "BarraImpressoes1"
        Me.BarraImpressoes1.Size = New System.Drawing.Size(1000, 24)
        Me.BarraImpressoes1.TabIndex = 0
        '
        'MenuSumariosAulas
        '
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Location = New System.Drawing.Point(15, 15)
        Me.Size = New System.Drawing.Size(1000, 391)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents MarcacaoFaltasPorAluno5 As TelsaTra.MarcacaoFaltasPorAluno
    Friend WithEvents SeleccaoDisciplinaAulas5 As TelsaTra.SeleccaoDisciplinaAulas
    Friend WithEvents RegistoSumarios5 As TelsaTra.RegistoSumarios
    Friend WithEvents BarraImpressoes1 As TelsaTra.BarraImpressoes

End Class
