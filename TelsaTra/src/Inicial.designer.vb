<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Inicial
    Inherits GalmelioMais.Core.Web.FormBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()

        Dim Entrada2 As Gizmox.WebGUI.Forms.Label
        Dim Filtro_Ativo1 As FiltroGeral = New FiltroGeral()
        Me.Entrada1 = New TelsaTra.Entrada()
        Me.btColapsar = New Gizmox.WebGUI.Forms.Button()
        Me.PnlFooter = New Gizmox.WebGUI.Forms.Panel()
        Me.lblRevisao = New Gizmox.WebGUI.Forms.Label()
        Me.LblApoioCliente = New Gizmox.WebGUI.Forms.Label()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Me.PnlHeader1 = New Gizmox.WebGUI.Forms.Panel()
        Me.PnlHeader2 = New Gizmox.WebGUI.Forms.Panel()
        Me.TableLayoutPanel1 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Me.pnlContent = New Gizmox.WebGUI.Forms.Panel()
        Entrada2 = New Gizmox.WebGUI.Forms.Label()
        Me.PnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'Entrada2
        '
        Entrada2.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.Bottom
        Entrada2.ForeColor = System.Drawing.Color.Gainsboro
        Entrada2.Location = New System.Drawing.Point(321, 0)
        Entrada2.Name = "Label2"
        Entrada2.Size = New System.Drawing.Size(396, 20)
        Entrada2.TabIndex = 2
        Entrada2.Text = "Empresa Exemplo - Sistemas de Informação© 2015 - Todos os direitos reservados"
        Entrada2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Entrada1
        '
        Me.Entrada1.AutoValidate = Gizmox.WebGUI.Forms.AutoValidate.EnablePreventFocusChange
        Me.Entrada1.BackgroundImageLayout = Gizmox.WebGUI.Forms.ImageLayout.Stretch
        Me.Entrada1.CustomTemplate = "Header"
        Me.Entrada1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.Entrada1.Filtro_Alterado = Filtro_Ativo1
        Me.Entrada1.Location = New System.Drawing.Point(23, 10)
        Me.Entrada1.Name = "Entrada1"
        Me.Entrada1.Size = New System.Drawing.Size(1000, 131)
        Me.Entrada1.TabIndex = 0
        '
        'btColapsar
        '
        Me.btColapsar.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.Top
        Me.btColapsar.BackColor = System.Drawing.Color.White
        Me.btColapsar.Location = New System.Drawing.Point(23, 0)
        Me.btColapsar.Name = "btColapsar"
        Me.btColapsar.Size = New System.Drawing.Size(1000, 9)
        Me.btColapsar.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.btColapsar, "Mostrar/Ocultar Cabeçalho")
        '
        'PnlFooter
        '
        Me.PnlFooter.BorderStyle = CType(3, Gizmox.WebGUI.Forms.BorderStyle)
        Me.TableLayoutPanel1.SetColumnSpan(Me.PnlFooter, 3)
        Me.PnlFooter.Controls.Add(Entrada2)
        Me.PnlFooter.Controls.Add(Me.lblRevisao)
        Me.PnlFooter.Controls.Add(Me.LblApoioCliente)
        Me.PnlFooter.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.PnlFooter.Location = New System.Drawing.Point(0, 537)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(1046, 21)
        Me.PnlFooter.TabIndex = 4
        '
        'lblRevisao
        '
        Me.lblRevisao.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.Bottom
        Me.lblRevisao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRevisao.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblRevisao.Location = New System.Drawing.Point(23, 0)
        Me.lblRevisao.Name = "lblRevisao"
        Me.lblRevisao.Size = New System.Drawing.Size(298, 20)
        Me.lblRevisao.TabIndex = 1
        Me.lblRevisao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblApoioCliente
        '
        Me.LblApoioCliente.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.Bottom
        Me.LblApoioCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApoioCliente.ForeColor = System.Drawing.Color.Gainsboro
        Me.LblApoioCliente.Location = New System.Drawing.Point(718, 0)
        Me.LblApoioCliente.Margin = New Gizmox.WebGUI.Forms.Padding(1, 0, 0, 0)
        Me.LblApoioCliente.Name = "LblApoioCliente"
        Me.LblApoioCliente.Size = New System.Drawing.Size(305, 20)
        Me.LblApoioCliente.TabIndex = 0
        Me.LblApoioCliente.Text = "Apoio ao cliente: 200 000 000 | geral@suporte.example"
        Me.LblApoioCliente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlHeader1
        '
        Me.PnlHeader1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.PnlHeader1.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader1.Name = "PnlHeader1"
        Me.PnlHeader1.Size = New System.Drawing.Size(1046, 100)
        Me.PnlHeader1.TabIndex = 5
        '
        'PnlHeader2
        '
        Me.PnlHeader2.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.PnlHeader2.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader2.Name = "PnlHeader2"
        Me.PnlHeader2.Size = New System.Drawing.Size(1046, 100)
        Me.PnlHeader2.TabIndex = 5
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 1000.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btColapsar, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PnlFooter, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.PnlHeader1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Entrada1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PnlHeader2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlContent, 1, 2)
        Me.TableLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 131.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1046, 558)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'pnlContent
        '
        Me.pnlContent.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.pnlContent.Location = New System.Drawing.Point(23, 141)
        Me.pnlContent.Name = "pnlContent"
        Me.pnlContent.Size = New System.Drawing.Size(1000, 396)
        Me.pnlContent.TabIndex = 0
        '
        'Inicial
        '
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Size = New System.Drawing.Size(1046, 558)
        Me.Text = " TelsaTra"
        Me.PnlFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btColapsar As Gizmox.WebGUI.Forms.Button
    Friend WithEvents PnlFooter As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents Entrada1 As Entrada
    Friend WithEvents PnlHeader1 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents PnlHeader2 As Gizmox.WebGUI.Forms.Panel
    Friend WithEvents LblApoioCliente As Gizmox.WebGUI.Forms.Label
    Friend WithEvents lblRevisao As Gizmox.WebGUI.Forms.Label
    Friend WithEvents TableLayoutPanel1 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents pnlContent As Gizmox.WebGUI.Forms.Panel
End Class
