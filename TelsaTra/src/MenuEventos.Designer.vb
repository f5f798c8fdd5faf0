<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuEventos
    Inherits GalmelioMais.Core.Web.UserControlBase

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
        Me.components = New System.ComponentModel.Container()
        Me.flowEventos = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Me.btnRefresh = New Gizmox.WebGUI.Forms.Button()
        Me.cmbDisciplina = New Gizmox.WebGUI.Forms.ComboBox()
        Me.cmbAluno = New Gizmox.WebGUI.Forms.ComboBox()
        Me.dtpTermo = New Gizmox.WebGUI.Forms.DateTimePicker()
        Me.dtpInicio = New Gizmox.WebGUI.Forms.DateTimePicker()
        Me.cmbClasses = New Gizmox.WebGUI.Forms.ComboBox()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip(Me.components)
        Dim TableLayoutPanel1 As Gizmox.WebGUI.Forms.TableLayoutPanel
        TableLayoutPanel1 = New Gizmox.WebGUI.Forms.TableLayoutPanel()
        Dim Panel1 As Gizmox.WebGUI.Forms.Panel
        Panel1 = New Gizmox.WebGUI.Forms.Panel()
        Dim Label5 As Gizmox.WebGUI.Forms.Label
        Label5 = New Gizmox.WebGUI.Forms.Label()
        Dim Label4 As Gizmox.WebGUI.Forms.Label
        Label4 = New Gizmox.WebGUI.Forms.Label()
        Dim Label3 As Gizmox.WebGUI.Forms.Label
        Label3 = New Gizmox.WebGUI.Forms.Label()
        Dim Label2 As Gizmox.WebGUI.Forms.Label
        Label2 = New Gizmox.WebGUI.Forms.Label()
        Dim Label1 As Gizmox.WebGUI.Forms.Label
        Label1 = New Gizmox.WebGUI.Forms.Label()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        TableLayoutPanel1.Anchor = CType(0, Gizmox.WebGUI.Forms.AnchorStyles)
        TableLayoutPanel1.CellBorderStyle = CType(0, Gizmox.WebGUI.Forms.TableLayoutPanelCellBorderStyle)
        TableLayoutPanel1.ColumnCount = 3
        TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(CType(1, Gizmox.WebGUI.Forms.SizeType), 5.0!))
        TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(CType(2, Gizmox.WebGUI.Forms.SizeType), 100.0!))
        TableLayoutPanel1.ColumnStyles.Add(New Gizmox.WebGUI.Forms.ColumnStyle(CType(1, Gizmox.WebGUI.Forms.SizeType), 5.0!))
        TableLayoutPanel1.Controls.Add(Me.flowEventos, 1, 2)
        TableLayoutPanel1.Controls.Add(Panel1, 1, 1)
        TableLayoutPanel1.Dock = CType(1, Gizmox.WebGUI.Forms.DockStyle)
        TableLayoutPanel1.GrowStyle = CType(1, Gizmox.WebGUI.Forms.TableLayoutPanelGrowStyle)
        TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 4
        TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(CType(1, Gizmox.WebGUI.Forms.SizeType), 5.0!))
        TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(CType(1, Gizmox.WebGUI.Forms.SizeType), 50.0!))
        TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(CType(2, Gizmox.WebGUI.Forms.SizeType), 100.0!))
        TableLayoutPanel1.RowStyles.Add(New Gizmox.WebGUI.Forms.RowStyle(CType(1, Gizmox.WebGUI.Forms.SizeType), 5.0!))
        TableLayoutPanel1.Size = New System.Drawing.Size(1000, 391)
        TableLayoutPanel1.TabIndex = 0
        '
        'flowEventos
        '
        Me.flowEventos.Anchor = CType(0, Gizmox.WebGUI.Forms.AnchorStyles)
        Me.flowEventos.AutoScroll = True
        Me.flowEventos.BorderStyle = CType(3, Gizmox.WebGUI.Forms.BorderStyle)
        Me.flowEventos.Dock = CType(1, Gizmox.WebGUI.Forms.DockStyle)
        Me.flowEventos.FlowDirection = CType(2, Gizmox.WebGUI.Forms.FlowDirection)
        Me.flowEventos.Location = New System.Drawing.Point(8, 58)
        Me.flowEventos.Name = "flowEventos"
        Me.flowEventos.Size = New System.Drawing.Size(984, 325)
        Me.flowEventos.TabIndex = 0
        Me.flowEventos.WrapContents = False
        '
        'Panel1
        '
        Panel1.Anchor = CType(0, Gizmox.WebGUI.Forms.AnchorStyles)
        Panel1.BorderStyle = CType(3, Gizmox.WebGUI.Forms.BorderStyle)
        Panel1.Controls.Add(Me.btnRefresh)
        Panel1.Controls.Add(Me.cmbDisciplina)
        Panel1.Controls.Add(Me.cmbAluno)
        Panel1.Controls.Add(Label5)
        Panel1.Controls.Add(Label4)
        Panel1.Controls.Add(Label3)
        Panel1.Controls.Add(Label2)
        Panel1.Controls.Add(Me.dtpTermo)
        Panel1.Controls.Add(Me.dtpInicio)
        Panel1.Controls.Add(Me.cmbClasses)
        Panel1.Controls.Add(Label1)
        Panel1.Dock = CType(1, Gizmox.WebGUI.Forms.DockStyle)
        Panel1.Location = New System.Drawing.Point(8, 8)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(984, 44)
        Panel1.TabIndex = 0
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType(9, Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btnRefresh.BackColor = System.Drawing.Color.White
        Me.btnRefresh.BorderStyle = CType(0, Gizmox.WebGUI.Forms.BorderStyle)
        Me.btnRefresh.Cursor = Gizmox.WebGUI.Forms.Cursors.Hand
        Me.btnRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.ForeColor = System.Drawing.Color.Blue
        Me.btnRefresh.Location = New System.Drawing.Point(961, 0)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(23, 25)
        Me.btnRefresh.TabIndex = 3
        Me.btnRefresh.Text = "R"
        Me.ToolTip1.SetToolTip(Me.btnRefresh, "Refrescar")
        '
        'cmbDisciplina
        '
        Me.cmbDisciplina.BackColor = System.Drawing.Color.White
        Me.cmbDisciplina.BorderColor = CType(System.Drawing.Color.White, Gizmox.WebGUI.Forms.BorderColor)
        Me.cmbDisciplina.BorderStyle = CType(1, Gizmox.WebGUI.Forms.BorderStyle)
        Me.cmbDisciplina.DropDownStyle = CType(2, Gizmox.WebGUI.Forms.ComboBoxStyle)
        Me.cmbDisciplina.ForeColor = System.Drawing.Color.DimGray
        Me.cmbDisciplina.Location = New System.Drawing.Point(730, 0)
        Me.cmbDisciplina.Name = "cmbDisciplina"
        Me.cmbDisciplina.Size = New System.Drawing.Size(201, 21)
        Me.cmbDisciplina.TabIndex = 1
        Me.cmbDisciplina.Tag = "-2"
        '
        'cmbAluno
        '
        Me.cmbAluno.BackColor = System.Drawing.Color.White
        Me.cmbAluno.BorderColor = CType(System.Drawing.Color.White, Gizmox.WebGUI.Forms.BorderColor)
        Me.cmbAluno.BorderStyle = CType(1, Gizmox.WebGUI.Forms.BorderStyle)
        Me.cmbAluno.DropDownStyle = CType(2, Gizmox.WebGUI.Forms.ComboBoxStyle)
        Me.cmbAluno.ForeColor = System.Drawing.Color.DimGray
        Me.cmbAluno.Location = New System.Drawing.Point(403, 0)
        Me.cmbAluno.Name = "cmbAluno"
        Me.cmbAluno.Size = New System.Drawing.Size(250, 21)
        Me.cmbAluno.TabIndex = 1
        Me.cmbAluno.Tag = "-2"
        '
        'Label5
        '
        Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.Color.Blue
        Label5.Location = New System.Drawing.Point(661, -2)
        Label5.Margin = New Gizmox.WebGUI.Forms.Padding(10, 0, 0, 0)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(63, 23)
        Label5.TabIndex = 0
        Label5.Text = "Disciplina"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ForeColor = System.Drawing.Color.Blue
        Label4.Location = New System.Drawing.Point(350, -2)
        Label4.Margin = New Gizmox.WebGUI.Forms.Padding(10, 0, 0, 0)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(47, 23)
        Label4.TabIndex = 0
        Label4.Text = "Aluno"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(189, 21)
        Label3.Margin = New Gizmox.WebGUI.Forms.Padding(10, 0, 0, 0)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(49, 23)
        Label3.TabIndex = 0
        Label3.Text = "Termo"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(189, -2)
        Label2.Margin = New Gizmox.WebGUI.Forms.Padding(10, 0, 0, 0)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(49, 23)
        Label2.TabIndex = 0
        Label2.Text = "Inicio"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpTermo
        '
        Me.dtpTermo.BorderColor = CType(System.Drawing.Color.White, Gizmox.WebGUI.Forms.BorderColor)
        Me.dtpTermo.BorderStyle = CType(1, Gizmox.WebGUI.Forms.BorderStyle)
        Me.dtpTermo.CalendarFirstDayOfWeek = CType(7, Gizmox.WebGUI.Forms.Day)
        Me.dtpTermo.CustomFormat = "dd-MM-yyyy"
        Me.dtpTermo.ForeColor = System.Drawing.Color.DimGray
        Me.dtpTermo.Format = CType(8, Gizmox.WebGUI.Forms.DateTimePickerFormat)
        Me.dtpTermo.Location = New System.Drawing.Point(244, 22)
        Me.dtpTermo.Name = "dtpTermo"
        Me.dtpTermo.Size = New System.Drawing.Size(100, 20)
        Me.dtpTermo.TabIndex = 2
        '
        'dtpInicio
        '
        Me.dtpInicio.BorderColor = CType(System.Drawing.Color.White, Gizmox.WebGUI.Forms.BorderColor)
        Me.dtpInicio.BorderStyle = CType(1, Gizmox.WebGUI.Forms.BorderStyle)
        Me.dtpInicio.CalendarFirstDayOfWeek = CType(7, Gizmox.WebGUI.Forms.Day)
        Me.dtpInicio.CustomFormat = "dd-MM-yyyy"
        Me.dtpInicio.ForeColor = System.Drawing.Color.DimGray
        Me.dtpInicio.Format = CType(8, Gizmox.WebGUI.Forms.DateTimePickerFormat)
        Me.dtpInicio.Location = New System.Drawing.Point(244, -1)
        Me.dtpInicio.Name = "dtpInicio"
        Me.dtpInicio.Size = New System.Drawing.Size(100, 20)
        Me.dtpInicio.TabIndex = 0
        '
        'cmbClasses
        '
        Me.cmbClasses.BackColor = System.Drawing.Color.White
        Me.cmbClasses.BorderColor = CType(System.Drawing.Color.White, Gizmox.WebGUI.Forms.BorderColor)
        Me.cmbClasses.BorderStyle = CType(1, Gizmox.WebGUI.Forms.BorderStyle)
        Me.cmbClasses.DropDownStyle = CType(2, Gizmox.WebGUI.Forms.ComboBoxStyle)
        Me.cmbClasses.ForeColor = System.Drawing.Color.DimGray
        Me.cmbClasses.Location = New System.Drawing.Point(62, 0)
        Me.cmbClasses.Name = "cmbClasses"
        Me.cmbClasses.Size = New System.Drawing.Size(121, 21)
        Me.cmbClasses.TabIndex = 1
        Me.cmbClasses.Tag = "-2"
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(2, -2)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(63, 23)
        Label1.TabIndex = 0
        Label1.Text = "Classes"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuEventos
        '
        Me.Controls.Add(TableLayoutPanel1)
        Me.Size = New System.Drawing.Size(1000, 391)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents flowEventos As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents cmbClasses As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents dtpTermo As Gizmox.WebGUI.Forms.DateTimePicker
    Friend WithEvents dtpInicio As Gizmox.WebGUI.Forms.DateTimePicker
    Friend WithEvents cmbDisciplina As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents cmbAluno As Gizmox.WebGUI.Forms.ComboBox
    Friend WithEvents btnRefresh As Gizmox.WebGUI.Forms.Button
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip

End Class
