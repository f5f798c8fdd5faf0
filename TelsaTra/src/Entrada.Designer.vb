<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Entrada
    Inherits GalmelioMais.Core.Web.UserControlBase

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

    'NOTE: The following procedure is required by the WebGUI Form Designer
    'It can be modified using the WebGUI Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblNomeEscola = New Gizmox.WebGUI.Forms.Label()
        Me.TableLayoutPanel1 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.Panel1 = New Gizmox.WebGUI.Forms.Panel()
        Me.PbLogo = New Gizmox.WebGUI.Forms.PictureBox()
        Me.LblAnoLetivo = New Gizmox.WebGUI.Forms.Label()
        Me.MenuProfessor3 = New TelsaTra.MenuProfessor()
        Me.EntradaProfessor5 = New TelsaTra.EntradaProfessor()
        Me.AlunoSeleccionado5 = New TelsaTra.AlunoSeleccionado()
        Me.Panel1.SuspendLayout()
        CType(Me.PbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblNomeEscola
        '
        Me.LblNomeEscola.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNomeEscola.ForeColor = System.Drawing.Color.White
        Me.LblNomeEscola.Location = New System.Drawing.Point(0, 53)
        Me.LblNomeEscola.Margin = New Gizmox.WebGUI.Forms.Padding(10, 0, 0, 0)
        Me.LblNomeEscola.Name = "LblNomeEscola"
        Me.LblNomeEscola.Size = New System.Drawing.Size(399, 22)
        Me.LblNomeEscola.TabIndex = 1
        Me.LblNomeEscola.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 40.06531!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 32.39407!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 27.54062!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.MenuProfessor3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.EntradaProfessor5, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.AlunoSeleccionado5, 1, 0)
        Me.TableLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 89.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 42.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1000, 131)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PbLogo)
        Me.Panel1.Controls.Add(Me.LblAnoLetivo)
        Me.Panel1.Controls.Add(Me.LblNomeEscola)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(399, 89)
        Me.Panel1.TabIndex = 0
        '
        'PbLogo
        '
        Me.PbLogo.Location = New System.Drawing.Point(0, 0)
        Me.PbLogo.Margin = New Gizmox.WebGUI.Forms.Padding(5, 5, 0, 0)
        Me.PbLogo.Name = "PbLogo"
        Me.PbLogo.Size = New System.Drawing.Size(295, 50)
        Me.PbLogo.TabIndex = 0
        Me.PbLogo.TabStop = False
        '
        'LblAnoLetivo
        '
        Me.LblAnoLetivo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnoLetivo.ForeColor = System.Drawing.Color.White
        Me.LblAnoLetivo.Location = New System.Drawing.Point(1, 73)
        Me.LblAnoLetivo.Margin = New Gizmox.WebGUI.Forms.Padding(10, 0, 0, 0)
        Me.LblAnoLetivo.Name = "LblAnoLetivo"
        Me.LblAnoLetivo.Size = New System.Drawing.Size(376, 19)
        Me.LblAnoLetivo.TabIndex = 2
        '
        'MenuProfessor3
        '
        Me.MenuProfessor3.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.MenuProfessor3.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.SetColumnSpan(Me.MenuProfessor3, 3)
        Me.MenuProfessor3.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.MenuProfessor3.Location = New System.Drawing.Point(0, 89)
        Me.MenuProfessor3.Name = "MenuProfessor3"
        Me.MenuProfessor3.Size = New System.Drawing.Size(1000, 42)
        Me.MenuProfessor3.TabIndex = 0
        '
        'EntradaProfessor5
        '
        Me.EntradaProfessor5.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.EntradaProfessor5.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.EntradaProfessor5.IDProfessorFinal = 0
        Me.EntradaProfessor5.Location = New System.Drawing.Point(723, 0)
        Me.EntradaProfessor5.Name = "EntradaProfessor5"
        Me.EntradaProfessor5.NomeProfessorFinal = Nothing
        Me.EntradaProfessor5.Size = New System.Drawing.Size(277, 83)
        Me.EntradaProfessor5.TabIndex = 0
        '
        'AlunoSeleccionado5
        '
        Me.AlunoSeleccionado5.Aluno_Entidade = Nothing
        Me.AlunoSeleccionado5.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.AlunoSeleccionado5.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.AlunoSeleccionado5.Location = New System.Drawing.Point(401, 0)
        Me.AlunoSeleccionado5.Name = "AlunoSeleccionado5"
        Me.AlunoSeleccionado5.Size = New System.Drawing.Size(322, 83)
        Me.AlunoSeleccionado5.TabIndex = 0
        Me.AlunoSeleccionado5.Visible = False
        '
        'Entrada
        '
        Me.BackgroundImageLayout = Gizmox.WebGUI.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.CustomTemplate = "Header"
        Me.Size = New System.Drawing.Size(1000, 131)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AlunoSeleccionado5 As AlunoSeleccionado
    Friend WithEvents EntradaProfessor5 As EntradaProfessor
    Friend WithEvents TableLayoutPanel1 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents MenuProfessor3 As MenuProfessor
    Friend WithEvents Panel1 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents PbLogo As Gizmox.WebGUI.Forms.PictureBox
    Friend WithEvents LblAnoLetivo As Gizmox.WebGUI.Forms.Label
    Friend WithEvents LblNomeEscola As Gizmox.WebGUI.Forms.Label
End Class
