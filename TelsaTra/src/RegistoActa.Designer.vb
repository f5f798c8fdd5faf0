Imports Gizmox.WebGUI.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegistoActa
    Inherits Gizmox.WebGUI.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.Acta2 = New TelsaTra.Acta()
        Me.OrdemTrabalhos2 = New TelsaTra.OrdemTrabalhos()
        Me.OutrosElementosActa2 = New TelsaTra.OutrosElementosActa()
        Me.ElementosPrincipaisActa2 = New TelsaTra.ElementosPrincipaisActa()
        Me.Acta1 = New TelsaTra.Acta()
        Me.OrdemTrabalhos1 = New TelsaTra.OrdemTrabalhos()
        Me.OutrosElementosActa1 = New TelsaTra.OutrosElementosActa()
        Me.ElementosPrincipaisActa1 = New TelsaTra.ElementosPrincipaisActa()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.TableLayoutPanel1.CellBorderStyle = Gizmox.WebGUI.Forms.TableLayoutPanelCellBorderStyle.None
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 350.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 250.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Acta2, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.OrdemTrabalhos2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OutrosElementosActa2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ElementosPrincipaisActa2, 0, 0)
        Me.TableLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TableLayoutPanel1.GrowStyle = Gizmox.WebGUI.Forms.TableLayoutPanelGrowStyle.AddRows
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 66.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 124.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(608, 356)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Acta2
        '
        Me.Acta2.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.TableLayoutPanel1.SetColumnSpan(Me.Acta2, 3)
        Me.Acta2.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Acta2.Location = New System.Drawing.Point(3, 229)
        Me.Acta2.Name = "Acta2"
        Me.Acta2.Size = New System.Drawing.Size(602, 124)
        Me.Acta2.TabIndex = 0
        '
        'OrdemTrabalhos2
        '
        Me.OrdemTrabalhos2.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.OrdemTrabalhos2.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.OrdemTrabalhos2.Location = New System.Drawing.Point(361, 3)
        Me.OrdemTrabalhos2.Name = "OrdemTrabalhos2"
        Me.TableLayoutPanel1.SetRowSpan(Me.OrdemTrabalhos2, 3)
        Me.OrdemTrabalhos2.Size = New System.Drawing.Size(244, 215)
        Me.OrdemTrabalhos2.TabIndex = 0
        '
        'OutrosElementosActa2
        '
        Me.OutrosElementosActa2.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.OutrosElementosActa2.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.OutrosElementosActa2.Location = New System.Drawing.Point(3, 74)
        Me.OutrosElementosActa2.Name = "OutrosElementosActa2"
        Me.OutrosElementosActa2.Size = New System.Drawing.Size(344, 144)
        Me.OutrosElementosActa2.TabIndex = 0
        '
        'ElementosPrincipaisActa2
        '
        Me.ElementosPrincipaisActa2.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.ElementosPrincipaisActa2.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.ElementosPrincipaisActa2.Location = New System.Drawing.Point(3, 3)
        Me.ElementosPrincipaisActa2.Name = "ElementosPrincipaisActa2"
        Me.ElementosPrincipaisActa2.Size = New System.Drawing.Size(344, 60)
        Me.ElementosPrincipaisActa2.TabIndex = 0
        '
        'Acta1
        '
        Me.Acta1.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.Acta1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Acta1.Location = New System.Drawing.Point(3, 219)
        Me.Acta1.Name = "Acta1"
        Me.Acta1.Size = New System.Drawing.Size(594, 124)
        Me.Acta1.TabIndex = 0
        '
        'OrdemTrabalhos1
        '
        Me.OrdemTrabalhos1.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.OrdemTrabalhos1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.OrdemTrabalhos1.Location = New System.Drawing.Point(353, 3)
        Me.OrdemTrabalhos1.Name = "OrdemTrabalhos1"
        Me.OrdemTrabalhos1.Size = New System.Drawing.Size(244, 210)
        Me.OrdemTrabalhos1.TabIndex = 0
        '
        'OutrosElementosActa1
        '
        Me.OutrosElementosActa1.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.OutrosElementosActa1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.OutrosElementosActa1.Location = New System.Drawing.Point(3, 69)
        Me.OutrosElementosActa1.Name = "OutrosElementosActa1"
        Me.OutrosElementosActa1.Size = New System.Drawing.Size(344, 144)
        Me.OutrosElementosActa1.TabIndex = 0
        '
        'ElementosPrincipaisActa1
        '
        Me.ElementosPrincipaisActa1.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.ElementosPrincipaisActa1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.ElementosPrincipaisActa1.Location = New System.Drawing.Point(3, 3)
        Me.ElementosPrincipaisActa1.Name = "ElementosPrincipaisActa1"
        Me.ElementosPrincipaisActa1.Size = New System.Drawing.Size(344, 60)
        Me.ElementosPrincipaisActa1.TabIndex = 0
        '
        'RegistoActa
        '
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Size = New System.Drawing.Size(608, 356)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents Acta1 As TelsaTra.Acta
    Friend WithEvents OrdemTrabalhos1 As TelsaTra.OrdemTrabalhos
    Friend WithEvents OutrosElementosActa1 As TelsaTra.OutrosElementosActa
    Friend WithEvents ElementosPrincipaisActa1 As TelsaTra.ElementosPrincipaisActa
    Friend WithEvents Acta2 As TelsaTra.Acta
    Friend WithEvents OrdemTrabalhos2 As TelsaTra.OrdemTrabalhos
    Friend WithEvents OutrosElementosActa2 As TelsaTra.OutrosElementosActa
    Friend WithEvents ElementosPrincipaisActa2 As TelsaTra.ElementosPrincipaisActa

End Class
