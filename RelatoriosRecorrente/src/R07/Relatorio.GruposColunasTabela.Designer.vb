Namespace R07
Partial Class Relatorio
    Inherits Telerik.Reporting.Report
    Private Sub InitializeComponentPart4()
        Dim group1 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group2 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group3 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group4 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group5 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group6 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group7 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group8 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group9 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group10 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group11 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group12 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group13 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group14 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group15 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group16 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group17 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group18 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group19 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group20 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group21 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group22 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group23 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group24 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group25 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group26 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group27 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group28 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group29 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group30 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group31 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group32 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group33 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group34 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group35 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group36 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group37 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group38 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group39 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group40 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group41 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group42 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group43 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group44 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group45 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group46 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group47 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group48 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group49 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group50 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group51 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group52 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group53 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group54 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group55 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group56 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group57 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group58 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group59 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group60 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group61 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group62 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group63 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group64 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group65 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group66 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group67 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group68 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group69 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group70 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group71 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group72 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group73 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group74 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group75 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group76 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group77 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group78 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group79 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group80 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group81 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group82 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group83 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim formattingRule1 As Telerik.Reporting.Drawing.FormattingRule = New Telerik.Reporting.Drawing.FormattingRule()
        Dim sizeU2 As Telerik.Reporting.Drawing.SizeU
        Dim pointU3 As Telerik.Reporting.Drawing.PointU
        '
        'group1
        '
        group1.Name = "tableGroup"
        group1.ReportItem = Me.TextBox1
        '
        'group3
        '
        group3.Name = "group16"
        group3.ReportItem = Me.TextBox38
        '
        'group4
        '
        group4.Name = "group17"
        group4.ReportItem = Me.TextBox39
        '
        'group5
        '
        group5.Name = "group18"
        group5.ReportItem = Me.TextBox40
        '
        'group6
        '
        group6.Name = "group19"
        group6.ReportItem = Me.TextBox41
        '
        'group2
        '
        group2.ChildGroups.Add(group3)
        group2.ChildGroups.Add(group4)
        group2.ChildGroups.Add(group5)
        group2.ChildGroups.Add(group6)
        group2.Name = "tableGroup1"
        group2.ReportItem = Me.txtDisc1
        '
        'group8
        '
        group8.Name = "group20"
        group8.ReportItem = Me.TextBox37
        '
        'group9
        '
        group9.Name = "group21"
        group9.ReportItem = Me.TextBox134
        '
        'group10
        '
        group10.Name = "group22"
        group10.ReportItem = Me.TextBox137
        '
        'group11
        '
        group11.Name = "group23"
        group11.ReportItem = Me.TextBox140
        '
        'group7
        '
        group7.ChildGroups.Add(group8)
        group7.ChildGroups.Add(group9)
        group7.ChildGroups.Add(group10)
        group7.ChildGroups.Add(group11)
        group7.Name = "group2"
        group7.ReportItem = Me.txtDisc2
        '
        'group13
        '
        group13.Name = "group24"
        group13.ReportItem = Me.TextBox42
        '
        'group14
        '
        group14.Name = "group25"
        group14.ReportItem = Me.TextBox43
        '
        'group15
        '
        group15.Name = "group26"
        group15.ReportItem = Me.TextBox44
        '
        'group16
        '
        group16.Name = "group27"
        group16.ReportItem = Me.TextBox45
        '
        'group12
        '
        group12.ChildGroups.Add(group13)
        group12.ChildGroups.Add(group14)
        group12.ChildGroups.Add(group15)
        group12.ChildGroups.Add(group16)
        group12.Name = "group6"
        group12.ReportItem = Me.txtDisc3
        '
        'group18
        '
        group18.Name = "group28"
        group18.ReportItem = Me.TextBox46
        '
        'group19
        '
        group19.Name = "group29"
        group19.ReportItem = Me.TextBox47
        '
        'group20
        '
        group20.Name = "group30"
        group20.ReportItem = Me.TextBox48
        '
        'group21
        '
        group21.Name = "group31"
        group21.ReportItem = Me.TextBox49
        '
        'group17
        '
        group17.ChildGroups.Add(group18)
        group17.ChildGroups.Add(group19)
        group17.ChildGroups.Add(group20)
        group17.ChildGroups.Add(group21)
        group17.Name = "group10"
        group17.ReportItem = Me.txtDisc4
        '
        'group23
        '
        group23.Name = "group32"
        group23.ReportItem = Me.TextBox50
        '
        'group24
        '
        group24.Name = "group1"
        group24.ReportItem = Me.TextBox51
        '
        'group25
        '
        group25.Name = "group4"
        group25.ReportItem = Me.TextBox52
        '
        'group26
        '
        group26.Name = "group"
        group26.ReportItem = Me.TextBox53
        '
        'group22
        '
        group22.ChildGroups.Add(group23)
        group22.ChildGroups.Add(group24)
        group22.ChildGroups.Add(group25)
        group22.ChildGroups.Add(group26)
        group22.Name = "group14"
        group22.ReportItem = Me.txtDisc5
        '
        'group28
        '
        group28.Name = "group3"
        group28.ReportItem = Me.TextBox54
        '
        'group29
        '
        group29.Name = "group5"
        group29.ReportItem = Me.TextBox7
        '
        'group30
        '
        group30.Name = "group8"
        group30.ReportItem = Me.TextBox3
        '
        'group31
        '
        group31.Name = "group7"
        group31.ReportItem = Me.TextBox5
        '
        'group27
        '
        group27.ChildGroups.Add(group28)
        group27.ChildGroups.Add(group29)
        group27.ChildGroups.Add(group30)
        group27.ChildGroups.Add(group31)
        group27.Name = "group13"
        group27.ReportItem = Me.txtDisc6
        '
        'group33
        '
        group33.Name = "group11"
        group33.ReportItem = Me.TextBox21
        '
        'group34
        '
        group34.Name = "group33"
        group34.ReportItem = Me.TextBox31
        '
        'group35
        '
        group35.Name = "group35"
        group35.ReportItem = Me.TextBox15
        '
        'group36
        '
        group36.Name = "group37"
        group36.ReportItem = Me.TextBox23
        '
        'group32
        '
        group32.ChildGroups.Add(group33)
        group32.ChildGroups.Add(group34)
        group32.ChildGroups.Add(group35)
        group32.ChildGroups.Add(group36)
        group32.Name = "group9"
        group32.ReportItem = Me.txtDisc7
        '
        'group38
        '
        group38.Name = "group39"
        group38.ReportItem = Me.TextBox58
        '
        'group39
        '
        group39.Name = "group41"
        group39.ReportItem = Me.TextBox62
        '
        'group40
        '
        group40.Name = "group43"
        group40.ReportItem = Me.TextBox65
        '
        'group41
        '
        group41.Name = "group45"
        group41.ReportItem = Me.TextBox68
        '
        'group37
        '
        group37.ChildGroups.Add(group38)
        group37.ChildGroups.Add(group39)
        group37.ChildGroups.Add(group40)
        group37.ChildGroups.Add(group41)
        group37.Name = "group38"
        group37.ReportItem = Me.txtDisc8
        '
        'group43
        '
        group43.Name = "group47"
        group43.ReportItem = Me.TextBox71
        '
        'group44
        '
        group44.Name = "group49"
        group44.ReportItem = Me.TextBox74
        '
        'group45
        '
        group45.Name = "group51"
        group45.ReportItem = Me.TextBox77
        '
        'group46
        '
        group46.Name = "group53"
        group46.ReportItem = Me.TextBox80
        '
        'group42
        '
        group42.ChildGroups.Add(group43)
        group42.ChildGroups.Add(group44)
        group42.ChildGroups.Add(group45)
        group42.ChildGroups.Add(group46)
        group42.Name = "group46"
        group42.ReportItem = Me.txtDisc9
        '
        'group48
        '
        group48.Name = "group55"
        group48.ReportItem = Me.TextBox83
        '
        'group49
        '
        group49.Name = "group34"
        group49.ReportItem = Me.TextBox86
        '
        'group50
        '
        group50.Name = "group40"
        group50.ReportItem = Me.TextBox89
        '
        'group51
        '
        group51.Name = "group44"
        group51.ReportItem = Me.TextBox92
        '
        'group47
        '
        group47.ChildGroups.Add(group48)
        group47.ChildGroups.Add(group49)
        group47.ChildGroups.Add(group50)
        group47.ChildGroups.Add(group51)
        group47.Name = "group54"
        group47.ReportItem = Me.txtDisc10
        '
        'group53
        '
        group53.Name = "group36"
        group53.ReportItem = Me.TextBox95
        '
        'group54
        '
        group54.Name = "group48"
        group54.ReportItem = Me.TextBox64
        '
        'group55
        '
        group55.Name = "group52"
        group55.ReportItem = Me.TextBox76
        '
        'group56
        '
        group56.Name = "group57"
        group56.ReportItem = Me.TextBox88
        '
        'group52
        '
        group52.ChildGroups.Add(group53)
        group52.ChildGroups.Add(group54)
        group52.ChildGroups.Add(group55)
        group52.ChildGroups.Add(group56)
        group52.Name = "group12"
        group52.ReportItem = Me.txtDisc11
        '
        'group58
        '
        group58.Name = "group59"
        group58.ReportItem = Me.TextBox73
        '
        'group59
        '
        group59.Name = "group61"
        group59.ReportItem = Me.TextBox98
        '
        'group60
        '
        group60.Name = "group63"
        group60.ReportItem = Me.TextBox101
        '
        'group61
        '
        group61.Name = "group65"
        group61.ReportItem = Me.TextBox104
        '
        'group57
        '
        group57.ChildGroups.Add(group58)
        group57.ChildGroups.Add(group59)
        group57.ChildGroups.Add(group60)
        group57.ChildGroups.Add(group61)
        group57.Name = "group58"
        group57.ReportItem = Me.txtDisc12
        '
        'group63
        '
        group63.Name = "group67"
        group63.ReportItem = Me.TextBox107
        '
        'group64
        '
        group64.Name = "group50"
        group64.ReportItem = Me.TextBox110
        '
        'group65
        '
        group65.Name = "group60"
        group65.ReportItem = Me.TextBox113
        '
        'group66
        '
        group66.Name = "group64"
        group66.ReportItem = Me.TextBox116
        '
        'group62
        '
        group62.ChildGroups.Add(group63)
        group62.ChildGroups.Add(group64)
        group62.ChildGroups.Add(group65)
        group62.ChildGroups.Add(group66)
        group62.Name = "group66"
        group62.ReportItem = Me.txtDisc13
        '
        'group68
        '
        group68.Name = "group69"
        group68.ReportItem = Me.TextBox119
        '
        'group69
        '
        group69.Name = "group71"
        group69.ReportItem = Me.TextBox100
        '
        'group70
        '
        group70.Name = "group56"
        group70.ReportItem = Me.TextBox112
        '
        'group71
        '
        group71.Name = "group72"
        group71.ReportItem = Me.TextBox122
        '
        'group67
        '
        group67.ChildGroups.Add(group68)
        group67.ChildGroups.Add(group69)
        group67.ChildGroups.Add(group70)
        group67.ChildGroups.Add(group71)
        group67.Name = "group68"
        group67.ReportItem = Me.txtDisc14
        '
        'group73
        '
        group73.Name = "group74"
        group73.ReportItem = Me.TextBox125
        '
        'group74
        '
        group74.Name = "group76"
        group74.ReportItem = Me.TextBox128
        '
        'group75
        '
        group75.Name = "group78"
        group75.ReportItem = Me.TextBox109
        '
        'group76
        '
        group76.Name = "group62"
        group76.ReportItem = Me.TextBox131
        '
        'group72
        '
        group72.ChildGroups.Add(group73)
        group72.ChildGroups.Add(group74)
        group72.ChildGroups.Add(group75)
        group72.ChildGroups.Add(group76)
        group72.Name = "group73"
        group72.ReportItem = Me.txtDisc15
        '
        'group78
        '
        group78.Name = "group70"
        group78.ReportItem = Me.TextBox11
        '
        'group79
        '
        group79.Name = "group77"
        group79.ReportItem = Me.TextBox19
        '
        'group80
        '
        group80.Name = "group80"
        group80.ReportItem = Me.TextBox27
        '
        'group81
        '
        group81.Name = "group82"
        group81.ReportItem = Me.TextBox35
        '
        'group77
        '
        group77.ChildGroups.Add(group78)
        group77.ChildGroups.Add(group79)
        group77.ChildGroups.Add(group80)
        group77.ChildGroups.Add(group81)
        group77.Name = "group15"
        group77.ReportItem = Me.TextBox127
        '
        'group82
        '
        group82.Name = "group42"
        group82.ReportItem = Me.TextBox97
        '
        'Table1
        '
        Me.Table1.ColumnGroups.Add(group1)
        Me.Table1.ColumnGroups.Add(group2)
        Me.Table1.ColumnGroups.Add(group7)
        Me.Table1.ColumnGroups.Add(group12)
        Me.Table1.ColumnGroups.Add(group17)
        Me.Table1.ColumnGroups.Add(group22)
        Me.Table1.ColumnGroups.Add(group27)
        Me.Table1.ColumnGroups.Add(group32)
        Me.Table1.ColumnGroups.Add(group37)
        Me.Table1.ColumnGroups.Add(group42)
        Me.Table1.ColumnGroups.Add(group47)
        Me.Table1.ColumnGroups.Add(group52)
        Me.Table1.ColumnGroups.Add(group57)
        Me.Table1.ColumnGroups.Add(group62)
        Me.Table1.ColumnGroups.Add(group67)
        Me.Table1.ColumnGroups.Add(group72)
        Me.Table1.ColumnGroups.Add(group77)
        Me.Table1.ColumnGroups.Add(group82)
        Me.Table1.ColumnHeadersPrintOnEveryPage = True
        Me.Table1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox2, Me.TextBox8, Me.TextBox10, Me.TextBox12, Me.TextBox14, Me.TextBox16, Me.TextBox18, Me.TextBox20, Me.TextBox22, Me.TextBox24, Me.TextBox26, Me.TextBox28, Me.TextBox30, Me.TextBox32, Me.TextBox34, Me.TextBox36, Me.TextBox9, Me.TextBox17, Me.TextBox25, Me.TextBox13, Me.TextBox29, Me.TextBox33, Me.TextBox56, Me.TextBox59, Me.TextBox63, Me.TextBox66, Me.TextBox69, Me.TextBox72, Me.TextBox75, Me.TextBox78, Me.TextBox81, Me.TextBox84, Me.TextBox87, Me.TextBox90, Me.TextBox93, Me.TextBox96, Me.TextBox67, Me.TextBox79, Me.TextBox91, Me.TextBox85, Me.TextBox99, Me.TextBox102, Me.TextBox105, Me.TextBox108, Me.TextBox111, Me.TextBox114, Me.TextBox117, Me.TextBox120, Me.TextBox103, Me.TextBox115, Me.TextBox123, Me.TextBox126, Me.TextBox129, Me.TextBox121, Me.TextBox132, Me.TextBox135, Me.TextBox138, Me.TextBox141, Me.TextBox130, Me.TextBox139, Me.TextBox142, Me.TextBox145, Me.TextBox148, Me.TextBox151, Me.TextBox57, Me.TextBox60, Me.TextBox1, Me.txtDisc1, Me.TextBox38, Me.TextBox39, Me.TextBox40, Me.TextBox41, Me.txtDisc2, Me.TextBox37, Me.TextBox134, Me.TextBox137, Me.TextBox140, Me.txtDisc3, Me.TextBox42, Me.TextBox43, Me.TextBox44, Me.TextBox45, Me.txtDisc4, Me.TextBox46, Me.TextBox47, Me.TextBox48, Me.TextBox49, Me.txtDisc5, Me.TextBox50, Me.TextBox51, Me.TextBox52, Me.TextBox53, Me.txtDisc6, Me.TextBox54, Me.TextBox7, Me.TextBox3, Me.TextBox5, Me.txtDisc7, Me.TextBox21, Me.TextBox31, Me.TextBox15, Me.TextBox23, Me.txtDisc8, Me.TextBox58, Me.TextBox62, Me.TextBox65, Me.TextBox68, Me.txtDisc9, Me.TextBox71, Me.TextBox74, Me.TextBox77, Me.TextBox80, Me.txtDisc10, Me.TextBox83, Me.TextBox86, Me.TextBox89, Me.TextBox92, Me.txtDisc11, Me.TextBox95, Me.TextBox64, Me.TextBox76, Me.TextBox88, Me.txtDisc12, Me.TextBox73, Me.TextBox98, Me.TextBox101, Me.TextBox104, Me.txtDisc13, Me.TextBox107, Me.TextBox110, Me.TextBox113, Me.TextBox116, Me.txtDisc14, Me.TextBox119, Me.TextBox100, Me.TextBox112, Me.TextBox122, Me.txtDisc15, Me.TextBox125, Me.TextBox128, Me.TextBox109, Me.TextBox131, Me.TextBox127, Me.TextBox11, Me.TextBox19, Me.TextBox27, Me.TextBox35, Me.TextBox97})
        pointU3 = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R))
        Me.Table1.Location = pointU3
        Me.Table1.Name = "Table1"
        group83.Groupings.Add(New Telerik.Reporting.Grouping(Nothing))
        group83.Name = "detailTableGroup"
        Me.Table1.RowGroups.Add(group83)
        sizeU2 = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(39.97239303588867R), Telerik.Reporting.Drawing.Unit.Cm(2.3050003051757812R))
        Me.Table1.Size = sizeU2
        Me.Table1.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.Table1.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.Table1.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.Table1.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        formattingRule1.Filters.Add(New Telerik.Reporting.Filter("= RowNumber()%2", Telerik.Reporting.FilterOperator.Equal, "0"))
        formattingRule1.Style.BackgroundColor = System.Drawing.Color.Lavender
        Me.TextBox2.ConditionalFormatting.AddRange(New Telerik.Reporting.Drawing.FormattingRule() {formattingRule1})
        Me.TextBox2.Name = "TextBox2"
        sizeU2 = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.472397327423096R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox2.Size = sizeU2
        Me.TextBox2.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox2.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox2.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox2.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(2.0R)
        Me.TextBox2.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
        Me.TextBox2.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox2.Value = "=Fields.Nome"
    End Sub
End Class
End Namespace
