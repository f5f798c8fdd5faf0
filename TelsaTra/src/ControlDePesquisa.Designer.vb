<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ControlDePesquisa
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
        Me.FlowLayoutPanel1 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Me.txtProcurar = New Gizmox.WebGUI.Forms.TextBox()
        Me.btNovo = New Gizmox.WebGUI.Forms.Button()
        Me.btSige = New Gizmox.WebGUI.Forms.Button()
        Me.FlowLayoutPanel2 = New Gizmox.WebGUI.Forms.FlowLayoutPanel()
        Me.ckbTodosOsAlunos = New Gizmox.WebGUI.Forms.CheckBox()
        Me.ckbAlunosMatriculados = New Gizmox.WebGUI.Forms.CheckBox()
        Me.ckbAgregadoFamiliar = New Gizmox.WebGUI.Forms.CheckBox()
        Me.ToolTip1 = New Gizmox.WebGUI.Forms.ToolTip()
        Dim Label1 As Gizmox.WebGUI.Forms.Label = New Gizmox.WebGUI.Forms.Label()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(3, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(73, 23)
        Label1.TabIndex = 0
        Label1.Text = "Procurar"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BorderStyle = CType(3, Gizmox.WebGUI.Forms.BorderStyle)
        Me.FlowLayoutPanel1.Controls.Add(Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.txtProcurar)
        Me.FlowLayoutPanel1.Controls.Add(Me.btNovo)
        Me.FlowLayoutPanel1.Controls.Add(Me.btSige)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Margin = New Gizmox.WebGUI.Forms.Padding(0, 8, 0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(1000, 31)
        Me.FlowLayoutPanel1.TabIndex = 0
        Me.FlowLayoutPanel1.WrapContents = False
        '
        'txtProcurar
        '
        Me.txtProcurar.AllowDrag = False
        Me.txtProcurar.BorderColor = New Gizmox.WebGUI.Forms.BorderColor(System.Drawing.Color.LightSteelBlue)
        Me.txtProcurar.BorderStyle = CType(1, Gizmox.WebGUI.Forms.BorderStyle)
        Me.txtProcurar.ForeColor = System.Drawing.Color.DimGray
        Me.txtProcurar.Location = New System.Drawing.Point(82, 3)
        Me.txtProcurar.Name = "txtProcurar"
        Me.txtProcurar.Size = New System.Drawing.Size(383, 22)
        Me.txtProcurar.TabIndex = 0
        '
        'btNovo
        '
        Me.btNovo.Anchor = CType((Gizmox.WebGUI.Forms.AnchorStyles.Top Or Gizmox.WebGUI.Forms.AnchorStyles.Right), Gizmox.WebGUI.Forms.AnchorStyles)
        Me.btNovo.BackColor = System.Drawing.Color.White
        Me.btNovo.CustomTemplate = "BtAdicionar_Style"
        Me.btNovo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btNovo.ForeColor = System.Drawing.Color.Blue
        Me.btNovo.Location = New System.Drawing.Point(471, 3)
        Me.btNovo.Margin = New Gizmox.WebGUI.Forms.Padding(10, 0, 5, 0)
        Me.btNovo.Name = "btNovo"
        Me.btNovo.Size = New System.Drawing.Size(23, 23)
        Me.btNovo.TabIndex = 0
        Me.btNovo.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btNovo, "Novo Registo")
        '
        'btSige
        '
        Me.btSige.BackColor = System.Drawing.Color.White
        Me.btSige.CustomTemplate = "BtActualizarSige_Style"
        Me.btSige.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSige.ForeColor = System.Drawing.Color.Blue
        Me.btSige.Location = New System.Drawing.Point(510, 0)
        Me.btSige.Margin = New Gizmox.WebGUI.Forms.Padding(10, 0, 0, 0)
        Me.btSige.Name = "btSige"
        Me.btSige.Size = New System.Drawing.Size(23, 23)
        Me.btSige.TabIndex = 3
        Me.btSige.Text = "S"
        Me.ToolTip1.SetToolTip(Me.btSige, "Actualizar Informação de Alunos/Turmas no Programa S.I.G.E.")
        Me.btSige.Visible = False
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.BorderStyle = CType(3, Gizmox.WebGUI.Forms.BorderStyle)
        Me.FlowLayoutPanel2.Controls.Add(Me.ckbTodosOsAlunos)
        Me.FlowLayoutPanel2.Controls.Add(Me.ckbAlunosMatriculados)
        Me.FlowLayoutPanel2.Controls.Add(Me.ckbAgregadoFamiliar)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(0, 30)
        Me.FlowLayoutPanel2.Margin = New Gizmox.WebGUI.Forms.Padding(0, 5, 0, 0)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(1000, 26)
        Me.FlowLayoutPanel2.TabIndex = 1
        Me.FlowLayoutPanel2.WrapContents = False
        '
        'ckbTodosOsAlunos
        '
        Me.ckbTodosOsAlunos.ForeColor = System.Drawing.Color.DimGray
        Me.ckbTodosOsAlunos.Location = New System.Drawing.Point(3, 3)
        Me.ckbTodosOsAlunos.Margin = New Gizmox.WebGUI.Forms.Padding(73, 0, 0, 0)
        Me.ckbTodosOsAlunos.Name = "ckbTodosOsAlunos"
        Me.ckbTodosOsAlunos.Size = New System.Drawing.Size(178, 24)
        Me.ckbTodosOsAlunos.TabIndex = 0
        Me.ckbTodosOsAlunos.Text = "Procurar em todos os Alunos"
        '
        'ckbAlunosMatriculados
        '
        Me.ckbAlunosMatriculados.ForeColor = System.Drawing.Color.DimGray
        Me.ckbAlunosMatriculados.Location = New System.Drawing.Point(187, 3)
        Me.ckbAlunosMatriculados.Name = "ckbAlunosMatriculados"
        Me.ckbAlunosMatriculados.Size = New System.Drawing.Size(216, 24)
        Me.ckbAlunosMatriculados.TabIndex = 0
        Me.ckbAlunosMatriculados.Text = "Listar Alunos Matriculados"
        '
        'ckbAgregadoFamiliar
        '
        Me.ckbAgregadoFamiliar.ForeColor = System.Drawing.Color.DimGray
        Me.ckbAgregadoFamiliar.Location = New System.Drawing.Point(409, 3)
        Me.ckbAgregadoFamiliar.Name = "ckbAgregadoFamiliar"
        Me.ckbAgregadoFamiliar.Size = New System.Drawing.Size(216, 24)
        Me.ckbAgregadoFamiliar.TabIndex = 0
        Me.ckbAgregadoFamiliar.Text = "Procurar também no Agregado Familiar"
        Me.ckbAgregadoFamiliar.Visible = False
        '
        'ToolTip1
        '
        '
        'ControlDePesquisa
        '
        Me.Controls.Add(Me.FlowLayoutPanel2)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Size = New System.Drawing.Size(1000, 57)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FlowLayoutPanel1 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents txtProcurar As Gizmox.WebGUI.Forms.TextBox
    Friend WithEvents btNovo As Gizmox.WebGUI.Forms.Button
    Friend WithEvents FlowLayoutPanel2 As Gizmox.WebGUI.Forms.FlowLayoutPanel
    Friend WithEvents ckbTodosOsAlunos As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents ckbAgregadoFamiliar As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents ToolTip1 As Gizmox.WebGUI.Forms.ToolTip
    Friend WithEvents ckbAlunosMatriculados As Gizmox.WebGUI.Forms.CheckBox
    Friend WithEvents btSige As Gizmox.WebGUI.Forms.Button
End Class
