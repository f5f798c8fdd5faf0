Imports GalmelioMais.Core

Partial Class R18_PautaFrequencia
    Inherits Telerik.Reporting.Report

    Private Sub InitializeComponent()
        Dim FormattingRule1 As Telerik.Reporting.Drawing.FormattingRule = New Telerik.Reporting.Drawing.FormattingRule()
        Dim FormattingRule2 As Telerik.Reporting.Drawing.FormattingRule = New Telerik.Reporting.Drawing.FormattingRule()
        Dim Group1 As Telerik.Reporting.Group = New Telerik.Reporting.Group()
        Dim StyleRule1 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule()
        Me.groupFooterSection = New Telerik.Reporting.GroupFooterSection()
        Me.TextBox2 = New Telerik.Reporting.TextBox()
        Me.TextBox3 = New Telerik.Reporting.TextBox()
        Me.groupHeaderSection = New Telerik.Reporting.GroupHeaderSection()
        Me.TextBox68 = New Telerik.Reporting.TextBox()
        Me.txtTipoFormacao1 = New Telerik.Reporting.TextBox()
        Me.txtTipoFormacao2 = New Telerik.Reporting.TextBox()
        Me.txtTipoFormacao3 = New Telerik.Reporting.TextBox()
        Me.txtDisc1 = New Telerik.Reporting.TextBox()
        Me.txtDisc2 = New Telerik.Reporting.TextBox()
        Me.txtDisc3 = New Telerik.Reporting.TextBox()
        Me.txtDisc6 = New Telerik.Reporting.TextBox()
        Me.txtDisc5 = New Telerik.Reporting.TextBox()
        Me.txtDisc4 = New Telerik.Reporting.TextBox()
        Me.txtTipoFormacao6 = New Telerik.Reporting.TextBox()
        Me.txtTipoFormacao5 = New Telerik.Reporting.TextBox()
        Me.txtTipoFormacao4 = New Telerik.Reporting.TextBox()
        Me.TextBox82 = New Telerik.Reporting.TextBox()
        Me.TextBox83 = New Telerik.Reporting.TextBox()
        Me.TextBox86 = New Telerik.Reporting.TextBox()
        Me.TextBox85 = New Telerik.Reporting.TextBox()
        Me.TextBox90 = New Telerik.Reporting.TextBox()
        Me.TextBox91 = New Telerik.Reporting.TextBox()
        Me.TextBox100 = New Telerik.Reporting.TextBox()
        Me.TextBox101 = New Telerik.Reporting.TextBox()
        Me.TextBox102 = New Telerik.Reporting.TextBox()
        Me.TextBox103 = New Telerik.Reporting.TextBox()
        Me.TextBox104 = New Telerik.Reporting.TextBox()
        Me.TextBox105 = New Telerik.Reporting.TextBox()
        Me.TextBox106 = New Telerik.Reporting.TextBox()
        Me.TextBox107 = New Telerik.Reporting.TextBox()
        Me.TextBox108 = New Telerik.Reporting.TextBox()
        Me.TextBox109 = New Telerik.Reporting.TextBox()
        Me.TextBox110 = New Telerik.Reporting.TextBox()
        Me.TextBox111 = New Telerik.Reporting.TextBox()
        Me.TextBox112 = New Telerik.Reporting.TextBox()
        Me.TextBox113 = New Telerik.Reporting.TextBox()
        Me.TextBox114 = New Telerik.Reporting.TextBox()
        Me.TextBox115 = New Telerik.Reporting.TextBox()
        Me.TextBox116 = New Telerik.Reporting.TextBox()
        Me.TextBox117 = New Telerik.Reporting.TextBox()
        Me.TextBox118 = New Telerik.Reporting.TextBox()
        Me.TextBox119 = New Telerik.Reporting.TextBox()
        Me.TextBox120 = New Telerik.Reporting.TextBox()
        Me.TextBox121 = New Telerik.Reporting.TextBox()
        Me.TextBox122 = New Telerik.Reporting.TextBox()
        Me.TextBox123 = New Telerik.Reporting.TextBox()
        Me.TextBox124 = New Telerik.Reporting.TextBox()
        Me.txtTipoFormacao8 = New Telerik.Reporting.TextBox()
        Me.txtTipoFormacao9 = New Telerik.Reporting.TextBox()
        Me.txtTipoFormacao10 = New Telerik.Reporting.TextBox()
        Me.txtDisc8 = New Telerik.Reporting.TextBox()
        Me.txtDisc9 = New Telerik.Reporting.TextBox()
        Me.txtDisc10 = New Telerik.Reporting.TextBox()
        Me.txtDisc7 = New Telerik.Reporting.TextBox()
        Me.txtTipoFormacao7 = New Telerik.Reporting.TextBox()
        Me.TextBox133 = New Telerik.Reporting.TextBox()
        Me.TextBox134 = New Telerik.Reporting.TextBox()
        Me.TextBox1 = New Telerik.Reporting.TextBox()
        Me.txtNomeCurso = New Telerik.Reporting.TextBox()
        Me.Shape2 = New Telerik.Reporting.Shape()
        Me.Shape1 = New Telerik.Reporting.Shape()
        Me.txtNomeEscola = New Telerik.Reporting.TextBox()
        Me.pbLogoCentral = New Telerik.Reporting.PictureBox()
        Me.TextBox7 = New Telerik.Reporting.TextBox()
        Me.TextBox6 = New Telerik.Reporting.TextBox()
        Me.txtEscola = New Telerik.Reporting.TextBox()
        Me.txtAnoLetivoPeriodoAnoTurma = New Telerik.Reporting.TextBox()
        Me.pbLogoDireita = New Telerik.Reporting.PictureBox()
        Me.pbLogoEsquerda = New Telerik.Reporting.PictureBox()
        Me.detail = New Telerik.Reporting.DetailSection()
        Me.TextBox18 = New Telerik.Reporting.TextBox()
        Me.TextBox93 = New Telerik.Reporting.TextBox()
        Me.TextBox98 = New Telerik.Reporting.TextBox()
        Me.TextBox99 = New Telerik.Reporting.TextBox()
        Me.TextBox135 = New Telerik.Reporting.TextBox()
        Me.TextBox136 = New Telerik.Reporting.TextBox()
        Me.TextBox137 = New Telerik.Reporting.TextBox()
        Me.TextBox138 = New Telerik.Reporting.TextBox()
        Me.TextBox139 = New Telerik.Reporting.TextBox()
        Me.TextBox140 = New Telerik.Reporting.TextBox()
        Me.TextBox141 = New Telerik.Reporting.TextBox()
        Me.TextBox142 = New Telerik.Reporting.TextBox()
        Me.TextBox143 = New Telerik.Reporting.TextBox()
        Me.TextBox144 = New Telerik.Reporting.TextBox()
        Me.TextBox145 = New Telerik.Reporting.TextBox()
        Me.TextBox146 = New Telerik.Reporting.TextBox()
        Me.TextBox147 = New Telerik.Reporting.TextBox()
        Me.TextBox148 = New Telerik.Reporting.TextBox()
        Me.TextBox149 = New Telerik.Reporting.TextBox()
        Me.TextBox150 = New Telerik.Reporting.TextBox()
        Me.TextBox151 = New Telerik.Reporting.TextBox()
        Me.TextBox152 = New Telerik.Reporting.TextBox()
        Me.TextBox153 = New Telerik.Reporting.TextBox()
        Me.TextBox154 = New Telerik.Reporting.TextBox()
        Me.TextBox155 = New Telerik.Reporting.TextBox()
        Me.TextBox156 = New Telerik.Reporting.TextBox()
        Me.TextBox157 = New Telerik.Reporting.TextBox()
        Me.TextBox158 = New Telerik.Reporting.TextBox()
        Me.TextBox159 = New Telerik.Reporting.TextBox()
        Me.TextBox160 = New Telerik.Reporting.TextBox()
        Me.TextBox161 = New Telerik.Reporting.TextBox()
        Me.TextBox162 = New Telerik.Reporting.TextBox()
        Me.TextBox163 = New Telerik.Reporting.TextBox()
        Me.TextBox164 = New Telerik.Reporting.TextBox()
        Me.pageFooterSection1 = New Telerik.Reporting.PageFooterSection()
        Me.txtAlineas = New Telerik.Reporting.TextBox()
        Me.txtNomeMod = New Telerik.Reporting.TextBox()
        Me.TextBox88 = New Telerik.Reporting.TextBox()
        Me.txtOrgaoGestao = New Telerik.Reporting.TextBox()
        Me.TextBox96 = New Telerik.Reporting.TextBox()
        Me.TextBox97 = New Telerik.Reporting.TextBox()
        Me.TextBox94 = New Telerik.Reporting.TextBox()
        Me.ObjectDataSource1 = New Telerik.Reporting.ObjectDataSource()
        Me.ReportHeaderSection1 = New Telerik.Reporting.ReportHeaderSection()
        Me.PageHeaderSection1 = New Telerik.Reporting.PageHeaderSection()
        Me.TextBoxObs = New Telerik.Reporting.TextBox()
        Me.txtObservacoes = New Telerik.Reporting.TextBox()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'groupFooterSection
        '
        Me.groupFooterSection.Height = Telerik.Reporting.Drawing.Unit.Cm(2.6009013652801514R)
        Me.groupFooterSection.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox2, Me.TextBox3, Me.TextBoxObs, Me.txtObservacoes})
        Me.groupFooterSection.Name = "groupFooterSection"
        Me.groupFooterSection.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.groupFooterSection.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        '
        'TextBox2
        '
        Me.TextBox2.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.999997079372406R), Telerik.Reporting.Drawing.Unit.Cm(0.19909799098968506R))
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(3.3000028133392334R), Telerik.Reporting.Drawing.Unit.Cm(0.39999979734420776R))
        Me.TextBox2.Style.Color = System.Drawing.Color.Gray
        Me.TextBox2.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox2.Value = "Alunos - {Count(Fields.Nome)}"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(4.30019998550415R), Telerik.Reporting.Drawing.Unit.Cm(0.19909799098968506R))
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(9.647442817687988R), Telerik.Reporting.Drawing.Unit.Cm(0.39999979734420776R))
        Me.TextBox3.Style.Color = System.Drawing.Color.Gray
        Me.TextBox3.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox3.Value = " AM - Anulou Matricula; TR - Transferido; EF - Excluido por Faltas" & vbCrLf
        '
        'groupHeaderSection
        '
        Me.groupHeaderSection.Height = Telerik.Reporting.Drawing.Unit.Cm(1.7000000476837158R)
        Me.groupHeaderSection.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox68, Me.txtTipoFormacao1, Me.txtTipoFormacao2, Me.txtTipoFormacao3, Me.txtDisc1, Me.txtDisc2, Me.txtDisc3, Me.txtDisc6, Me.txtDisc5, Me.txtDisc4, Me.txtTipoFormacao6, Me.txtTipoFormacao5, Me.txtTipoFormacao4, Me.TextBox82, Me.TextBox83, Me.TextBox86, Me.TextBox85, Me.TextBox90, Me.TextBox91, Me.TextBox100, Me.TextBox101, Me.TextBox102, Me.TextBox103, Me.TextBox104, Me.TextBox105, Me.TextBox106, Me.TextBox107, Me.TextBox108, Me.TextBox109, Me.TextBox110, Me.TextBox111, Me.TextBox112, Me.TextBox113, Me.TextBox114, Me.TextBox115, Me.TextBox116, Me.TextBox117, Me.TextBox118, Me.TextBox119, Me.TextBox120, Me.TextBox121, Me.TextBox122, Me.TextBox123, Me.TextBox124, Me.txtTipoFormacao8, Me.txtTipoFormacao9, Me.txtTipoFormacao10, Me.txtDisc8, Me.txtDisc9, Me.txtDisc10, Me.txtDisc7, Me.txtTipoFormacao7, Me.TextBox133, Me.TextBox134})
        Me.groupHeaderSection.Name = "groupHeaderSection"
        Me.groupHeaderSection.PrintOnEveryPage = True
        Me.groupHeaderSection.Style.BorderColor.Bottom = System.Drawing.Color.Silver
        Me.groupHeaderSection.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        '
        'TextBox68
        '
        Me.TextBox68.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(0.09999954700469971R))
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.9999998807907104R), Telerik.Reporting.Drawing.Unit.Cm(1.5R))
        Me.TextBox68.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox68.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox68.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox68.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox68.Style.Color = System.Drawing.Color.Navy
        Me.TextBox68.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox68.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox68.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox68.StyleName = ""
        Me.TextBox68.Value = "N.º" & vbCrLf & "Matric."
        '
        'txtTipoFormacao1
        '
        Me.txtTipoFormacao1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(6.139995574951172R), Telerik.Reporting.Drawing.Unit.Cm(0.10009966790676117R))
        Me.txtTipoFormacao1.Name = "txtTipoFormacao1"
        Me.txtTipoFormacao1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7999995946884155R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.txtTipoFormacao1.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtTipoFormacao1.Style.BorderColor.Bottom = System.Drawing.Color.White
        Me.txtTipoFormacao1.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtTipoFormacao1.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtTipoFormacao1.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtTipoFormacao1.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTipoFormacao1.Style.Color = System.Drawing.Color.Navy
        Me.txtTipoFormacao1.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtTipoFormacao1.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtTipoFormacao1.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtTipoFormacao1.StyleName = ""
        '
        'txtTipoFormacao2
        '
        Me.txtTipoFormacao2.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(7.940195083618164R), Telerik.Reporting.Drawing.Unit.Cm(0.10009966790676117R))
        Me.txtTipoFormacao2.Name = "txtTipoFormacao2"
        Me.txtTipoFormacao2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7996010780334473R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.txtTipoFormacao2.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtTipoFormacao2.Style.BorderColor.Bottom = System.Drawing.Color.White
        Me.txtTipoFormacao2.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtTipoFormacao2.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtTipoFormacao2.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtTipoFormacao2.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTipoFormacao2.Style.Color = System.Drawing.Color.Navy
        Me.txtTipoFormacao2.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtTipoFormacao2.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtTipoFormacao2.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtTipoFormacao2.StyleName = ""
        '
        'txtTipoFormacao3
        '
        Me.txtTipoFormacao3.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(9.739995956420898R), Telerik.Reporting.Drawing.Unit.Cm(0.10009966790676117R))
        Me.txtTipoFormacao3.Name = "txtTipoFormacao3"
        Me.txtTipoFormacao3.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7999998331069946R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.txtTipoFormacao3.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtTipoFormacao3.Style.BorderColor.Bottom = System.Drawing.Color.White
        Me.txtTipoFormacao3.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtTipoFormacao3.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtTipoFormacao3.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtTipoFormacao3.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTipoFormacao3.Style.Color = System.Drawing.Color.Navy
        Me.txtTipoFormacao3.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtTipoFormacao3.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtTipoFormacao3.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtTipoFormacao3.StyleName = ""
        '
        'txtDisc1
        '
        Me.txtDisc1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(6.139995574951172R), Telerik.Reporting.Drawing.Unit.Cm(0.6003000736236572R))
        Me.txtDisc1.Name = "txtDisc1"
        Me.txtDisc1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7999995946884155R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.txtDisc1.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtDisc1.Style.BorderColor.Default = System.Drawing.Color.White
        Me.txtDisc1.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtDisc1.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtDisc1.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc1.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc1.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc1.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc1.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc1.StyleName = ""
        '
        'txtDisc2
        '
        Me.txtDisc2.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(7.940195083618164R), Telerik.Reporting.Drawing.Unit.Cm(0.6003000736236572R))
        Me.txtDisc2.Name = "txtDisc2"
        Me.txtDisc2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7996010780334473R), Telerik.Reporting.Drawing.Unit.Cm(0.5000002384185791R))
        Me.txtDisc2.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtDisc2.Style.BorderColor.Default = System.Drawing.Color.White
        Me.txtDisc2.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtDisc2.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtDisc2.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc2.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc2.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc2.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc2.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc2.StyleName = ""
        '
        'txtDisc3
        '
        Me.txtDisc3.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(9.739995956420898R), Telerik.Reporting.Drawing.Unit.Cm(0.6003000736236572R))
        Me.txtDisc3.Name = "txtDisc3"
        Me.txtDisc3.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7999999523162842R), Telerik.Reporting.Drawing.Unit.Cm(0.5000002980232239R))
        Me.txtDisc3.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtDisc3.Style.BorderColor.Default = System.Drawing.Color.White
        Me.txtDisc3.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtDisc3.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtDisc3.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc3.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc3.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc3.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc3.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc3.StyleName = ""
        '
        'txtDisc6
        '
        Me.txtDisc6.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(15.140600204467773R), Telerik.Reporting.Drawing.Unit.Cm(0.6003000736236572R))
        Me.txtDisc6.Name = "txtDisc6"
        Me.txtDisc6.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7999999523162842R), Telerik.Reporting.Drawing.Unit.Cm(0.5000002980232239R))
        Me.txtDisc6.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtDisc6.Style.BorderColor.Default = System.Drawing.Color.White
        Me.txtDisc6.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtDisc6.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtDisc6.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc6.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc6.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc6.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc6.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc6.StyleName = ""
        '
        'txtDisc5
        '
        Me.txtDisc5.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(13.340399742126465R), Telerik.Reporting.Drawing.Unit.Cm(0.6003000736236572R))
        Me.txtDisc5.Name = "txtDisc5"
        Me.txtDisc5.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7995994091033936R), Telerik.Reporting.Drawing.Unit.Cm(0.5000002384185791R))
        Me.txtDisc5.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtDisc5.Style.BorderColor.Default = System.Drawing.Color.White
        Me.txtDisc5.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtDisc5.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtDisc5.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc5.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc5.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc5.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc5.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc5.StyleName = ""
        '
        'txtDisc4
        '
        Me.txtDisc4.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(11.540596008300781R), Telerik.Reporting.Drawing.Unit.Cm(0.6003000736236572R))
        Me.txtDisc4.Name = "txtDisc4"
        Me.txtDisc4.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.799599051475525R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.txtDisc4.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtDisc4.Style.BorderColor.Default = System.Drawing.Color.White
        Me.txtDisc4.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtDisc4.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtDisc4.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc4.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc4.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc4.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc4.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc4.StyleName = ""
        '
        'txtTipoFormacao6
        '
        Me.txtTipoFormacao6.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(15.140600204467773R), Telerik.Reporting.Drawing.Unit.Cm(0.10009966790676117R))
        Me.txtTipoFormacao6.Name = "txtTipoFormacao6"
        Me.txtTipoFormacao6.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7999998331069946R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.txtTipoFormacao6.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtTipoFormacao6.Style.BorderColor.Bottom = System.Drawing.Color.White
        Me.txtTipoFormacao6.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtTipoFormacao6.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtTipoFormacao6.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtTipoFormacao6.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTipoFormacao6.Style.Color = System.Drawing.Color.Navy
        Me.txtTipoFormacao6.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtTipoFormacao6.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtTipoFormacao6.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtTipoFormacao6.StyleName = ""
        '
        'txtTipoFormacao5
        '
        Me.txtTipoFormacao5.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(13.340398788452148R), Telerik.Reporting.Drawing.Unit.Cm(0.10009966790676117R))
        Me.txtTipoFormacao5.Name = "txtTipoFormacao5"
        Me.txtTipoFormacao5.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7999999523162842R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.txtTipoFormacao5.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtTipoFormacao5.Style.BorderColor.Bottom = System.Drawing.Color.White
        Me.txtTipoFormacao5.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtTipoFormacao5.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtTipoFormacao5.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtTipoFormacao5.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTipoFormacao5.Style.Color = System.Drawing.Color.Navy
        Me.txtTipoFormacao5.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtTipoFormacao5.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtTipoFormacao5.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtTipoFormacao5.StyleName = ""
        '
        'txtTipoFormacao4
        '
        Me.txtTipoFormacao4.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(11.54019546508789R), Telerik.Reporting.Drawing.Unit.Cm(0.10009966790676117R))
        Me.txtTipoFormacao4.Name = "txtTipoFormacao4"
        Me.txtTipoFormacao4.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7999995946884155R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.txtTipoFormacao4.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtTipoFormacao4.Style.BorderColor.Bottom = System.Drawing.Color.White
        Me.txtTipoFormacao4.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtTipoFormacao4.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtTipoFormacao4.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtTipoFormacao4.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTipoFormacao4.Style.Color = System.Drawing.Color.Navy
        Me.txtTipoFormacao4.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtTipoFormacao4.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtTipoFormacao4.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtTipoFormacao4.StyleName = ""
        '
        'TextBox82
        '
        Me.TextBox82.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(1.000199794769287R), Telerik.Reporting.Drawing.Unit.Cm(0.10029991716146469R))
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.1395955085754395R), Telerik.Reporting.Drawing.Unit.Cm(1.5000001192092896R))
        Me.TextBox82.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox82.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox82.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox82.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox82.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox82.Style.Color = System.Drawing.Color.Navy
        Me.TextBox82.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox82.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox82.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox82.StyleName = ""
        Me.TextBox82.Value = "NOME"
        '
        'TextBox83
        '
        Me.TextBox83.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(6.14039945602417R), Telerik.Reporting.Drawing.Unit.Cm(1.100500464439392R))
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.TextBox83.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox83.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox83.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox83.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox83.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox83.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox83.Style.Color = System.Drawing.Color.Navy
        Me.TextBox83.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox83.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox83.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox83.Value = "FJ"
        '
        'TextBox86
        '
        Me.TextBox86.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(6.740599155426025R), Telerik.Reporting.Drawing.Unit.Cm(1.100500464439392R))
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.TextBox86.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox86.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox86.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox86.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox86.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox86.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox86.Style.Color = System.Drawing.Color.Navy
        Me.TextBox86.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox86.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox86.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox86.StyleName = ""
        Me.TextBox86.Value = "FI"
        '
        'TextBox85
        '
        Me.TextBox85.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(7.340799331665039R), Telerik.Reporting.Drawing.Unit.Cm(1.100500464439392R))
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.TextBox85.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox85.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox85.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox85.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox85.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox85.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox85.Style.Color = System.Drawing.Color.Navy
        Me.TextBox85.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox85.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox85.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox85.StyleName = ""
        Me.TextBox85.Value = "CF"
        '
        'TextBox90
        '
        Me.TextBox90.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(9.146241188049316R), Telerik.Reporting.Drawing.Unit.Cm(1.100500464439392R))
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.TextBox90.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox90.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox90.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox90.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox90.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox90.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox90.Style.Color = System.Drawing.Color.Navy
        Me.TextBox90.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox90.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox90.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox90.StyleName = ""
        Me.TextBox90.Value = "CF"
        '
        'TextBox91
        '
        Me.TextBox91.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(8.546041488647461R), Telerik.Reporting.Drawing.Unit.Cm(1.100500464439392R))
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.TextBox91.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox91.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox91.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox91.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox91.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox91.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox91.Style.Color = System.Drawing.Color.Navy
        Me.TextBox91.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox91.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox91.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox91.StyleName = ""
        Me.TextBox91.Value = "FI"
        '
        'TextBox100
        '
        Me.TextBox100.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(7.9409990310668945R), Telerik.Reporting.Drawing.Unit.Cm(1.100500464439392R))
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.TextBox100.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox100.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox100.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox100.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox100.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox100.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox100.Style.Color = System.Drawing.Color.Navy
        Me.TextBox100.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox100.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox100.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox100.Value = "FJ"
        '
        'TextBox101
        '
        Me.TextBox101.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(10.9468412399292R), Telerik.Reporting.Drawing.Unit.Cm(1.100500464439392R))
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.TextBox101.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox101.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox101.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox101.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox101.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox101.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox101.Style.Color = System.Drawing.Color.Navy
        Me.TextBox101.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox101.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox101.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox101.StyleName = ""
        Me.TextBox101.Value = "CF"
        '
        'TextBox102
        '
        Me.TextBox102.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(10.346641540527344R), Telerik.Reporting.Drawing.Unit.Cm(1.100500464439392R))
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.TextBox102.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox102.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox102.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox102.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox102.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox102.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox102.Style.Color = System.Drawing.Color.Navy
        Me.TextBox102.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox102.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox102.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox102.StyleName = ""
        Me.TextBox102.Value = "FI"
        '
        'TextBox103
        '
        Me.TextBox103.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(9.746440887451172R), Telerik.Reporting.Drawing.Unit.Cm(1.100500464439392R))
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.TextBox103.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox103.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox103.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox103.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox103.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox103.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox103.Style.Color = System.Drawing.Color.Navy
        Me.TextBox103.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox103.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox103.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox103.Value = "FJ"
        '
        'TextBox104
        '
        Me.TextBox104.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(12.747442245483398R), Telerik.Reporting.Drawing.Unit.Cm(1.100500464439392R))
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox104.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox104.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox104.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox104.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox104.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox104.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox104.Style.Color = System.Drawing.Color.Navy
        Me.TextBox104.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox104.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox104.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox104.StyleName = ""
        Me.TextBox104.Value = "CF"
        '
        'TextBox105
        '
        Me.TextBox105.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(12.14724063873291R), Telerik.Reporting.Drawing.Unit.Cm(1.100500464439392R))
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox105.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox105.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox105.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox105.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox105.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox105.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox105.Style.Color = System.Drawing.Color.Navy
        Me.TextBox105.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox105.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox105.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox105.StyleName = ""
        Me.TextBox105.Value = "FI"
        '
        'TextBox106
        '
        Me.TextBox106.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(11.547040939331055R), Telerik.Reporting.Drawing.Unit.Cm(1.100500464439392R))
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox106.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox106.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox106.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox106.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox106.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox106.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox106.Style.Color = System.Drawing.Color.Navy
        Me.TextBox106.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox106.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox106.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox106.Value = "FJ"
        '
        'TextBox107
        '
        Me.TextBox107.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(13.34764289855957R), Telerik.Reporting.Drawing.Unit.Cm(1.100500464439392R))
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox107.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox107.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox107.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox107.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox107.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox107.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox107.Style.Color = System.Drawing.Color.Navy
        Me.TextBox107.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox107.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox107.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox107.Value = "FJ"
        '
        'TextBox108
        '
        Me.TextBox108.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(13.947843551635742R), Telerik.Reporting.Drawing.Unit.Cm(1.100500464439392R))
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox108.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox108.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox108.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox108.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox108.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox108.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox108.Style.Color = System.Drawing.Color.Navy
        Me.TextBox108.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox108.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox108.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox108.StyleName = ""
        Me.TextBox108.Value = "FI"
        '
        'TextBox109
        '
        Me.TextBox109.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(14.548044204711914R), Telerik.Reporting.Drawing.Unit.Cm(1.100500464439392R))
        Me.TextBox109.Name = "TextBox109"
        Me.TextBox109.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox109.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox109.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox109.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox109.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox109.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox109.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox109.Style.Color = System.Drawing.Color.Navy
        Me.TextBox109.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox109.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox109.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox109.StyleName = ""
        Me.TextBox109.Value = "CF"
        '
        'TextBox110
        '
        Me.TextBox110.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(15.148244857788086R), Telerik.Reporting.Drawing.Unit.Cm(1.100500464439392R))
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox110.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox110.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox110.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox110.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox110.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox110.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox110.Style.Color = System.Drawing.Color.Navy
        Me.TextBox110.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox110.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox110.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox110.Value = "FJ"
        '
        'TextBox111
        '
        Me.TextBox111.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(15.748445510864258R), Telerik.Reporting.Drawing.Unit.Cm(1.100500464439392R))
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox111.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox111.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox111.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox111.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox111.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox111.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox111.Style.Color = System.Drawing.Color.Navy
        Me.TextBox111.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox111.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox111.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox111.StyleName = ""
        Me.TextBox111.Value = "FI"
        '
        'TextBox112
        '
        Me.TextBox112.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(16.34864616394043R), Telerik.Reporting.Drawing.Unit.Cm(1.100500464439392R))
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox112.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox112.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox112.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox112.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox112.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox112.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox112.Style.Color = System.Drawing.Color.Navy
        Me.TextBox112.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox112.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox112.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox112.StyleName = ""
        Me.TextBox112.Value = "CF"
        '
        'TextBox113
        '
        Me.TextBox113.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(23.586673736572266R), Telerik.Reporting.Drawing.Unit.Cm(1.1007007360458374R))
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox113.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox113.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox113.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox113.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox113.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox113.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox113.Style.Color = System.Drawing.Color.Navy
        Me.TextBox113.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox113.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox113.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox113.StyleName = ""
        Me.TextBox113.Value = "CF"
        '
        'TextBox114
        '
        Me.TextBox114.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(22.950855255126953R), Telerik.Reporting.Drawing.Unit.Cm(1.1007007360458374R))
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6356201767921448R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox114.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox114.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox114.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox114.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox114.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox114.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox114.Style.Color = System.Drawing.Color.Navy
        Me.TextBox114.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox114.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox114.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox114.StyleName = ""
        Me.TextBox114.Value = "FI"
        '
        'TextBox115
        '
        Me.TextBox115.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(22.35065460205078R), Telerik.Reporting.Drawing.Unit.Cm(1.1007007360458374R))
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox115.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox115.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox115.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox115.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox115.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox115.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox115.Style.Color = System.Drawing.Color.Navy
        Me.TextBox115.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox115.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox115.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox115.Value = "FJ"
        '
        'TextBox116
        '
        Me.TextBox116.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(21.75045394897461R), Telerik.Reporting.Drawing.Unit.Cm(1.1007007360458374R))
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox116.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox116.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox116.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox116.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox116.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox116.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox116.Style.Color = System.Drawing.Color.Navy
        Me.TextBox116.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox116.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox116.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox116.StyleName = ""
        Me.TextBox116.Value = "CF"
        '
        'TextBox117
        '
        Me.TextBox117.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(21.150253295898438R), Telerik.Reporting.Drawing.Unit.Cm(1.1007007360458374R))
        Me.TextBox117.Name = "TextBox117"
        Me.TextBox117.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox117.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox117.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox117.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox117.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox117.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox117.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox117.Style.Color = System.Drawing.Color.Navy
        Me.TextBox117.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox117.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox117.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox117.StyleName = ""
        Me.TextBox117.Value = "FI"
        '
        'TextBox118
        '
        Me.TextBox118.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(20.550050735473633R), Telerik.Reporting.Drawing.Unit.Cm(1.1007007360458374R))
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox118.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox118.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox118.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox118.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox118.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox118.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox118.Style.Color = System.Drawing.Color.Navy
        Me.TextBox118.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox118.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox118.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox118.Value = "FJ"
        '
        'TextBox119
        '
        Me.TextBox119.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(18.749448776245117R), Telerik.Reporting.Drawing.Unit.Cm(1.1007007360458374R))
        Me.TextBox119.Name = "TextBox119"
        Me.TextBox119.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox119.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox119.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox119.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox119.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox119.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox119.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox119.Style.Color = System.Drawing.Color.Navy
        Me.TextBox119.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox119.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox119.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox119.Value = "FJ"
        '
        'TextBox120
        '
        Me.TextBox120.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(19.34964942932129R), Telerik.Reporting.Drawing.Unit.Cm(1.1007007360458374R))
        Me.TextBox120.Name = "TextBox120"
        Me.TextBox120.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox120.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox120.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox120.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox120.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox120.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox120.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox120.Style.Color = System.Drawing.Color.Navy
        Me.TextBox120.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox120.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox120.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox120.StyleName = ""
        Me.TextBox120.Value = "FI"
        '
        'TextBox121
        '
        Me.TextBox121.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(19.94985008239746R), Telerik.Reporting.Drawing.Unit.Cm(1.1007007360458374R))
        Me.TextBox121.Name = "TextBox121"
        Me.TextBox121.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox121.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox121.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox121.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox121.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox121.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox121.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox121.Style.Color = System.Drawing.Color.Navy
        Me.TextBox121.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox121.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox121.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox121.StyleName = ""
        Me.TextBox121.Value = "CF"
        '
        'TextBox122
        '
        Me.TextBox122.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(16.9488468170166R), Telerik.Reporting.Drawing.Unit.Cm(1.1007007360458374R))
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.TextBox122.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox122.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox122.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox122.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox122.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox122.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox122.Style.Color = System.Drawing.Color.Navy
        Me.TextBox122.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox122.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox122.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox122.Value = "FJ"
        '
        'TextBox123
        '
        Me.TextBox123.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(17.549047470092773R), Telerik.Reporting.Drawing.Unit.Cm(1.1007007360458374R))
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.TextBox123.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox123.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox123.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox123.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox123.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox123.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox123.Style.Color = System.Drawing.Color.Navy
        Me.TextBox123.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox123.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox123.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox123.StyleName = ""
        Me.TextBox123.Value = "FI"
        '
        'TextBox124
        '
        Me.TextBox124.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(18.149248123168945R), Telerik.Reporting.Drawing.Unit.Cm(1.1007007360458374R))
        Me.TextBox124.Name = "TextBox124"
        Me.TextBox124.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.TextBox124.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox124.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox124.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox124.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox124.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox124.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox124.Style.Color = System.Drawing.Color.Navy
        Me.TextBox124.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox124.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox124.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox124.StyleName = ""
        Me.TextBox124.Value = "CF"
        '
        'txtTipoFormacao8
        '
        Me.txtTipoFormacao8.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(18.749046325683594R), Telerik.Reporting.Drawing.Unit.Cm(0.10029991716146469R))
        Me.txtTipoFormacao8.Name = "txtTipoFormacao8"
        Me.txtTipoFormacao8.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7999995946884155R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.txtTipoFormacao8.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtTipoFormacao8.Style.BorderColor.Bottom = System.Drawing.Color.White
        Me.txtTipoFormacao8.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtTipoFormacao8.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtTipoFormacao8.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtTipoFormacao8.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTipoFormacao8.Style.Color = System.Drawing.Color.Navy
        Me.txtTipoFormacao8.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtTipoFormacao8.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtTipoFormacao8.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtTipoFormacao8.StyleName = ""
        '
        'txtTipoFormacao9
        '
        Me.txtTipoFormacao9.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(20.54924774169922R), Telerik.Reporting.Drawing.Unit.Cm(0.10029991716146469R))
        Me.txtTipoFormacao9.Name = "txtTipoFormacao9"
        Me.txtTipoFormacao9.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7999999523162842R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.txtTipoFormacao9.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtTipoFormacao9.Style.BorderColor.Bottom = System.Drawing.Color.White
        Me.txtTipoFormacao9.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtTipoFormacao9.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtTipoFormacao9.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtTipoFormacao9.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTipoFormacao9.Style.Color = System.Drawing.Color.Navy
        Me.txtTipoFormacao9.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtTipoFormacao9.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtTipoFormacao9.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtTipoFormacao9.StyleName = ""
        '
        'txtTipoFormacao10
        '
        Me.txtTipoFormacao10.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(22.34944725036621R), Telerik.Reporting.Drawing.Unit.Cm(0.09999954700469971R))
        Me.txtTipoFormacao10.Name = "txtTipoFormacao10"
        Me.txtTipoFormacao10.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.8372262716293335R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.txtTipoFormacao10.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtTipoFormacao10.Style.BorderColor.Bottom = System.Drawing.Color.White
        Me.txtTipoFormacao10.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtTipoFormacao10.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtTipoFormacao10.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtTipoFormacao10.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTipoFormacao10.Style.Color = System.Drawing.Color.Navy
        Me.txtTipoFormacao10.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtTipoFormacao10.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtTipoFormacao10.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtTipoFormacao10.StyleName = ""
        '
        'txtDisc8
        '
        Me.txtDisc8.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(18.749046325683594R), Telerik.Reporting.Drawing.Unit.Cm(0.6005002856254578R))
        Me.txtDisc8.Name = "txtDisc8"
        Me.txtDisc8.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7999995946884155R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.txtDisc8.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtDisc8.Style.BorderColor.Default = System.Drawing.Color.White
        Me.txtDisc8.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtDisc8.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtDisc8.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc8.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc8.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc8.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc8.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc8.StyleName = ""
        '
        'txtDisc9
        '
        Me.txtDisc9.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(20.54924774169922R), Telerik.Reporting.Drawing.Unit.Cm(0.6005002856254578R))
        Me.txtDisc9.Name = "txtDisc9"
        Me.txtDisc9.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7999999523162842R), Telerik.Reporting.Drawing.Unit.Cm(0.5000002384185791R))
        Me.txtDisc9.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtDisc9.Style.BorderColor.Default = System.Drawing.Color.White
        Me.txtDisc9.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtDisc9.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtDisc9.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc9.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc9.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc9.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc9.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc9.StyleName = ""
        '
        'txtDisc10
        '
        Me.txtDisc10.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(22.34944725036621R), Telerik.Reporting.Drawing.Unit.Cm(0.6005002856254578R))
        Me.txtDisc10.Name = "txtDisc10"
        Me.txtDisc10.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.837228536605835R), Telerik.Reporting.Drawing.Unit.Cm(0.5000002980232239R))
        Me.txtDisc10.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtDisc10.Style.BorderColor.Default = System.Drawing.Color.White
        Me.txtDisc10.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtDisc10.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtDisc10.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc10.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc10.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc10.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc10.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc10.StyleName = ""
        '
        'txtDisc7
        '
        Me.txtDisc7.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(16.9488468170166R), Telerik.Reporting.Drawing.Unit.Cm(0.6005002856254578R))
        Me.txtDisc7.Name = "txtDisc7"
        Me.txtDisc7.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7999999523162842R), Telerik.Reporting.Drawing.Unit.Cm(0.5000002980232239R))
        Me.txtDisc7.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtDisc7.Style.BorderColor.Default = System.Drawing.Color.White
        Me.txtDisc7.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtDisc7.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtDisc7.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc7.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc7.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc7.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc7.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc7.StyleName = ""
        '
        'txtTipoFormacao7
        '
        Me.txtTipoFormacao7.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(16.948545455932617R), Telerik.Reporting.Drawing.Unit.Cm(0.10029991716146469R))
        Me.txtTipoFormacao7.Name = "txtTipoFormacao7"
        Me.txtTipoFormacao7.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7999998331069946R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.txtTipoFormacao7.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtTipoFormacao7.Style.BorderColor.Bottom = System.Drawing.Color.White
        Me.txtTipoFormacao7.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtTipoFormacao7.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtTipoFormacao7.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtTipoFormacao7.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTipoFormacao7.Style.Color = System.Drawing.Color.Navy
        Me.txtTipoFormacao7.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtTipoFormacao7.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtTipoFormacao7.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtTipoFormacao7.StyleName = ""
        '
        'TextBox133
        '
        Me.TextBox133.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(24.186874389648438R), Telerik.Reporting.Drawing.Unit.Cm(0.09999954700469971R))
        Me.TextBox133.Name = "TextBox133"
        Me.TextBox133.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.559999942779541R), Telerik.Reporting.Drawing.Unit.Cm(1.5000001192092896R))
        Me.TextBox133.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox133.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox133.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox133.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox133.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox133.Style.Color = System.Drawing.Color.Navy
        Me.TextBox133.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox133.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox133.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox133.StyleName = ""
        Me.TextBox133.Value = "Averbamentos"
        '
        'TextBox134
        '
        Me.TextBox134.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(26.747074127197266R), Telerik.Reporting.Drawing.Unit.Cm(0.09999954700469971R))
        Me.TextBox134.Name = "TextBox134"
        Me.TextBox134.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.9300000071525574R), Telerik.Reporting.Drawing.Unit.Cm(1.5R))
        Me.TextBox134.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox134.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox134.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox134.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox134.Style.Color = System.Drawing.Color.Navy
        Me.TextBox134.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox134.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox134.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox134.StyleName = ""
        Me.TextBox134.Value = "N.º" & vbCrLf & "Proc."
        '
        'TextBox1
        '
        Me.TextBox1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(12.747442245483398R), Telerik.Reporting.Drawing.Unit.Cm(2.700000286102295R))
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(14.95235824584961R), Telerik.Reporting.Drawing.Unit.Cm(0.599999725818634R))
        Me.TextBox1.Style.BackgroundColor = System.Drawing.Color.Navy
        Me.TextBox1.Style.Color = System.Drawing.Color.White
        Me.TextBox1.Style.Font.Bold = True
        Me.TextBox1.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(15.0R)
        Me.TextBox1.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox1.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox1.Value = "Pauta de Propostas de Avaliação"
        '
        'txtNomeCurso
        '
        Me.txtNomeCurso.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(2.700000286102295R))
        Me.txtNomeCurso.Name = "txtNomeCurso"
        Me.txtNomeCurso.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(12.747239112854004R), Telerik.Reporting.Drawing.Unit.Cm(0.6000005006790161R))
        Me.txtNomeCurso.Style.BackgroundColor = System.Drawing.Color.Navy
        Me.txtNomeCurso.Style.Color = System.Drawing.Color.White
        Me.txtNomeCurso.Style.Font.Bold = True
        Me.txtNomeCurso.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtNomeCurso.Value = ""
        '
        'Shape2
        '
        Me.Shape2.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(2.3283333778381348R))
        Me.Shape2.Name = "Shape2"
        Me.Shape2.ShapeType = New Telerik.Reporting.Drawing.Shapes.LineShape(Telerik.Reporting.Drawing.Shapes.LineDirection.EW)
        Me.Shape2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(27.700101852416992R), Telerik.Reporting.Drawing.Unit.Cm(0.13229165971279144R))
        Me.Shape2.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.Shape2.Style.BorderColor.Default = System.Drawing.Color.Blue
        Me.Shape2.Style.Color = System.Drawing.Color.Silver
        Me.Shape2.Style.LineWidth = Telerik.Reporting.Drawing.Unit.Point(1.0R)
        '
        'Shape1
        '
        Me.Shape1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(2.1960415840148926R))
        Me.Shape1.Name = "Shape1"
        Me.Shape1.ShapeType = New Telerik.Reporting.Drawing.Shapes.LineShape(Telerik.Reporting.Drawing.Shapes.LineDirection.EW)
        Me.Shape1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(27.700101852416992R), Telerik.Reporting.Drawing.Unit.Cm(0.13229165971279144R))
        Me.Shape1.Style.BackgroundColor = System.Drawing.Color.Navy
        Me.Shape1.Style.BorderColor.Default = System.Drawing.Color.Blue
        Me.Shape1.Style.Color = System.Drawing.Color.Navy
        Me.Shape1.Style.LineWidth = Telerik.Reporting.Drawing.Unit.Point(1.5R)
        '
        'txtNomeEscola
        '
        Me.txtNomeEscola.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(1.5875002145767212R))
        Me.txtNomeEscola.Name = "txtNomeEscola"
        Me.txtNomeEscola.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(27.699800491333008R), Telerik.Reporting.Drawing.Unit.Cm(0.5000001788139343R))
        Me.txtNomeEscola.Style.Color = System.Drawing.Color.Navy
        Me.txtNomeEscola.Style.Font.Bold = True
        Me.txtNomeEscola.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(10.0R)
        Me.txtNomeEscola.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtNomeEscola.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtNomeEscola.Value = ""
        '
        'pbLogoCentral
        '
        Me.pbLogoCentral.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(12.99104118347168R), Telerik.Reporting.Drawing.Unit.Cm(0.0R))
        Me.pbLogoCentral.Name = "pbLogoCentral"
        Me.pbLogoCentral.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7400000095367432R), Telerik.Reporting.Drawing.Unit.Cm(1.4600000381469727R))
        Me.pbLogoCentral.Sizing = Telerik.Reporting.Drawing.ImageSizeMode.ScaleProportional
        '
        'TextBox7
        '
        Me.TextBox7.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(24.186874389648438R), Telerik.Reporting.Drawing.Unit.Cm(3.6000001430511475R))
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(3.495842933654785R), Telerik.Reporting.Drawing.Unit.Cm(0.5000001788139343R))
        Me.TextBox7.Value = "_____/_____/_____"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(21.986873626708984R), Telerik.Reporting.Drawing.Unit.Cm(3.6000001430511475R))
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.1997995376586914R), Telerik.Reporting.Drawing.Unit.Cm(0.5000001788139343R))
        Me.TextBox6.Value = "Afixado em:"
        '
        'txtEscola
        '
        Me.txtEscola.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(5.900099754333496R), Telerik.Reporting.Drawing.Unit.Cm(3.6000001430511475R))
        Me.txtEscola.Name = "txtEscola"
        Me.txtEscola.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(15.77345085144043R), Telerik.Reporting.Drawing.Unit.Cm(0.5000001788139343R))
        Me.txtEscola.Style.BackgroundColor = System.Drawing.Color.Transparent
        Me.txtEscola.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtEscola.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtEscola.Style.Color = System.Drawing.Color.Black
        Me.txtEscola.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(9.0R)
        Me.txtEscola.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtEscola.Value = ""
        '
        'txtAnoLetivoPeriodoAnoTurma
        '
        Me.txtAnoLetivoPeriodoAnoTurma.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(3.6000001430511475R))
        Me.txtAnoLetivoPeriodoAnoTurma.Name = "txtAnoLetivoPeriodoAnoTurma"
        Me.txtAnoLetivoPeriodoAnoTurma.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.899899959564209R), Telerik.Reporting.Drawing.Unit.Cm(0.5000001788139343R))
        Me.txtAnoLetivoPeriodoAnoTurma.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtAnoLetivoPeriodoAnoTurma.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtAnoLetivoPeriodoAnoTurma.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtAnoLetivoPeriodoAnoTurma.Style.Color = System.Drawing.Color.Navy
        Me.txtAnoLetivoPeriodoAnoTurma.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(9.0R)
        Me.txtAnoLetivoPeriodoAnoTurma.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtAnoLetivoPeriodoAnoTurma.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtAnoLetivoPeriodoAnoTurma.Value = ""
        '
        'pbLogoDireita
        '
        Me.pbLogoDireita.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(25.600000381469727R), Telerik.Reporting.Drawing.Unit.Cm(0.0R))
        Me.pbLogoDireita.Name = "pbLogoDireita"
        Me.pbLogoDireita.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7400000095367432R), Telerik.Reporting.Drawing.Unit.Cm(1.4600000381469727R))
        Me.pbLogoDireita.Sizing = Telerik.Reporting.Drawing.ImageSizeMode.ScaleProportional
        '
        'pbLogoEsquerda
        '
        Me.pbLogoEsquerda.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R), Telerik.Reporting.Drawing.Unit.Cm(0.0R))
        Me.pbLogoEsquerda.Name = "pbLogoEsquerda"
        Me.pbLogoEsquerda.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.7400000095367432R), Telerik.Reporting.Drawing.Unit.Cm(1.4600000381469727R))
        Me.pbLogoEsquerda.Sizing = Telerik.Reporting.Drawing.ImageSizeMode.ScaleProportional
        '
        'detail
        '
        Me.detail.Height = Telerik.Reporting.Drawing.Unit.Cm(0.6990982890129089R)
        Me.detail.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox18, Me.TextBox93, Me.TextBox98, Me.TextBox99, Me.TextBox135, Me.TextBox136, Me.TextBox137, Me.TextBox138, Me.TextBox139, Me.TextBox140, Me.TextBox141, Me.TextBox142, Me.TextBox143, Me.TextBox144, Me.TextBox145, Me.TextBox146, Me.TextBox147, Me.TextBox148, Me.TextBox149, Me.TextBox150, Me.TextBox151, Me.TextBox152, Me.TextBox153, Me.TextBox154, Me.TextBox155, Me.TextBox156, Me.TextBox157, Me.TextBox158, Me.TextBox159, Me.TextBox160, Me.TextBox161, Me.TextBox162, Me.TextBox163, Me.TextBox164})
        Me.detail.Name = "detail"
        '
        'TextBox18
        '
        FormattingRule1.Filters.Add(New Telerik.Reporting.Filter("= RowNumber() % 2", Telerik.Reporting.FilterOperator.Equal, "0"))
        FormattingRule1.Style.Color = System.Drawing.Color.Navy
        Me.TextBox18.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox18.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(0.0R))
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.0R), Telerik.Reporting.Drawing.Unit.Cm(0.6987976431846619R))
        Me.TextBox18.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox18.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox18.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox18.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox18.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox18.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox18.Value = "=Fields.Num_Matricula"
        '
        'TextBox93
        '
        Me.TextBox93.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox93.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.999997079372406R), Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R))
        Me.TextBox93.Name = "TextBox93"
        Me.TextBox93.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.1399993896484375R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975239753723R))
        Me.TextBox93.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox93.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox93.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox93.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox93.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Left
        Me.TextBox93.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox93.Value = "=Fields.Nome"
        '
        'TextBox98
        '
        Me.TextBox98.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox98.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(6.139995098114014R), Telerik.Reporting.Drawing.Unit.Cm(0.0R))
        Me.TextBox98.Name = "TextBox98"
        Me.TextBox98.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox98.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox98.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox98.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox98.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox98.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox98.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox98.Value = "=Fields.FJ1"
        '
        'TextBox99
        '
        Me.TextBox99.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox99.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(6.740599155426025R), Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R))
        Me.TextBox99.Name = "TextBox99"
        Me.TextBox99.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox99.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox99.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox99.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox99.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox99.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox99.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox99.Value = "=Fields.FI1"
        '
        'TextBox135
        '
        Me.TextBox135.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox135.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(7.340799331665039R), Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R))
        Me.TextBox135.Name = "TextBox135"
        Me.TextBox135.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox135.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox135.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox135.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox135.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox135.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox135.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox135.Value = "=Fields.CF1"
        '
        'TextBox136
        '
        Me.TextBox136.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox136.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(7.9409990310668945R), Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R))
        Me.TextBox136.Name = "TextBox136"
        Me.TextBox136.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox136.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox136.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox136.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox136.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox136.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox136.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox136.Value = "=Fields.FJ2"
        '
        'TextBox137
        '
        Me.TextBox137.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox137.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(8.546041488647461R), Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R))
        Me.TextBox137.Name = "TextBox137"
        Me.TextBox137.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox137.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox137.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox137.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox137.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox137.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox137.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox137.Value = "=Fields.FI2"
        '
        'TextBox138
        '
        Me.TextBox138.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox138.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(9.146241188049316R), Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R))
        Me.TextBox138.Name = "TextBox138"
        Me.TextBox138.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox138.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox138.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox138.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox138.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox138.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox138.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox138.Value = "=Fields.CF2"
        '
        'TextBox139
        '
        Me.TextBox139.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox139.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(9.746440887451172R), Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R))
        Me.TextBox139.Name = "TextBox139"
        Me.TextBox139.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox139.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox139.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox139.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox139.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox139.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox139.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox139.Value = "=Fields.FJ3"
        '
        'TextBox140
        '
        Me.TextBox140.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox140.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(10.346641540527344R), Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R))
        Me.TextBox140.Name = "TextBox140"
        Me.TextBox140.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox140.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox140.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox140.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox140.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox140.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox140.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox140.Value = "=Fields.FI3"
        '
        'TextBox141
        '
        Me.TextBox141.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox141.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(10.9468412399292R), Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R))
        Me.TextBox141.Name = "TextBox141"
        Me.TextBox141.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox141.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox141.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox141.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox141.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox141.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox141.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox141.Value = "=Fields.CF3"
        '
        'TextBox142
        '
        Me.TextBox142.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox142.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(11.547040939331055R), Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R))
        Me.TextBox142.Name = "TextBox142"
        Me.TextBox142.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox142.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox142.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox142.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox142.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox142.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox142.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox142.Value = "=Fields.FJ4"
        '
        'TextBox143
        '
        Me.TextBox143.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox143.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(12.147239685058594R), Telerik.Reporting.Drawing.Unit.Cm(0.0R))
        Me.TextBox143.Name = "TextBox143"
        Me.TextBox143.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox143.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox143.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox143.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox143.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox143.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox143.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox143.Value = "=Fields.FI4"
        '
        'TextBox144
        '
        Me.TextBox144.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox144.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(12.747442245483398R), Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R))
        Me.TextBox144.Name = "TextBox144"
        Me.TextBox144.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox144.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox144.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox144.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox144.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox144.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox144.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox144.Value = "=Fields.CF4"
        '
        'TextBox145
        '
        Me.TextBox145.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox145.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(13.34764289855957R), Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R))
        Me.TextBox145.Name = "TextBox145"
        Me.TextBox145.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox145.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox145.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox145.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox145.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox145.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox145.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox145.Value = "=Fields.FJ5"
        '
        'TextBox146
        '
        Me.TextBox146.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox146.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(13.947843551635742R), Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R))
        Me.TextBox146.Name = "TextBox146"
        Me.TextBox146.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox146.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox146.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox146.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox146.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox146.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox146.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox146.Value = "=Fields.FI5"
        '
        'TextBox147
        '
        Me.TextBox147.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox147.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(14.548044204711914R), Telerik.Reporting.Drawing.Unit.Cm(0.0R))
        Me.TextBox147.Name = "TextBox147"
        Me.TextBox147.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox147.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox147.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox147.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox147.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox147.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox147.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox147.Value = "=Fields.CF5"
        '
        'TextBox148
        '
        Me.TextBox148.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox148.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(15.148244857788086R), Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R))
        Me.TextBox148.Name = "TextBox148"
        Me.TextBox148.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox148.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox148.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox148.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox148.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox148.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox148.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox148.Value = "=Fields.FJ6"
        '
        'TextBox149
        '
        Me.TextBox149.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox149.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(15.748445510864258R), Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R))
        Me.TextBox149.Name = "TextBox149"
        Me.TextBox149.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox149.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox149.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox149.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox149.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox149.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox149.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox149.Value = "=Fields.FI6"
        '
        'TextBox150
        '
        Me.TextBox150.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox150.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(16.34864616394043R), Telerik.Reporting.Drawing.Unit.Cm(0.00020024616969749331R))
        Me.TextBox150.Name = "TextBox150"
        Me.TextBox150.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox150.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox150.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox150.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox150.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox150.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox150.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox150.Value = "=Fields.CF6"
        '
        'TextBox151
        '
        Me.TextBox151.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox151.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(16.9488468170166R), Telerik.Reporting.Drawing.Unit.Cm(0.00020024616969749331R))
        Me.TextBox151.Name = "TextBox151"
        Me.TextBox151.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox151.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox151.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox151.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox151.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox151.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox151.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox151.Value = "=Fields.FJ7"
        '
        'TextBox152
        '
        Me.TextBox152.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox152.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(17.549047470092773R), Telerik.Reporting.Drawing.Unit.Cm(0.00020024616969749331R))
        Me.TextBox152.Name = "TextBox152"
        Me.TextBox152.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox152.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox152.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox152.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox152.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox152.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox152.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox152.Value = "=Fields.FI7"
        '
        'TextBox153
        '
        Me.TextBox153.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox153.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(18.149248123168945R), Telerik.Reporting.Drawing.Unit.Cm(0.0R))
        Me.TextBox153.Name = "TextBox153"
        Me.TextBox153.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox153.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox153.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox153.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox153.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox153.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox153.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox153.Value = "=Fields.CF7"
        '
        'TextBox154
        '
        Me.TextBox154.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox154.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(18.749448776245117R), Telerik.Reporting.Drawing.Unit.Cm(0.00020024616969749331R))
        Me.TextBox154.Name = "TextBox154"
        Me.TextBox154.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox154.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox154.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox154.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox154.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox154.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox154.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox154.Value = "=Fields.FJ8"
        '
        'TextBox155
        '
        Me.TextBox155.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox155.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(19.34964942932129R), Telerik.Reporting.Drawing.Unit.Cm(0.00020024616969749331R))
        Me.TextBox155.Name = "TextBox155"
        Me.TextBox155.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox155.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox155.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox155.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox155.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox155.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox155.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox155.Value = "=Fields.FI8"
        '
        'TextBox156
        '
        Me.TextBox156.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox156.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(19.94985008239746R), Telerik.Reporting.Drawing.Unit.Cm(0.00020024616969749331R))
        Me.TextBox156.Name = "TextBox156"
        Me.TextBox156.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox156.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox156.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox156.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox156.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox156.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox156.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox156.Value = "=Fields.CF8"
        '
        'TextBox157
        '
        Me.TextBox157.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox157.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(20.550050735473633R), Telerik.Reporting.Drawing.Unit.Cm(0.00020024616969749331R))
        Me.TextBox157.Name = "TextBox157"
        Me.TextBox157.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox157.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox157.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox157.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox157.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox157.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox157.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox157.Value = "=Fields.FJ9"
        '
        'TextBox158
        '
        Me.TextBox158.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox158.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(21.150253295898438R), Telerik.Reporting.Drawing.Unit.Cm(0.00020024616969749331R))
        Me.TextBox158.Name = "TextBox158"
        Me.TextBox158.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox158.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox158.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox158.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox158.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox158.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox158.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox158.Value = "=Fields.FI9"
        '
        'TextBox159
        '
        Me.TextBox159.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox159.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(21.75045394897461R), Telerik.Reporting.Drawing.Unit.Cm(0.00020024616969749331R))
        Me.TextBox159.Name = "TextBox159"
        Me.TextBox159.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox159.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox159.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox159.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox159.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox159.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox159.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox159.Value = "=Fields.CF9"
        '
        'TextBox160
        '
        Me.TextBox160.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox160.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(22.35065460205078R), Telerik.Reporting.Drawing.Unit.Cm(0.00020024616969749331R))
        Me.TextBox160.Name = "TextBox160"
        Me.TextBox160.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox160.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox160.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox160.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox160.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox160.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox160.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox160.Value = "=Fields.FJ10"
        '
        'TextBox161
        '
        Me.TextBox161.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox161.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(22.950857162475586R), Telerik.Reporting.Drawing.Unit.Cm(0.00020024616969749331R))
        Me.TextBox161.Name = "TextBox161"
        Me.TextBox161.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6356180310249329R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox161.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox161.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox161.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox161.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox161.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox161.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox161.Value = "=Fields.FI10"
        '
        'TextBox162
        '
        Me.TextBox162.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox162.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(23.586673736572266R), Telerik.Reporting.Drawing.Unit.Cm(0.0R))
        Me.TextBox162.Name = "TextBox162"
        Me.TextBox162.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6000016331672668R), Telerik.Reporting.Drawing.Unit.Cm(0.6987975835800171R))
        Me.TextBox162.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox162.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox162.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox162.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox162.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox162.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox162.Value = "=Fields.CF10"
        '
        'TextBox163
        '
        Me.TextBox163.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox163.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(24.186874389648438R), Telerik.Reporting.Drawing.Unit.Cm(0.00020024616969749331R))
        Me.TextBox163.Name = "TextBox163"
        Me.TextBox163.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.5600016117095947R), Telerik.Reporting.Drawing.Unit.Cm(0.6987977027893066R))
        Me.TextBox163.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox163.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox163.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox163.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox163.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Left
        Me.TextBox163.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox163.StyleName = ""
        Me.TextBox163.Value = "=Fields.Averbamentos"
        '
        'TextBox164
        '
        Me.TextBox164.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule1})
        Me.TextBox164.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(26.747074127197266R), Telerik.Reporting.Drawing.Unit.Cm(0.00020024616969749331R))
        Me.TextBox164.Name = "TextBox164"
        Me.TextBox164.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.9300000071525574R), Telerik.Reporting.Drawing.Unit.Cm(0.6987976431846619R))
        Me.TextBox164.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox164.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox164.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox164.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox164.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox164.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox164.StyleName = ""
        Me.TextBox164.Value = "=Fields.Num_Processo"
        '
        'pageFooterSection1
        '
        Me.pageFooterSection1.Height = Telerik.Reporting.Drawing.Unit.Cm(1.75R)
        Me.pageFooterSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.txtAlineas, Me.txtNomeMod, Me.TextBox88, Me.txtOrgaoGestao, Me.TextBox96, Me.TextBox97, Me.TextBox94})
        Me.pageFooterSection1.Name = "pageFooterSection1"
        Me.pageFooterSection1.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Dotted
        '
        'txtAlineas
        '
        FormattingRule2.Filters.Add(New Telerik.Reporting.Filter("= IIF(PageNumber <> PageCount, True, False)", Telerik.Reporting.FilterOperator.Equal, "True"))
        FormattingRule2.Style.Visible = False
        Me.txtAlineas.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule2})
        Me.txtAlineas.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(2.9368748664855957R), Telerik.Reporting.Drawing.Unit.Cm(0.147084042429924R))
        Me.txtAlineas.Name = "txtAlineas"
        Me.txtAlineas.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.604123592376709R), Telerik.Reporting.Drawing.Unit.Cm(1.099799633026123R))
        Me.txtAlineas.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Dotted
        Me.txtAlineas.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.txtAlineas.Style.Padding.Top = Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R)
        Me.txtAlineas.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Left
        Me.txtAlineas.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Top
        Me.txtAlineas.Style.Visible = True
        Me.txtAlineas.Value = ""
        '
        'txtNomeMod
        '
        Me.txtNomeMod.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.05291666463017464R), Telerik.Reporting.Drawing.Unit.Cm(0.20000070333480835R))
        Me.txtNomeMod.Name = "txtNomeMod"
        Me.txtNomeMod.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.8000001907348633R), Telerik.Reporting.Drawing.Unit.Cm(0.39999979734420776R))
        Me.txtNomeMod.Style.Color = System.Drawing.Color.Gray
        Me.txtNomeMod.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtNomeMod.Value = ""
        '
        'TextBox88
        '
        Me.TextBox88.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule2})
        Me.TextBox88.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(24.186872482299805R), Telerik.Reporting.Drawing.Unit.Cm(0.147084042429924R))
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(3.3489556312561035R), Telerik.Reporting.Drawing.Unit.Cm(0.5996999144554138R))
        Me.TextBox88.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Dotted
        Me.TextBox88.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox88.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox88.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Top
        Me.TextBox88.Value = "Data Reunião"
        '
        'txtOrgaoGestao
        '
        Me.txtOrgaoGestao.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule2})
        Me.txtOrgaoGestao.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(19.200000762939453R), Telerik.Reporting.Drawing.Unit.Cm(0.147084042429924R))
        Me.txtOrgaoGestao.Name = "txtOrgaoGestao"
        Me.txtOrgaoGestao.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.402707576751709R), Telerik.Reporting.Drawing.Unit.Cm(1.099799633026123R))
        Me.txtOrgaoGestao.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtOrgaoGestao.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.txtOrgaoGestao.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtOrgaoGestao.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Top
        Me.txtOrgaoGestao.Value = ""
        '
        'TextBox96
        '
        Me.TextBox96.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule2})
        Me.TextBox96.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(14.119999885559082R), Telerik.Reporting.Drawing.Unit.Cm(0.147084042429924R))
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.402707576751709R), Telerik.Reporting.Drawing.Unit.Cm(1.099799633026123R))
        Me.TextBox96.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox96.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox96.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox96.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Top
        Me.TextBox96.Value = "O(A) Secretário(a)"
        '
        'TextBox97
        '
        Me.TextBox97.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule2})
        Me.TextBox97.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(9.013542175292969R), Telerik.Reporting.Drawing.Unit.Cm(0.147084042429924R))
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.402707576751709R), Telerik.Reporting.Drawing.Unit.Cm(1.099799633026123R))
        Me.TextBox97.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox97.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox97.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox97.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Top
        Me.TextBox97.Value = "O(A) Diretor(a) de Turma"
        '
        'TextBox94
        '
        Me.TextBox94.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {FormattingRule2})
        Me.TextBox94.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(24.186872482299805R), Telerik.Reporting.Drawing.Unit.Cm(0.7469835877418518R))
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(3.3489556312561035R), Telerik.Reporting.Drawing.Unit.Cm(0.49990004301071167R))
        Me.TextBox94.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Dotted
        Me.TextBox94.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox94.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox94.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Bottom
        Me.TextBox94.Value = "_____/_____/_____"
        '
        'ObjectDataSource1
        '
        Me.ObjectDataSource1.DataSource = GetType(R18_PautaFrequencia.Formula)
        Me.ObjectDataSource1.Name = "ObjectDataSource1"
        '
        'ReportHeaderSection1
        '
        Me.ReportHeaderSection1.Height = Telerik.Reporting.Drawing.Unit.Cm(4.400000095367432R)
        Me.ReportHeaderSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.txtAnoLetivoPeriodoAnoTurma, Me.txtNomeCurso, Me.Shape2, Me.Shape1, Me.txtNomeEscola, Me.pbLogoCentral, Me.TextBox7, Me.TextBox6, Me.txtEscola, Me.TextBox1, Me.pbLogoDireita, Me.pbLogoEsquerda})
        Me.ReportHeaderSection1.Name = "ReportHeaderSection1"
        '
        'PageHeaderSection1
        '
        Me.PageHeaderSection1.Height = Telerik.Reporting.Drawing.Unit.Cm(1.0R)
        Me.PageHeaderSection1.Name = "PageHeaderSection1"
        '
        'TextBoxObs
        '
        Me.TextBoxObs.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(0.8009015321731567R))
        Me.TextBoxObs.Name = "TextBoxObs"
        Me.TextBoxObs.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.140000104904175R), Telerik.Reporting.Drawing.Unit.Cm(0.40000060200691223R))
        Me.TextBoxObs.Style.Color = System.Drawing.Color.Black
        Me.TextBoxObs.Style.Font.Bold = True
        Me.TextBoxObs.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBoxObs.Value = "Observações:"
        '
        'txtObservacoes
        '
        Me.txtObservacoes.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(1.201102375984192R))
        Me.txtObservacoes.Name = "txtObservacoes"
        Me.txtObservacoes.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(27.67707633972168R), Telerik.Reporting.Drawing.Unit.Cm(1.3449808359146118R))
        Me.txtObservacoes.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Dotted
        Me.txtObservacoes.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.txtObservacoes.Style.Padding.Top = Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R)
        Me.txtObservacoes.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Left
        Me.txtObservacoes.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Top
        Me.txtObservacoes.Style.Visible = True
        Me.txtObservacoes.Value = ""
        '
        'R18_PautaFrequencia
        '
        Me.DataSource = Me.ObjectDataSource1
        Group1.GroupFooter = Me.groupFooterSection
        Group1.GroupHeader = Me.groupHeaderSection
        Group1.GroupKeepTogether = Telerik.Reporting.GroupKeepTogether.All
        Group1.Name = "group48"
        Me.Groups.AddRange(New Telerik.Reporting.Group() {Group1})
        Me.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.groupHeaderSection, Me.groupFooterSection, Me.detail, Me.pageFooterSection1, Me.ReportHeaderSection1, Me.PageHeaderSection1})
        Me.Name = "R18_PautaFrequencia"
        Me.PageSettings.Landscape = True
        Me.PageSettings.Margins = New Telerik.Reporting.Drawing.MarginsU(Telerik.Reporting.Drawing.Unit.Mm(10.0R), Telerik.Reporting.Drawing.Unit.Mm(10.0R), Telerik.Reporting.Drawing.Unit.Mm(0.0R), Telerik.Reporting.Drawing.Unit.Mm(0.0R))
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        StyleRule1.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.TypeSelector(GetType(Telerik.Reporting.TextItemBase)), New Telerik.Reporting.Drawing.TypeSelector(GetType(Telerik.Reporting.HtmlTextBox))})
        StyleRule1.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(2.0R)
        StyleRule1.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(2.0R)
        Me.StyleSheet.AddRange(New Telerik.Reporting.Drawing.StyleRule() {StyleRule1})
        Me.Width = Telerik.Reporting.Drawing.Unit.Mm(277.0R)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
