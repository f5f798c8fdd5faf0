Partial Class R101
    Inherits Telerik.Reporting.Report
    Private Sub InitializeComponentPart13()
        Dim tableGroup3 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup4 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup5 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group24 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group23 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group22 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group25 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group26 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group30 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group29 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group28 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group27 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group31 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group33 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group36 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group35 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group34 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group32 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group37 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group38 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group39 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group42 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group41 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group40 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group43 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group44 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group48 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group47 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group46 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group45 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group49 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group50 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group51 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group52 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group53 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group54 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim detailTableGroup1 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()

        'tableGroup3
        '
        tableGroup3.Name = "tableGroup3"
        tableGroup3.ReportItem = Me.TextBox69
        '
        'tableGroup4
        '
        tableGroup4.Name = "tableGroup4"
        tableGroup4.ReportItem = Me.TextBox71
        '
        'tableGroup5
        '
        tableGroup5.Name = "tableGroup5"
        tableGroup5.ReportItem = Me.TextBox73
        '
        'group24
        '
        group24.Name = "group24"
        group24.ReportItem = Me.TextBox79
        '
        'group23
        '
        group23.Name = "group23"
        group23.ReportItem = Me.TextBox77
        '
        'group22
        '
        group22.Name = "group22"
        group22.ReportItem = Me.TextBox75
        '
        'group25
        '
        group25.Name = "group25"
        group25.ReportItem = Me.TextBox177
        '
        'group26
        '
        group26.Name = "group26"
        group26.ReportItem = Me.TextBox81
        '
        'group30
        '
        group30.Name = "group30"
        group30.ReportItem = Me.TextBox83
        '
        'group29
        '
        group29.Name = "group29"
        group29.ReportItem = Me.TextBox127
        '
        'group28
        '
        group28.Name = "group28"
        group28.ReportItem = Me.TextBox125
        '
        'group27
        '
        group27.Name = "group27"
        group27.ReportItem = Me.TextBox123
        '
        'group31
        '
        group31.Name = "group31"
        group31.ReportItem = Me.TextBox121
        '
        'group33
        '
        group33.Name = "group33"
        group33.ReportItem = Me.TextBox129
        '
        'group36
        '
        group36.Name = "group36"
        group36.ReportItem = Me.TextBox133
        '
        'group35
        '
        group35.Name = "group35"
        group35.ReportItem = Me.TextBox139
        '
        'group34
        '
        group34.Name = "group34"
        group34.ReportItem = Me.TextBox137
        '
        'group32
        '
        group32.Name = "group32"
        group32.ReportItem = Me.TextBox135
        '
        'group37
        '
        group37.Name = "group37"
        group37.ReportItem = Me.TextBox131
        '
        'group38
        '
        group38.Name = "group38"
        group38.ReportItem = Me.TextBox141
        '
        'group39
        '
        group39.Name = "group39"
        group39.ReportItem = Me.TextBox143
        '
        'group42
        '
        group42.Name = "group42"
        group42.ReportItem = Me.TextBox145
        '
        'group41
        '
        group41.Name = "group41"
        group41.ReportItem = Me.TextBox151
        '
        'group40
        '
        group40.Name = "group40"
        group40.ReportItem = Me.TextBox149
        '
        'group43
        '
        group43.Name = "group43"
        group43.ReportItem = Me.TextBox147
        '
        'group44
        '
        group44.Name = "group44"
        group44.ReportItem = Me.TextBox153
        '
        'group48
        '
        group48.Name = "group48"
        group48.ReportItem = Me.TextBox155
        '
        'group47
        '
        group47.Name = "group47"
        group47.ReportItem = Me.TextBox163
        '
        'group46
        '
        group46.Name = "group46"
        group46.ReportItem = Me.TextBox157
        '
        'group45
        '
        group45.Name = "group45"
        group45.ReportItem = Me.TextBox161
        '
        'group49
        '
        group49.Name = "group49"
        group49.ReportItem = Me.TextBox159
        '
        'group50
        '
        group50.Name = "group50"
        group50.ReportItem = Me.TextBox165
        '
        'group51
        '
        group51.Name = "group51"
        group51.ReportItem = Me.TextBox167
        '
        'group52
        '
        group52.Name = "group52"
        group52.ReportItem = Me.TextBox169
        '
        'group53
        '
        group53.Name = "group53"
        group53.ReportItem = Me.TextBox171
        '
        'group54
        '
        group54.Name = "group54"
        group54.ReportItem = Me.TextBox173
        '
        'Table2
        '
        Me.Table2.ColumnGroups.Add(tableGroup3)
        Me.Table2.ColumnGroups.Add(tableGroup4)
        Me.Table2.ColumnGroups.Add(tableGroup5)
        Me.Table2.ColumnGroups.Add(group24)
        Me.Table2.ColumnGroups.Add(group23)
        Me.Table2.ColumnGroups.Add(group22)
        Me.Table2.ColumnGroups.Add(group25)
        Me.Table2.ColumnGroups.Add(group26)
        Me.Table2.ColumnGroups.Add(group30)
        Me.Table2.ColumnGroups.Add(group29)
        Me.Table2.ColumnGroups.Add(group28)
        Me.Table2.ColumnGroups.Add(group27)
        Me.Table2.ColumnGroups.Add(group31)
        Me.Table2.ColumnGroups.Add(group33)
        Me.Table2.ColumnGroups.Add(group36)
        Me.Table2.ColumnGroups.Add(group35)
        Me.Table2.ColumnGroups.Add(group34)
        Me.Table2.ColumnGroups.Add(group32)
        Me.Table2.ColumnGroups.Add(group37)
        Me.Table2.ColumnGroups.Add(group38)
        Me.Table2.ColumnGroups.Add(group39)
        Me.Table2.ColumnGroups.Add(group42)
        Me.Table2.ColumnGroups.Add(group41)
        Me.Table2.ColumnGroups.Add(group40)
        Me.Table2.ColumnGroups.Add(group43)
        Me.Table2.ColumnGroups.Add(group44)
        Me.Table2.ColumnGroups.Add(group48)
        Me.Table2.ColumnGroups.Add(group47)
        Me.Table2.ColumnGroups.Add(group46)
        Me.Table2.ColumnGroups.Add(group45)
        Me.Table2.ColumnGroups.Add(group49)
        Me.Table2.ColumnGroups.Add(group50)
        Me.Table2.ColumnGroups.Add(group51)
        Me.Table2.ColumnGroups.Add(group52)
        Me.Table2.ColumnGroups.Add(group53)
        Me.Table2.ColumnGroups.Add(group54)
        Me.Table2.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox70, Me.TextBox72, Me.TextBox74, Me.TextBox76, Me.TextBox78, Me.TextBox80, Me.TextBox148, Me.TextBox175, Me.TextBox82, Me.TextBox120, Me.TextBox128, Me.TextBox126, Me.TextBox124, Me.TextBox122, Me.TextBox130, Me.TextBox134, Me.TextBox140, Me.TextBox138, Me.TextBox136, Me.TextBox132, Me.TextBox150, Me.TextBox152, Me.TextBox146, Me.TextBox144, Me.TextBox142, Me.TextBox158, Me.TextBox160, Me.TextBox162, Me.TextBox164, Me.TextBox156, Me.TextBox154, Me.TextBox176, Me.TextBox174, Me.TextBox172, Me.TextBox170, Me.TextBox166, Me.TextBox69, Me.TextBox71, Me.TextBox73, Me.TextBox79, Me.TextBox77, Me.TextBox75, Me.TextBox177, Me.TextBox81, Me.TextBox83, Me.TextBox127, Me.TextBox125, Me.TextBox123, Me.TextBox121, Me.TextBox129, Me.TextBox133, Me.TextBox139, Me.TextBox137, Me.TextBox135, Me.TextBox131, Me.TextBox141, Me.TextBox143, Me.TextBox145, Me.TextBox151, Me.TextBox149, Me.TextBox147, Me.TextBox153, Me.TextBox155, Me.TextBox163, Me.TextBox157, Me.TextBox161, Me.TextBox159, Me.TextBox165, Me.TextBox167, Me.TextBox169, Me.TextBox171, Me.TextBox173})
        Me.Table2.KeepTogether = False
        Me.Table2.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.02645833231508732R), Telerik.Reporting.Drawing.Unit.Cm(0.5002008080482483R))
        Me.Table2.Name = "Table2"
        detailTableGroup1.Groupings.Add(New Telerik.Reporting.Grouping(Nothing))
        detailTableGroup1.Name = "detailTableGroup1"
        Me.Table2.RowGroups.Add(detailTableGroup1)
        Me.Table2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Mm(276.60980224609375R), Telerik.Reporting.Drawing.Unit.Cm(1.0R))
        Me.Table2.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.Table2.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        '
        'TextBox70
        '
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox70.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox70.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox70.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox70.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox70.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox70.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox70.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox70.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox70.Value = "= Fields.Modulo1"
        '
        'TextBox72
        '
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox72.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox72.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox72.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox72.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox72.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox72.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox72.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox72.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox72.Value = "= Fields.Regime1"
        '
        'TextBox74
        '
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox74.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox74.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox74.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox74.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox74.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox74.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox74.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox74.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox74.Value = "= Fields.Classificacao1"
        '
        'TextBox76
        '
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.9697077870368958R), Telerik.Reporting.Drawing.Unit.Mm(5.0R))
        Me.TextBox76.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox76.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox76.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox76.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox76.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox76.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox76.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox76.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox76.StyleName = ""
        Me.TextBox76.Value = "= Fields.Averbamento1"
        '
        'TextBox78
        '
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8140000700950623R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox78.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox78.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox78.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox78.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox78.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox78.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox78.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox78.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox78.StyleName = ""
        Me.TextBox78.Value = "= Fields.Faltas1"
        '
        'TextBox80
        '
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.7000000476837158R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox80.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox80.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox80.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox80.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox80.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox80.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(6.0R)
        Me.TextBox80.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox80.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox80.StyleName = ""
        Me.TextBox80.Value = "= Fields.Data1"
        '
        'TextBox148
        '
        Me.TextBox148.Name = "TextBox148"
        Me.TextBox148.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.996165931224823R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox148.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox148.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox148.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox148.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox148.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox148.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox148.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox148.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox148.StyleName = ""
        Me.TextBox148.Value = "= Fields.Averbamento4"
        '
        'TextBox175
        '
        Me.TextBox175.Name = "TextBox175"
        Me.TextBox175.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox175.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox175.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox175.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox175.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox175.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox175.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox175.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox175.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox175.Value = "= Fields.Modulo2"
        '
        'TextBox82
        '
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox82.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox82.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox82.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox82.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox82.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox82.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox82.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox82.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox82.Value = "= Fields.Regime2"
        '
        'TextBox120
        '
        Me.TextBox120.Name = "TextBox120"
        Me.TextBox120.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox120.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox120.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox120.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox120.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox120.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox120.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox120.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox120.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox120.Value = "= Fields.Classificacao2"
        '
        'TextBox128
        '
        Me.TextBox128.Name = "TextBox128"
        Me.TextBox128.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.7000000476837158R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox128.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox128.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox128.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox128.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox128.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox128.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(6.0R)
        Me.TextBox128.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox128.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox128.StyleName = ""
        Me.TextBox128.Value = "= Fields.Data2"
        '
        'TextBox126
        '
        Me.TextBox126.Name = "TextBox126"
        Me.TextBox126.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8140000700950623R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox126.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox126.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox126.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox126.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox126.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox126.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox126.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox126.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox126.StyleName = ""
        Me.TextBox126.Value = "= Fields.Faltas2"
        '
        'TextBox124
        '
        Me.TextBox124.Name = "TextBox124"
        Me.TextBox124.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.0226243734359741R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox124.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox124.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox124.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox124.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox124.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox124.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox124.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox124.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox124.StyleName = ""
        Me.TextBox124.Value = "= Fields.Averbamento2"
        '
        'TextBox122
        '
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox122.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox122.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox122.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox122.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox122.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox122.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox122.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox122.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox122.Value = "= Fields.Modulo3"
        '
        'TextBox130
        '
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox130.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox130.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox130.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox130.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox130.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox130.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox130.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox130.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox130.Value = "= Fields.Regime3"
        '
        'TextBox134
        '
        Me.TextBox134.Name = "TextBox134"
        Me.TextBox134.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox134.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox134.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox134.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox134.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox134.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox134.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox134.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox134.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox134.Value = "= Fields.Classificacao3"
        '
        'TextBox140
        '
        Me.TextBox140.Name = "TextBox140"
        Me.TextBox140.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.7000000476837158R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox140.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox140.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox140.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox140.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox140.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox140.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(6.0R)
        Me.TextBox140.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox140.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox140.StyleName = ""
        Me.TextBox140.Value = "= Fields.Data3"
        '
        'TextBox138
        '
        Me.TextBox138.Name = "TextBox138"
        Me.TextBox138.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8140000700950623R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox138.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox138.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox138.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox138.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox138.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox138.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox138.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox138.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox138.StyleName = ""
        Me.TextBox138.Value = "= Fields.Faltas3"
        '
        'TextBox136
        '
        Me.TextBox136.Name = "TextBox136"
        Me.TextBox136.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.9697077870368958R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox136.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox136.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox136.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox136.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox136.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox136.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox136.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox136.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox136.StyleName = ""
        Me.TextBox136.Value = "= Fields.Averbamento3"
        '
        'TextBox132
        '
        Me.TextBox132.Name = "TextBox132"
        Me.TextBox132.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8140000700950623R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox132.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox132.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox132.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox132.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox132.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox132.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox132.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox132.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox132.StyleName = ""
        Me.TextBox132.Value = "= Fields.Faltas4"
        '
        'TextBox150
        '
        Me.TextBox150.Name = "TextBox150"
        Me.TextBox150.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.7000000476837158R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox150.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox150.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox150.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox150.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox150.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox150.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(6.0R)
        Me.TextBox150.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox150.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox150.StyleName = ""
        Me.TextBox150.Value = "= Fields.Data4"
        '
        'TextBox152
        '
        Me.TextBox152.Name = "TextBox152"
        Me.TextBox152.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox152.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox152.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox152.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox152.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox152.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox152.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox152.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox152.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox152.Value = "= Fields.Classificacao4"
        '
        'TextBox146
        '
        Me.TextBox146.Name = "TextBox146"
        Me.TextBox146.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox146.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox146.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox146.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox146.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox146.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox146.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox146.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox146.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox146.Value = "= Fields.Regime4"
        '
        'TextBox144
        '
        Me.TextBox144.Name = "TextBox144"
        Me.TextBox144.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox144.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox144.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox144.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox144.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox144.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox144.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox144.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox144.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox144.Value = "= Fields.Modulo4"
        '
        'TextBox142
        '
        Me.TextBox142.Name = "TextBox142"
        Me.TextBox142.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.996165931224823R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox142.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox142.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox142.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox142.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox142.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox142.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox142.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox142.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox142.StyleName = ""
        Me.TextBox142.Value = "= Fields.Averbamento5"
        '
        'TextBox158
        '
        Me.TextBox158.Name = "TextBox158"
        Me.TextBox158.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8140000700950623R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox158.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox158.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox158.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox158.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox158.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox158.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox158.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox158.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox158.StyleName = ""
        Me.TextBox158.Value = "= Fields.Faltas5"
        '
        'TextBox160
        '
        Me.TextBox160.Name = "TextBox160"
        Me.TextBox160.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.7000000476837158R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox160.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox160.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox160.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox160.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox160.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox160.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(6.0R)
        Me.TextBox160.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox160.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox160.StyleName = ""
        Me.TextBox160.Value = "= Fields.Data5"
        '
        'TextBox162
        '
        Me.TextBox162.Name = "TextBox162"
        Me.TextBox162.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox162.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox162.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox162.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox162.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox162.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox162.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox162.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox162.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox162.Value = "= Fields.Classificacao5"
        '
        'TextBox164
        '
        Me.TextBox164.Name = "TextBox164"
        Me.TextBox164.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox164.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox164.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox164.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox164.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox164.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox164.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox164.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox164.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox164.Value = "= Fields.Regime5"
        '
        'TextBox156
        '
        Me.TextBox156.Name = "TextBox156"
        Me.TextBox156.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox156.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox156.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox156.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox156.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox156.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox156.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox156.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox156.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox156.Value = "= Fields.Modulo5"
        '
        'TextBox154
        '
        Me.TextBox154.Name = "TextBox154"
    End Sub
End Class
