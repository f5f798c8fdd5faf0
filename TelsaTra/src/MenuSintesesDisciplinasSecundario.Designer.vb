<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuSintesesDisciplinasSecundario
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
        Me.Panel1 = New Gizmox.WebGUI.Forms.Panel()
        Me.TabSintesesDisciplinasPorPeriodo1 = New TelsaTra.TabSintesesDisciplinasPorPeriodoSecundario()
        Me.Panel2 = New Gizmox.WebGUI.Forms.Panel()
        Me.Splitter1 = New Gizmox.WebGUI.Forms.Splitter()
        Me.lblPeriodo_Nivel = New Gizmox.WebGUI.Forms.Label()
        Me.lblDisciplina = New Gizmox.WebGUI.Forms.Label()
        Me.SeleccionarAlunoSintesesSecundario1 = New TelsaTra.SeleccionarAlunoSintesesSecundario()
        Me.BarraImpressoesBasico1 = New TelsaTra.BarraImpressoes()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 322.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 3.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 657.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.SeleccionarAlunoSintesesSecundario1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.BarraImpressoesBasico1, 0, 3)
        Me.TableLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 6.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(992, 365)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.Panel1.Controls.Add(Me.TabSintesesDisciplinasPorPeriodo1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(333, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(651, 323)
        Me.Panel1.TabIndex = 0
        '
        'TabSintesesDisciplinasPorPeriodo1
        '
        Me.TabSintesesDisciplinasPorPeriodo1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.TabSintesesDisciplinasPorPeriodo1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.TabSintesesDisciplinasPorPeriodo1.Location = New System.Drawing.Point(0, 55)
        Me.TabSintesesDisciplinasPorPeriodo1.Name = "TabSintesesDisciplinasPorPeriodo1"
        Me.TabSintesesDisciplinasPorPeriodo1.Size = New System.Drawing.Size(651, 268)
        Me.TabSintesesDisciplinasPorPeriodo1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.Panel2.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.Panel2.Controls.Add(Me.Splitter1)
        Me.Panel2.Controls.Add(Me.lblPeriodo_Nivel)
        Me.Panel2.Controls.Add(Me.lblDisciplina)
        Me.Panel2.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(651, 55)
        Me.Panel2.TabIndex = 0
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.White
        Me.Splitter1.Dock = Gizmox.WebGUI.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 52)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(651, 3)
        Me.Splitter1.TabIndex = 4
        Me.Splitter1.TabStop = False
        '
        'lblPeriodo_Nivel
        '
        Me.lblPeriodo_Nivel.ForeColor = System.Drawing.Color.White
        Me.lblPeriodo_Nivel.Location = New System.Drawing.Point(58, 26)
        Me.lblPeriodo_Nivel.Name = "lblPeriodo_Nivel"
        Me.lblPeriodo_Nivel.Size = New System.Drawing.Size(534, 23)
        Me.lblPeriodo_Nivel.TabIndex = 3
        Me.lblPeriodo_Nivel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDisciplina
        '
        Me.lblDisciplina.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisciplina.ForeColor = System.Drawing.Color.White
        Me.lblDisciplina.Location = New System.Drawing.Point(58, 5)
        Me.lblDisciplina.Name = "lblDisciplina"
        Me.lblDisciplina.Size = New System.Drawing.Size(534, 23)
        Me.lblDisciplina.TabIndex = 2
        Me.lblDisciplina.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SeleccionarAlunoSintesesSecundario1
        '
        Me.SeleccionarAlunoSintesesSecundario1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.SeleccionarAlunoSintesesSecundario1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.SeleccionarAlunoSintesesSecundario1.Location = New System.Drawing.Point(8, 8)
        Me.SeleccionarAlunoSintesesSecundario1.Name = "SeleccionarAlunoSintesesSecundario1"
        Me.SeleccionarAlunoSintesesSecundario1.Size = New System.Drawing.Size(316, 323)
        Me.SeleccionarAlunoSintesesSecundario1.TabIndex = 0
        '
        'BarraImpressoesBasico1
        '
        Me.BarraImpressoesBasico1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.TableLayoutPanel1.SetColumnSpan(Me.BarraImpressoesBasico1, 5)
        Me.BarraImpressoesBasico1.CustomTemplate = "BarraImpressao"
        Me.BarraImpressoesBasico1.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill
        Me.BarraImpressoesBasico1.Location = New System.Drawing.Point(3, 348)
        Me.BarraImpressoesBasico1.Name = "BarraImpressoesBasico1"
        Me.BarraImpressoesBasico1.Size = New System.Drawing.Size(1000, 23)
        Me.BarraImpressoesBasico1.TabIndex = 0
        '
        'MenuSintesesDisciplinasSecundario
        '
        Me.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.Solid
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Size = New System.Drawing.Size(992, 365)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents Panel2 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents lblPeriodo_Nivel As Gizmox.WebGUI.Forms.Label
    Friend WithEvents lblDisciplina As Gizmox.WebGUI.Forms.Label
    Friend WithEvents Splitter1 As Gizmox.WebGUI.Forms.Splitter
    Friend WithEvents SeleccionarAlunoSintesesSecundario1 As SeleccionarAlunoSintesesSecundario
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents BarraImpressoesBasico1 As BarraImpressoes
    Friend WithEvents TabSintesesDisciplinasPorPeriodo1 As TabSintesesDisciplinasPorPeriodoSecundario

End Class
