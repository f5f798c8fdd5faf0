<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AlunoSeleccionado
    Inherits GalmelioMais.Core.Web.UserControlBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Gizmox Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Gizmox Designer
    'It can be modified using the Gizmox Designer.  
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.Foto1 = New Gizmox.WebGUI.Forms.PictureBox()
        Me.txtNomeAluno = New Gizmox.WebGUI.Forms.Label()
        Me.LblProcesso = New Gizmox.WebGUI.Forms.Label()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 226.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 142.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 6.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Foto1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNomeAluno, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblProcesso, 2, 1)
        Me.TableLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 44.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(322, 94)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'Foto1
        '
        Me.Foto1.BackColor = System.Drawing.Color.Transparent
        Me.Foto1.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.None
        Me.Foto1.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.White)
        Me.Foto1.ForeColor = System.Drawing.Color.White
        Me.Foto1.Location = New System.Drawing.Point(8, 8)
        Me.Foto1.Name = "Foto1"
        Me.TableLayoutPanel1.SetRowSpan(Me.Foto1, 3)
        Me.Foto1.Size = New System.Drawing.Size(76, 72)
        Me.Foto1.TabIndex = 0
        '
        'txtNomeAluno
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtNomeAluno, 3)
        Me.txtNomeAluno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeAluno.ForeColor = System.Drawing.Color.White
        Me.txtNomeAluno.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.txtNomeAluno.Location = New System.Drawing.Point(90, 34)
        Me.txtNomeAluno.Name = "txtNomeAluno"
        Me.TableLayoutPanel1.SetRowSpan(Me.txtNomeAluno, 2)
        Me.txtNomeAluno.Size = New System.Drawing.Size(223, 46)
        Me.txtNomeAluno.TabIndex = 0
        '
        'LblProcesso
        '
        Me.LblProcesso.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcesso.Location = New System.Drawing.Point(90, 8)
        Me.LblProcesso.Name = "LblProcesso"
        Me.LblProcesso.Size = New System.Drawing.Size(223, 23)
        Me.LblProcesso.TabIndex = 0
        Me.LblProcesso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AlunoSeleccionado
        '
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Size = New System.Drawing.Size(322, 94)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Foto1 As Gizmox.WebGUI.Forms.PictureBox
    Friend WithEvents txtNomeAluno As Gizmox.WebGUI.Forms.Label
    Friend WithEvents TableLayoutPanel1 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents LblProcesso As Gizmox.WebGUI.Forms.Label

End Class
