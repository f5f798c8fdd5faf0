<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElementosPrincipaisActa
    Inherits Gizmox.WebGUI.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Gizmox WebGUI Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Gizmox WebGUI Form Designer
    'It can be modified using the Gizmox WebGUI Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New Gizmox.WebGUI.Forms.TableLayoutPanel
        Me.DTPData = New Gizmox.WebGUI.Forms.DateTimePicker
        Me.TextBox1 = New Gizmox.WebGUI.Forms.TextBox
        Me.TextBox2 = New Gizmox.WebGUI.Forms.TextBox
        Me.TxtHora = New Gizmox.WebGUI.Forms.MaskedTextBox
        Dim Label1 As Gizmox.WebGUI.Forms.Label
        Label1 = New Gizmox.WebGUI.Forms.Label
        Dim Label2 As Gizmox.WebGUI.Forms.Label
        Label2 = New Gizmox.WebGUI.Forms.Label
        Dim Label3 As Gizmox.WebGUI.Forms.Label
        Label3 = New Gizmox.WebGUI.Forms.Label
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = Gizmox.WebGUI.Forms.AnchorStyles.None
        Me.TableLayoutPanel1.CellBorderStyle = Gizmox.WebGUI.Forms.TableLayoutPanelCellBorderStyle.None
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 135.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 135.0!))
        Me.TableLayoutPanel1.Controls.Add(Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.DTPData, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtHora, 2, 0)
        Me.TableLayoutPanel1.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
        Me.TableLayoutPanel1.GrowStyle = Gizmox.WebGUI.Forms.TableLayoutPanelGrowStyle.AddRows
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(Gizmox.WebGUI.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(350, 66)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label1
        '
        Label1.ForeColor = System.Drawing.Color.DarkGray
        Label1.Location = New System.Drawing.Point(3, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(69, 21)
        Label1.TabIndex = 0
        Label1.Text = "Data/Hora"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Label2.ForeColor = System.Drawing.Color.DarkGray
        Label2.Location = New System.Drawing.Point(3, 21)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(69, 21)
        Label2.TabIndex = 0
        Label2.Text = "Presidente"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTPData
        '
        Me.DTPData.BorderColor = CType(System.Drawing.Color.White, Gizmox.WebGUI.Forms.BorderColor)
        Me.DTPData.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.DTPData.CalendarFirstDayOfWeek = Gizmox.WebGUI.Forms.Day.Default
        Me.DTPData.CustomFormat = "dd-MM-yyyy"
        Me.DTPData.ForeColor = System.Drawing.Color.Gray
        Me.DTPData.Format = Gizmox.WebGUI.Forms.DateTimePickerFormat.Custom
        Me.DTPData.Location = New System.Drawing.Point(78, 3)
        Me.DTPData.Name = "DTPData"
        Me.DTPData.Size = New System.Drawing.Size(129, 20)
        Me.DTPData.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.BorderColor = CType(System.Drawing.Color.White, Gizmox.WebGUI.Forms.BorderColor)
        Me.TextBox1.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.TextBox1, 2)
        Me.TextBox1.ForeColor = System.Drawing.Color.Gray
        Me.TextBox1.Location = New System.Drawing.Point(78, 24)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(269, 20)
        Me.TextBox1.TabIndex = 0
        '
        'TextBox2
        '
        Me.TextBox2.BorderColor = CType(System.Drawing.Color.White, Gizmox.WebGUI.Forms.BorderColor)
        Me.TextBox2.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.TextBox2, 2)
        Me.TextBox2.Location = New System.Drawing.Point(78, 45)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(269, 20)
        Me.TextBox2.TabIndex = 0
        '
        'Label3
        '
        Label3.ForeColor = System.Drawing.Color.DarkGray
        Label3.Location = New System.Drawing.Point(3, 42)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(69, 21)
        Label3.TabIndex = 0
        Label3.Text = "Secretário"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtHora
        '
        Me.TxtHora.BorderColor = CType(System.Drawing.Color.White, Gizmox.WebGUI.Forms.BorderColor)
        Me.TxtHora.BorderStyle = Gizmox.WebGUI.Forms.BorderStyle.FixedSingle
        Me.TxtHora.ForeColor = System.Drawing.Color.Gray
        Me.TxtHora.Location = New System.Drawing.Point(213, 3)
        Me.TxtHora.Mask = "##:##"
        Me.TxtHora.Name = "TxtHora"
        Me.TxtHora.Size = New System.Drawing.Size(100, 20)
        Me.TxtHora.TabIndex = 0
        Me.TxtHora.TextMaskFormat = Gizmox.WebGUI.Forms.MaskFormat.IncludeLiterals
        '
        'ElementosPrincipaisActa
        '
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Size = New System.Drawing.Size(350, 66)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As Gizmox.WebGUI.Forms.TableLayoutPanel
    Friend WithEvents DTPData As Gizmox.WebGUI.Forms.DateTimePicker
    Friend WithEvents TextBox1 As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents TextBox2 As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents TxtHora As Gizmox.WebGUI.Forms.MaskedTextBox

End Class
