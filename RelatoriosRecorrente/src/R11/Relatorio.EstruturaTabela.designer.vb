Namespace R11
Partial Class Relatorio
    Inherits Telerik.Reporting.Report

    'NOTE: The following procedure is required by the telerik Reporting Designer
    'It can be modified using the telerik Reporting Designer.
    'Do not modify it using the code editor.
    Private Sub InitializeComponentPart4()
        Dim tableGroup3 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup50 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup4 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup56 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup1 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup26 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup60 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup27 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup62 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup28 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup64 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup29 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup66 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup2 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup11 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup67 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup12 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup68 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup13 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup69 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup25 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup70 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup9 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup30 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup71 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup31 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup72 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup32 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup73 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup33 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup74 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup10 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup34 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup75 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup35 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup76 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup36 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup77 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup37 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup78 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup8 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup38 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup79 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup39 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup80 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup40 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup81 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup41 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup82 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup5 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup42 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup83 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup43 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup84 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup44 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup85 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup45 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup86 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup6 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup46 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup87 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup47 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup88 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup48 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup89 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup49 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup90 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup7 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup51 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup91 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup52 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup92 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup53 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup93 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup54 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup94 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup23 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup57 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup95 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup58 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup96 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup59 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup97 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup112 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup98 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup14 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup61 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup99 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup113 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup100 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup63 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup101 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup114 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup102 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup17 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup65 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup103 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup55 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup104 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup15 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup105 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup16 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup106 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup22 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup18 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup107 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup19 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup108 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup20 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup109 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup21 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup110 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup24 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup111 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Me.TextBox153.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.500002145767212R), Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R))
        Me.TextBox153.StyleName = ""
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.5000007152557373R), Telerik.Reporting.Drawing.Unit.Cm(1.0R))
        Me.TextBox97.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox97.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox97.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox97.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox97.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox97.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox97.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox97.Style.Color = System.Drawing.Color.Navy
        Me.TextBox97.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox97.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox97.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox97.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox97.StyleName = ""
        Me.TextBox97.Value = "Nº Processo"
        Me.pageHeaderSection1.Height = Telerik.Reporting.Drawing.Unit.Cm(1.0R)
        Me.pageHeaderSection1.Name = "pageHeaderSection1"
        Me.detail.Height = Telerik.Reporting.Drawing.Unit.Inch(0.62992119789123535R)
        Me.detail.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.Table1})
        Me.detail.KeepTogether = False
        Me.detail.Name = "detail"
        Me.detail.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.detail.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.Table1.Bindings.Add(New Telerik.Reporting.Binding("DataSource", "= Fields.ListaDados"))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.500002145767212R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(5.498859405517578R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.39999982714653015R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.39999982714653015R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.39999982714653015R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.500002145767212R)))
        Me.Table1.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.4999997913837433R)))
        Me.Table1.Body.SetCellContent(0, 1, Me.TextBox2)
        Me.Table1.Body.SetCellContent(0, 4, Me.TextBox8)
        Me.Table1.Body.SetCellContent(0, 5, Me.TextBox10)
        Me.Table1.Body.SetCellContent(0, 6, Me.TextBox12)
        Me.Table1.Body.SetCellContent(0, 7, Me.TextBox14)
        Me.Table1.Body.SetCellContent(0, 8, Me.TextBox16)
        Me.Table1.Body.SetCellContent(0, 9, Me.TextBox18)
        Me.Table1.Body.SetCellContent(0, 10, Me.TextBox20)
        Me.Table1.Body.SetCellContent(0, 11, Me.TextBox22)
        Me.Table1.Body.SetCellContent(0, 12, Me.TextBox24)
        Me.Table1.Body.SetCellContent(0, 13, Me.TextBox26)
        Me.Table1.Body.SetCellContent(0, 14, Me.TextBox28)
        Me.Table1.Body.SetCellContent(0, 15, Me.TextBox30)
        Me.Table1.Body.SetCellContent(0, 16, Me.TextBox32)
        Me.Table1.Body.SetCellContent(0, 17, Me.TextBox34)
        Me.Table1.Body.SetCellContent(0, 18, Me.TextBox36)
        Me.Table1.Body.SetCellContent(0, 19, Me.TextBox9)
        Me.Table1.Body.SetCellContent(0, 20, Me.TextBox17)
        Me.Table1.Body.SetCellContent(0, 25, Me.TextBox25)
        Me.Table1.Body.SetCellContent(0, 21, Me.TextBox13)
        Me.Table1.Body.SetCellContent(0, 22, Me.TextBox29)
        Me.Table1.Body.SetCellContent(0, 23, Me.TextBox33)
        Me.Table1.Body.SetCellContent(0, 24, Me.TextBox56)
        Me.Table1.Body.SetCellContent(0, 26, Me.TextBox59)
        Me.Table1.Body.SetCellContent(0, 27, Me.TextBox63)
        Me.Table1.Body.SetCellContent(0, 28, Me.TextBox66)
        Me.Table1.Body.SetCellContent(0, 29, Me.TextBox69)
        Me.Table1.Body.SetCellContent(0, 30, Me.TextBox72)
        Me.Table1.Body.SetCellContent(0, 31, Me.TextBox75)
        Me.Table1.Body.SetCellContent(0, 32, Me.TextBox78)
        Me.Table1.Body.SetCellContent(0, 33, Me.TextBox81)
        Me.Table1.Body.SetCellContent(0, 34, Me.TextBox84)
        Me.Table1.Body.SetCellContent(0, 35, Me.TextBox87)
        Me.Table1.Body.SetCellContent(0, 36, Me.TextBox90)
        Me.Table1.Body.SetCellContent(0, 37, Me.TextBox93)
        Me.Table1.Body.SetCellContent(0, 38, Me.TextBox96)
        Me.Table1.Body.SetCellContent(0, 39, Me.TextBox67)
        Me.Table1.Body.SetCellContent(0, 40, Me.TextBox79)
        Me.Table1.Body.SetCellContent(0, 41, Me.TextBox91)
        Me.Table1.Body.SetCellContent(0, 42, Me.TextBox85)
        Me.Table1.Body.SetCellContent(0, 43, Me.TextBox99)
        Me.Table1.Body.SetCellContent(0, 44, Me.TextBox102)
        Me.Table1.Body.SetCellContent(0, 45, Me.TextBox105)
        Me.Table1.Body.SetCellContent(0, 46, Me.TextBox108)
        Me.Table1.Body.SetCellContent(0, 47, Me.TextBox111)
        Me.Table1.Body.SetCellContent(0, 48, Me.TextBox114)
        Me.Table1.Body.SetCellContent(0, 49, Me.TextBox117)
        Me.Table1.Body.SetCellContent(0, 50, Me.TextBox139)
        Me.Table1.Body.SetCellContent(0, 2, Me.TextBox57)
        Me.Table1.Body.SetCellContent(0, 3, Me.TextBox60)
        Me.Table1.Body.SetCellContent(0, 0, Me.TextBox6)
        tableGroup50.Name = "group50"
        tableGroup50.ReportItem = Me.TextBox92
        tableGroup3.ChildGroups.Add(tableGroup50)
        tableGroup3.Name = "group15"
        tableGroup3.ReportItem = Me.TextBox4
        tableGroup56.Name = "group56"
        tableGroup56.ReportItem = Me.TextBox94
        tableGroup4.ChildGroups.Add(tableGroup56)
        tableGroup4.Name = "tableGroup"
        tableGroup4.ReportItem = Me.TextBox1
        tableGroup60.Name = "group60"
        tableGroup60.ReportItem = Me.TextBox95
        tableGroup26.ChildGroups.Add(tableGroup60)
        tableGroup26.Name = "group16"
        tableGroup26.ReportItem = Me.TextBox38
        tableGroup62.Name = "group62"
        tableGroup62.ReportItem = Me.TextBox98
        tableGroup27.ChildGroups.Add(tableGroup62)
        tableGroup27.Name = "group17"
        tableGroup27.ReportItem = Me.TextBox39
        tableGroup64.Name = "group64"
        tableGroup64.ReportItem = Me.TextBox100
        tableGroup28.ChildGroups.Add(tableGroup64)
        tableGroup28.Name = "group18"
        tableGroup28.ReportItem = Me.TextBox40
        tableGroup66.Name = "group66"
        tableGroup66.ReportItem = Me.TextBox101
        tableGroup29.ChildGroups.Add(tableGroup66)
        tableGroup29.Name = "group19"
        tableGroup29.ReportItem = Me.TextBox41
        tableGroup1.ChildGroups.Add(tableGroup26)
        tableGroup1.ChildGroups.Add(tableGroup27)
        tableGroup1.ChildGroups.Add(tableGroup28)
        tableGroup1.ChildGroups.Add(tableGroup29)
        tableGroup1.Name = "tableGroup1"
        tableGroup1.ReportItem = Me.txtDisc1
        tableGroup67.Name = "group67"
        tableGroup67.ReportItem = Me.TextBox103
        tableGroup11.ChildGroups.Add(tableGroup67)
        tableGroup11.Name = "group20"
        tableGroup11.ReportItem = Me.TextBox11
        tableGroup68.Name = "group68"
        tableGroup68.ReportItem = Me.TextBox104
        tableGroup12.ChildGroups.Add(tableGroup68)
        tableGroup12.Name = "group21"
        tableGroup12.ReportItem = Me.TextBox58
        tableGroup69.Name = "group69"
        tableGroup69.ReportItem = Me.TextBox106
        tableGroup13.ChildGroups.Add(tableGroup69)
        tableGroup13.Name = "group22"
        tableGroup13.ReportItem = Me.TextBox73
        tableGroup70.Name = "group70"
        tableGroup70.ReportItem = Me.TextBox107
        tableGroup25.ChildGroups.Add(tableGroup70)
        tableGroup25.Name = "group23"
        tableGroup25.ReportItem = Me.TextBox83
        tableGroup2.ChildGroups.Add(tableGroup11)
        tableGroup2.ChildGroups.Add(tableGroup12)
        tableGroup2.ChildGroups.Add(tableGroup13)
        tableGroup2.ChildGroups.Add(tableGroup25)
        tableGroup2.Name = "group2"
        tableGroup2.ReportItem = Me.txtDisc2
        tableGroup71.Name = "group71"
        tableGroup71.ReportItem = Me.TextBox109
        tableGroup30.ChildGroups.Add(tableGroup71)
        tableGroup30.Name = "group24"
        tableGroup30.ReportItem = Me.TextBox19
        tableGroup72.Name = "group72"
        tableGroup72.ReportItem = Me.TextBox110
        tableGroup31.ChildGroups.Add(tableGroup72)
        tableGroup31.Name = "group25"
        tableGroup31.ReportItem = Me.TextBox61
        tableGroup73.Name = "group73"
        tableGroup73.ReportItem = Me.TextBox112
        tableGroup32.ChildGroups.Add(tableGroup73)
        tableGroup32.Name = "group26"
        tableGroup32.ReportItem = Me.TextBox74
        tableGroup74.Name = "group74"
        tableGroup74.ReportItem = Me.TextBox113
        tableGroup33.ChildGroups.Add(tableGroup74)
        tableGroup33.Name = "group27"
        tableGroup33.ReportItem = Me.TextBox86
        tableGroup9.ChildGroups.Add(tableGroup30)
        tableGroup9.ChildGroups.Add(tableGroup31)
        tableGroup9.ChildGroups.Add(tableGroup32)
        tableGroup9.ChildGroups.Add(tableGroup33)
        tableGroup9.Name = "group6"
        tableGroup9.ReportItem = Me.txtDisc3
        tableGroup75.Name = "group75"
        tableGroup75.ReportItem = Me.TextBox115
        tableGroup34.ChildGroups.Add(tableGroup75)
        tableGroup34.Name = "group28"
        tableGroup34.ReportItem = Me.TextBox27
        tableGroup76.Name = "group76"
        tableGroup76.ReportItem = Me.TextBox116
        tableGroup35.ChildGroups.Add(tableGroup76)
        tableGroup35.Name = "group29"
        tableGroup35.ReportItem = Me.TextBox43
        tableGroup77.Name = "group77"
        tableGroup77.ReportItem = Me.TextBox118
        tableGroup36.ChildGroups.Add(tableGroup77)
        tableGroup36.Name = "group30"
        tableGroup36.ReportItem = Me.TextBox44
        tableGroup78.Name = "group78"
        tableGroup78.ReportItem = Me.TextBox119
        tableGroup37.ChildGroups.Add(tableGroup78)
        tableGroup37.Name = "group31"
        tableGroup37.ReportItem = Me.TextBox45
        tableGroup10.ChildGroups.Add(tableGroup34)
        tableGroup10.ChildGroups.Add(tableGroup35)
        tableGroup10.ChildGroups.Add(tableGroup36)
        tableGroup10.ChildGroups.Add(tableGroup37)
        tableGroup10.Name = "group10"
        tableGroup10.ReportItem = Me.txtDisc4
        tableGroup79.Name = "group79"
        tableGroup79.ReportItem = Me.TextBox120
        tableGroup38.ChildGroups.Add(tableGroup79)
        tableGroup38.Name = "group32"
        tableGroup38.ReportItem = Me.TextBox35
        tableGroup80.Name = "group80"
        tableGroup80.ReportItem = Me.TextBox121
        tableGroup39.ChildGroups.Add(tableGroup80)
        tableGroup39.Name = "group1"
        tableGroup39.ReportItem = Me.TextBox47
        tableGroup81.Name = "group81"
        tableGroup81.ReportItem = Me.TextBox122
        tableGroup40.ChildGroups.Add(tableGroup81)
        tableGroup40.Name = "group4"
        tableGroup40.ReportItem = Me.TextBox48
        tableGroup82.Name = "group82"
        tableGroup82.ReportItem = Me.TextBox123
        tableGroup41.ChildGroups.Add(tableGroup82)
        tableGroup41.Name = "group"
        tableGroup41.ReportItem = Me.TextBox49
        tableGroup8.ChildGroups.Add(tableGroup38)
        tableGroup8.ChildGroups.Add(tableGroup39)
        tableGroup8.ChildGroups.Add(tableGroup40)
        tableGroup8.ChildGroups.Add(tableGroup41)
        tableGroup8.Name = "group14"
        tableGroup8.ReportItem = Me.txtDisc5
        tableGroup83.Name = "group83"
        tableGroup83.ReportItem = Me.TextBox124
        tableGroup42.ChildGroups.Add(tableGroup83)
        tableGroup42.Name = "group3"
        tableGroup42.ReportItem = Me.TextBox37
        tableGroup84.Name = "group84"
        tableGroup84.ReportItem = Me.TextBox125
        tableGroup43.ChildGroups.Add(tableGroup84)
        tableGroup43.Name = "group5"
        tableGroup43.ReportItem = Me.TextBox51
        tableGroup85.Name = "group85"
        tableGroup85.ReportItem = Me.TextBox126
        tableGroup44.ChildGroups.Add(tableGroup85)
        tableGroup44.Name = "group8"
        tableGroup44.ReportItem = Me.TextBox52
        tableGroup86.Name = "group86"
        tableGroup86.ReportItem = Me.TextBox127
        tableGroup45.ChildGroups.Add(tableGroup86)
        tableGroup45.Name = "group7"
        tableGroup45.ReportItem = Me.TextBox53
        tableGroup5.ChildGroups.Add(tableGroup42)
        tableGroup5.ChildGroups.Add(tableGroup43)
        tableGroup5.ChildGroups.Add(tableGroup44)
        tableGroup5.ChildGroups.Add(tableGroup45)
        tableGroup5.Name = "group13"
        tableGroup5.ReportItem = Me.txtDisc6
        tableGroup87.Name = "group87"
        tableGroup87.ReportItem = Me.TextBox128
        tableGroup46.ChildGroups.Add(tableGroup87)
        tableGroup46.Name = "group11"
        tableGroup46.ReportItem = Me.TextBox42
        tableGroup88.Name = "group88"
        tableGroup88.ReportItem = Me.TextBox129
        tableGroup47.ChildGroups.Add(tableGroup88)
        tableGroup47.Name = "group33"
        tableGroup47.ReportItem = Me.TextBox7
        tableGroup89.Name = "group89"
        tableGroup89.ReportItem = Me.TextBox130
        tableGroup48.ChildGroups.Add(tableGroup89)
        tableGroup48.Name = "group35"
        tableGroup48.ReportItem = Me.TextBox3
        tableGroup90.Name = "group90"
        tableGroup90.ReportItem = Me.TextBox131
        tableGroup49.ChildGroups.Add(tableGroup90)
        tableGroup49.Name = "group37"
        tableGroup49.ReportItem = Me.TextBox5
        tableGroup6.ChildGroups.Add(tableGroup46)
        tableGroup6.ChildGroups.Add(tableGroup47)
        tableGroup6.ChildGroups.Add(tableGroup48)
        tableGroup6.ChildGroups.Add(tableGroup49)
        tableGroup6.Name = "group9"
        tableGroup6.ReportItem = Me.txtDisc7
        tableGroup91.Name = "group91"
        tableGroup91.ReportItem = Me.TextBox132
        tableGroup51.ChildGroups.Add(tableGroup91)
        tableGroup51.Name = "group39"
        tableGroup51.ReportItem = Me.TextBox21
        tableGroup92.Name = "group92"
        tableGroup92.ReportItem = Me.TextBox133
        tableGroup52.ChildGroups.Add(tableGroup92)
        tableGroup52.Name = "group41"
        tableGroup52.ReportItem = Me.TextBox31
        tableGroup93.Name = "group93"
        tableGroup93.ReportItem = Me.TextBox134
        tableGroup53.ChildGroups.Add(tableGroup93)
        tableGroup53.Name = "group43"
        tableGroup53.ReportItem = Me.TextBox15
        tableGroup94.Name = "group94"
        tableGroup94.ReportItem = Me.TextBox135
        tableGroup54.ChildGroups.Add(tableGroup94)
        tableGroup54.Name = "group45"
        tableGroup54.ReportItem = Me.TextBox23
        tableGroup7.ChildGroups.Add(tableGroup51)
        tableGroup7.ChildGroups.Add(tableGroup52)
        tableGroup7.ChildGroups.Add(tableGroup53)
        tableGroup7.ChildGroups.Add(tableGroup54)
        tableGroup7.Name = "group38"
        tableGroup7.ReportItem = Me.txtDisc8
        tableGroup95.Name = "group95"
        tableGroup95.ReportItem = Me.TextBox136
        tableGroup57.ChildGroups.Add(tableGroup95)
        tableGroup57.Name = "group47"
        tableGroup57.ReportItem = Me.TextBox46
        tableGroup96.Name = "group96"
        tableGroup96.ReportItem = Me.TextBox137
        tableGroup58.ChildGroups.Add(tableGroup96)
        tableGroup58.Name = "group49"
        tableGroup58.ReportItem = Me.TextBox62
        tableGroup97.Name = "group97"
        tableGroup97.ReportItem = Me.TextBox138
        tableGroup59.ChildGroups.Add(tableGroup97)
        tableGroup59.Name = "group51"
        tableGroup59.ReportItem = Me.TextBox65
        tableGroup98.Name = "group98"
        tableGroup98.ReportItem = Me.TextBox140
        tableGroup112.ChildGroups.Add(tableGroup98)
        tableGroup112.Name = "group53"
        tableGroup112.ReportItem = Me.TextBox68
        tableGroup23.ChildGroups.Add(tableGroup57)
        tableGroup23.ChildGroups.Add(tableGroup58)
        tableGroup23.ChildGroups.Add(tableGroup59)
        tableGroup23.ChildGroups.Add(tableGroup112)
        tableGroup23.Name = "group46"
        tableGroup23.ReportItem = Me.txtDisc9
        tableGroup99.Name = "group99"
        tableGroup99.ReportItem = Me.TextBox141
        tableGroup61.ChildGroups.Add(tableGroup99)
        tableGroup61.Name = "group55"
        tableGroup61.ReportItem = Me.TextBox50
        tableGroup100.Name = "group100"
        tableGroup100.ReportItem = Me.TextBox142
        tableGroup113.ChildGroups.Add(tableGroup100)
        tableGroup113.Name = "group34"
        tableGroup113.ReportItem = Me.TextBox70
        tableGroup101.Name = "group101"
        tableGroup101.ReportItem = Me.TextBox143
        tableGroup63.ChildGroups.Add(tableGroup101)
        tableGroup63.Name = "group40"
        tableGroup63.ReportItem = Me.TextBox77
        tableGroup102.Name = "group102"
        tableGroup102.ReportItem = Me.TextBox144
        tableGroup114.ChildGroups.Add(tableGroup102)
        tableGroup114.Name = "group44"
        tableGroup114.ReportItem = Me.TextBox80
        tableGroup14.ChildGroups.Add(tableGroup61)
        tableGroup14.ChildGroups.Add(tableGroup113)
        tableGroup14.ChildGroups.Add(tableGroup63)
        tableGroup14.ChildGroups.Add(tableGroup114)
        tableGroup14.Name = "group54"
        tableGroup14.ReportItem = Me.txtDisc10
        tableGroup103.Name = "group103"
        tableGroup103.ReportItem = Me.TextBox145
        tableGroup65.ChildGroups.Add(tableGroup103)
        tableGroup65.Name = "group36"
        tableGroup65.ReportItem = Me.TextBox54
        tableGroup104.Name = "group104"
        tableGroup104.ReportItem = Me.TextBox146
        tableGroup55.ChildGroups.Add(tableGroup104)
        tableGroup55.Name = "group48"
        tableGroup55.ReportItem = Me.TextBox71
        tableGroup105.Name = "group105"
        tableGroup105.ReportItem = Me.TextBox147
        tableGroup15.ChildGroups.Add(tableGroup105)
        tableGroup15.Name = "group52"
        tableGroup15.ReportItem = Me.TextBox82
        tableGroup106.Name = "group106"
        tableGroup106.ReportItem = Me.TextBox148
        tableGroup16.ChildGroups.Add(tableGroup106)
        tableGroup16.Name = "group57"
        tableGroup16.ReportItem = Me.TextBox89
        tableGroup17.ChildGroups.Add(tableGroup65)
        tableGroup17.ChildGroups.Add(tableGroup55)
        tableGroup17.ChildGroups.Add(tableGroup15)
        tableGroup17.ChildGroups.Add(tableGroup16)
        tableGroup17.Name = "group12"
        tableGroup17.ReportItem = Me.txtDisc11
        tableGroup107.Name = "group107"
        tableGroup107.ReportItem = Me.TextBox149
        tableGroup18.ChildGroups.Add(tableGroup107)
        tableGroup18.Name = "group59"
        tableGroup18.ReportItem = Me.TextBox55
        tableGroup108.Name = "group108"
        tableGroup108.ReportItem = Me.TextBox150
        tableGroup19.ChildGroups.Add(tableGroup108)
        tableGroup19.Name = "group61"
        tableGroup19.ReportItem = Me.TextBox64
        tableGroup109.Name = "group109"
        tableGroup109.ReportItem = Me.TextBox151
        tableGroup20.ChildGroups.Add(tableGroup109)
        tableGroup20.Name = "group63"
        tableGroup20.ReportItem = Me.TextBox76
        tableGroup110.Name = "group110"
        tableGroup110.ReportItem = Me.TextBox152
        tableGroup21.ChildGroups.Add(tableGroup110)
        tableGroup21.Name = "group65"
        tableGroup21.ReportItem = Me.TextBox88
        tableGroup22.ChildGroups.Add(tableGroup18)
        tableGroup22.ChildGroups.Add(tableGroup19)
        tableGroup22.ChildGroups.Add(tableGroup20)
        tableGroup22.ChildGroups.Add(tableGroup21)
        tableGroup22.Name = "group58"
        tableGroup22.ReportItem = Me.txtDisc12
        tableGroup111.Name = "group111"
        tableGroup111.ReportItem = Me.TextBox153
        tableGroup24.ChildGroups.Add(tableGroup111)
        tableGroup24.Name = "group42"
        tableGroup24.ReportItem = Me.TextBox97
        Me.Table1.ColumnGroups.Add(tableGroup3)
        Me.Table1.ColumnGroups.Add(tableGroup4)
        Me.Table1.ColumnGroups.Add(tableGroup1)
        Me.Table1.ColumnGroups.Add(tableGroup2)
        Me.Table1.ColumnGroups.Add(tableGroup9)
        Me.Table1.ColumnGroups.Add(tableGroup10)
        Me.Table1.ColumnGroups.Add(tableGroup8)
        Me.Table1.ColumnGroups.Add(tableGroup5)
        Me.Table1.ColumnGroups.Add(tableGroup6)
        Me.Table1.ColumnGroups.Add(tableGroup7)
        Me.Table1.ColumnGroups.Add(tableGroup23)
        Me.Table1.ColumnGroups.Add(tableGroup14)
        Me.Table1.ColumnGroups.Add(tableGroup17)
        Me.Table1.ColumnGroups.Add(tableGroup22)
        Me.Table1.ColumnGroups.Add(tableGroup24)
        Me.Table1.ColumnHeadersPrintOnEveryPage = True
        Me.Table1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox2, Me.TextBox8, Me.TextBox10, Me.TextBox12, Me.TextBox14, Me.TextBox16, Me.TextBox18, Me.TextBox20, Me.TextBox22, Me.TextBox24, Me.TextBox26, Me.TextBox28, Me.TextBox30, Me.TextBox32, Me.TextBox34, Me.TextBox36, Me.TextBox9, Me.TextBox17, Me.TextBox25, Me.TextBox13, Me.TextBox29, Me.TextBox33, Me.TextBox56, Me.TextBox59, Me.TextBox63, Me.TextBox66, Me.TextBox69, Me.TextBox72, Me.TextBox75, Me.TextBox78, Me.TextBox81, Me.TextBox84, Me.TextBox87, Me.TextBox90, Me.TextBox93, Me.TextBox96, Me.TextBox67, Me.TextBox79, Me.TextBox91, Me.TextBox85, Me.TextBox99, Me.TextBox102, Me.TextBox105, Me.TextBox108, Me.TextBox111, Me.TextBox114, Me.TextBox117, Me.TextBox139, Me.TextBox57, Me.TextBox60, Me.TextBox6, Me.TextBox4, Me.TextBox92, Me.TextBox1, Me.TextBox94, Me.txtDisc1, Me.TextBox38, Me.TextBox95, Me.TextBox39, Me.TextBox98, Me.TextBox40, Me.TextBox100, Me.TextBox41, Me.TextBox101, Me.txtDisc2, Me.TextBox11, Me.TextBox103, Me.TextBox58, Me.TextBox104, Me.TextBox73, Me.TextBox106, Me.TextBox83, Me.TextBox107, Me.txtDisc3, Me.TextBox19, Me.TextBox109, Me.TextBox61, Me.TextBox110, Me.TextBox74, Me.TextBox112, Me.TextBox86, Me.TextBox113, Me.txtDisc4, Me.TextBox27, Me.TextBox115, Me.TextBox43, Me.TextBox116, Me.TextBox44, Me.TextBox118, Me.TextBox45, Me.TextBox119, Me.txtDisc5, Me.TextBox35, Me.TextBox120, Me.TextBox47, Me.TextBox121, Me.TextBox48, Me.TextBox122, Me.TextBox49, Me.TextBox123, Me.txtDisc6, Me.TextBox37, Me.TextBox124, Me.TextBox51, Me.TextBox125, Me.TextBox52, Me.TextBox126, Me.TextBox53, Me.TextBox127, Me.txtDisc7, Me.TextBox42, Me.TextBox128, Me.TextBox7, Me.TextBox129, Me.TextBox3, Me.TextBox130, Me.TextBox5, Me.TextBox131, Me.txtDisc8, Me.TextBox21, Me.TextBox132, Me.TextBox31, Me.TextBox133, Me.TextBox15, Me.TextBox134, Me.TextBox23, Me.TextBox135, Me.txtDisc9, Me.TextBox46, Me.TextBox136, Me.TextBox62, Me.TextBox137, Me.TextBox65, Me.TextBox138, Me.TextBox68, Me.TextBox140, Me.txtDisc10, Me.TextBox50, Me.TextBox141, Me.TextBox70, Me.TextBox142, Me.TextBox77, Me.TextBox143, Me.TextBox80, Me.TextBox144, Me.txtDisc11, Me.TextBox54, Me.TextBox145, Me.TextBox71, Me.TextBox146, Me.TextBox82, Me.TextBox147, Me.TextBox89, Me.TextBox148, Me.txtDisc12, Me.TextBox55, Me.TextBox149, Me.TextBox64, Me.TextBox150, Me.TextBox76, Me.TextBox151, Me.TextBox88, Me.TextBox152, Me.TextBox97, Me.TextBox153})
        Me.Table1.KeepTogether = False
        Me.Table1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(0.0R))
        Me.Table1.Name = "Table1"
    End Sub
End Class
End Namespace
