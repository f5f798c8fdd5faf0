Namespace R10
Partial Public Class Relatorio
    Inherits Telerik.Reporting.Report
    Private Sub InitializeComponentPart6()
        Dim tableGroup As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tableGroup1 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group16 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group112 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group160 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group4 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group17 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group113 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group161 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group8 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group18 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group2 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group20 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group115 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group163 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group22 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group21 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group116 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group164 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group26 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group30 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group6 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group24 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group118 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group166 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group35 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group25 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group119 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group167 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group40 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group43 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group10 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group28 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group121 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group169 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group51 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group29 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group122 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group170 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group52 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group56 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group14 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group32 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group124 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group172 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group60 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group1 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group125 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group173 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group63 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group75 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group13 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group3 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group127 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group175 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group78 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group5 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group128 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group176 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group79 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group80 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group9 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group11 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group130 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group178 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group81 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group33 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group131 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group179 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group83 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group84 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group38 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group39 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group133 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group181 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group85 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group41 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group134 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group182 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group86 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group87 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group46 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group47 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group136 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group184 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group88 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group49 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group137 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group185 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group89 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group90 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group54 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group55 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group139 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group187 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group91 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group34 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group140 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group188 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group92 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group93 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group12 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group36 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group142 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group190 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group94 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group48 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group143 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group191 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group95 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group96 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group58 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group59 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group145 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group193 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group97 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group61 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group146 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group194 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group98 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group99 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group66 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group67 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group148 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group196 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group100 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group50 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group149 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group197 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group101 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group102 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group68 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group69 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group151 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group199 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group103 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group71 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group152 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group200 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group104 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group105 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group73 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group74 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group154 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group202 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group106 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group76 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group155 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group203 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group107 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group108 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group15 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group109 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group110 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group111 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim group42 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim detailTableGroup As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        tableGroup.Name = "tableGroup"
        tableGroup.ReportItem = Me.TextBox4
        group4.Name = "group4"
        group4.ReportItem = Me.TextBox38
        group160.ChildGroups.Add(group4)
        group160.Name = "group160"
        group160.ReportItem = Me.TextBox200
        group112.ChildGroups.Add(group160)
        group112.Name = "group112"
        group112.ReportItem = Me.TextBox152
        group16.ChildGroups.Add(group112)
        group16.Name = "group16"
        group16.ReportItem = Me.TextBox5
        group8.Name = "group8"
        group8.ReportItem = Me.TextBox39
        group18.Name = "group18"
        group18.ReportItem = Me.TextBox41
        group161.ChildGroups.Add(group8)
        group161.ChildGroups.Add(group18)
        group161.Name = "group161"
        group161.ReportItem = Me.txtSetePorCentoFI_1
        group113.ChildGroups.Add(group161)
        group113.Name = "group113"
        group113.ReportItem = Me.txtDezPorCentoFJFI_1
        group17.ChildGroups.Add(group113)
        group17.Name = "group17"
        group17.ReportItem = Me.txtTTempos1
        tableGroup1.ChildGroups.Add(group16)
        tableGroup1.ChildGroups.Add(group17)
        tableGroup1.Name = "tableGroup1"
        tableGroup1.ReportItem = Me.txtDisc1
        group22.Name = "group22"
        group22.ReportItem = Me.TextBox42
        group163.ChildGroups.Add(group22)
        group163.Name = "group163"
        group163.ReportItem = Me.TextBox24
        group115.ChildGroups.Add(group163)
        group115.Name = "group115"
        group115.ReportItem = Me.TextBox16
        group20.ChildGroups.Add(group115)
        group20.Name = "group20"
        group20.ReportItem = Me.TextBox15
        group26.Name = "group26"
        group26.ReportItem = Me.TextBox46
        group30.Name = "group30"
        group30.ReportItem = Me.TextBox47
        group164.ChildGroups.Add(group26)
        group164.ChildGroups.Add(group30)
        group164.Name = "group164"
        group164.ReportItem = Me.txtSetePorCentoFI_2
        group116.ChildGroups.Add(group164)
        group116.Name = "group116"
        group116.ReportItem = Me.txtDezPorCentoFJFI_2
        group21.ChildGroups.Add(group116)
        group21.Name = "group21"
        group21.ReportItem = Me.txtTTempos2
        group2.ChildGroups.Add(group20)
        group2.ChildGroups.Add(group21)
        group2.Name = "group2"
        group2.ReportItem = Me.txtDisc2
        group35.Name = "group35"
        group35.ReportItem = Me.TextBox52
        group166.ChildGroups.Add(group35)
        group166.Name = "group166"
        group166.ReportItem = Me.TextBox154
        group118.ChildGroups.Add(group166)
        group118.Name = "group118"
        group118.ReportItem = Me.TextBox27
        group24.ChildGroups.Add(group118)
        group24.Name = "group24"
        group24.ReportItem = Me.TextBox40
        group40.Name = "group40"
        group40.ReportItem = Me.TextBox134
        group43.Name = "group43"
        group43.ReportItem = Me.TextBox140
        group167.ChildGroups.Add(group40)
        group167.ChildGroups.Add(group43)
        group167.Name = "group167"
        group167.ReportItem = Me.txtSetePorCentoFI_3
        group119.ChildGroups.Add(group167)
        group119.Name = "group119"
        group119.ReportItem = Me.txtDezPorCentoFJFI_3
        group25.ChildGroups.Add(group119)
        group25.Name = "group25"
        group25.ReportItem = Me.txtTTempos3
        group6.ChildGroups.Add(group24)
        group6.ChildGroups.Add(group25)
        group6.Name = "group6"
        group6.ReportItem = Me.txtDisc3
        group51.Name = "group51"
        group51.ReportItem = Me.TextBox37
        group169.ChildGroups.Add(group51)
        group169.Name = "group169"
        group169.ReportItem = Me.TextBox157
        group121.ChildGroups.Add(group169)
        group121.Name = "group121"
        group121.ReportItem = Me.TextBox44
        group28.ChildGroups.Add(group121)
        group28.Name = "group28"
        group28.ReportItem = Me.TextBox155
        group52.Name = "group52"
        group52.ReportItem = Me.TextBox43
        group56.Name = "group56"
        group56.ReportItem = Me.TextBox45
        group170.ChildGroups.Add(group52)
        group170.ChildGroups.Add(group56)
        group170.Name = "group170"
        group170.ReportItem = Me.txtSetePorCentoFI_4
        group122.ChildGroups.Add(group170)
        group122.Name = "group122"
        group122.ReportItem = Me.txtDezPorCentoFJFI_4
        group29.ChildGroups.Add(group122)
        group29.Name = "group29"
        group29.ReportItem = Me.txtTTempos4
        group10.ChildGroups.Add(group28)
        group10.ChildGroups.Add(group29)
        group10.Name = "group10"
        group10.ReportItem = Me.txtDisc4
        group60.Name = "group60"
        group60.ReportItem = Me.TextBox8
        group172.ChildGroups.Add(group60)
        group172.Name = "group172"
        group172.ReportItem = Me.TextBox61
        group124.ChildGroups.Add(group172)
        group124.Name = "group124"
        group124.ReportItem = Me.TextBox55
        group32.ChildGroups.Add(group124)
        group32.Name = "group32"
        group32.ReportItem = Me.TextBox49
        group63.Name = "group63"
        group63.ReportItem = Me.TextBox73
        group75.Name = "group75"
        group75.ReportItem = Me.TextBox6
        group173.ChildGroups.Add(group63)
        group173.ChildGroups.Add(group75)
        group173.Name = "group173"
        group173.ReportItem = Me.txtSetePorCentoFI_5
        group125.ChildGroups.Add(group173)
        group125.Name = "group125"
        group125.ReportItem = Me.txtDezPorCentoFJFI_5
        group1.ChildGroups.Add(group125)
        group1.Name = "group1"
        group1.ReportItem = Me.txtTTempos5
        group14.ChildGroups.Add(group32)
        group14.ChildGroups.Add(group1)
        group14.Name = "group14"
        group14.ReportItem = Me.txtDisc5
        group78.Name = "group78"
        group78.ReportItem = Me.TextBox17
        group175.ChildGroups.Add(group78)
        group175.Name = "group175"
        group175.ReportItem = Me.TextBox160
        group127.ChildGroups.Add(group175)
        group127.Name = "group127"
        group127.ReportItem = Me.TextBox65
        group3.ChildGroups.Add(group127)
        group3.Name = "group3"
        group3.ReportItem = Me.TextBox158
        group79.Name = "group79"
        group79.ReportItem = Me.TextBox51
        group80.Name = "group80"
        group80.ReportItem = Me.TextBox94
        group176.ChildGroups.Add(group79)
        group176.ChildGroups.Add(group80)
        group176.Name = "group176"
        group176.ReportItem = Me.txtSetePorCentoFI_6
        group128.ChildGroups.Add(group176)
        group128.Name = "group128"
        group128.ReportItem = Me.txtDezPorCentoFJFI_6
        group5.ChildGroups.Add(group128)
        group5.Name = "group5"
        group5.ReportItem = Me.txtTTempos6
        group13.ChildGroups.Add(group3)
        group13.ChildGroups.Add(group5)
        group13.Name = "group13"
        group13.ReportItem = Me.txtDisc6
        group81.Name = "group81"
        group81.ReportItem = Me.TextBox32
        group178.ChildGroups.Add(group81)
        group178.Name = "group178"
        group178.ReportItem = Me.TextBox78
        group130.ChildGroups.Add(group178)
        group130.Name = "group130"
        group130.ReportItem = Me.TextBox76
        group11.ChildGroups.Add(group130)
        group11.Name = "group11"
        group11.ReportItem = Me.TextBox70
        group83.Name = "group83"
        group83.ReportItem = Me.TextBox7
        group84.Name = "group84"
        group84.ReportItem = Me.TextBox53
        group179.ChildGroups.Add(group83)
        group179.ChildGroups.Add(group84)
        group179.Name = "group179"
        group179.ReportItem = Me.txtSetePorCentoFI_7
        group131.ChildGroups.Add(group179)
        group131.Name = "group131"
        group131.ReportItem = Me.txtDezPorCentoFJFI_7
        group33.ChildGroups.Add(group131)
        group33.Name = "group33"
        group33.ReportItem = Me.txtTTempos7
        group9.ChildGroups.Add(group11)
        group9.ChildGroups.Add(group33)
        group9.Name = "group9"
        group9.ReportItem = Me.txtDisc7
        group85.Name = "group85"
        group85.ReportItem = Me.TextBox21
        group181.ChildGroups.Add(group85)
        group181.Name = "group181"
        group181.ReportItem = Me.TextBox163
        group133.ChildGroups.Add(group181)
        group133.Name = "group133"
        group133.ReportItem = Me.TextBox79
        group39.ChildGroups.Add(group133)
        group39.Name = "group39"
        group39.ReportItem = Me.TextBox161
        group86.Name = "group86"
        group86.ReportItem = Me.TextBox31
        group87.Name = "group87"
        group87.ReportItem = Me.TextBox23
        group182.ChildGroups.Add(group86)
        group182.ChildGroups.Add(group87)
        group182.Name = "group182"
        group182.ReportItem = Me.txtSetePorCentoFI_8
        group134.ChildGroups.Add(group182)
        group134.Name = "group134"
        group134.ReportItem = Me.txtDezPorCentoFJFI_8
        group41.ChildGroups.Add(group134)
        group41.Name = "group41"
        group41.ReportItem = Me.txtTTempos8
        group38.ChildGroups.Add(group39)
        group38.ChildGroups.Add(group41)
        group38.Name = "group38"
        group38.ReportItem = Me.txtDisc8
        group88.Name = "group88"
        group88.ReportItem = Me.TextBox48
        group184.ChildGroups.Add(group88)
        group184.Name = "group184"
        group184.ReportItem = Me.TextBox164
        group136.ChildGroups.Add(group184)
        group136.Name = "group136"
        group136.ReportItem = Me.TextBox90
        group47.ChildGroups.Add(group136)
        group47.Name = "group47"
        group47.ReportItem = Me.TextBox89
        group89.Name = "group89"
        group89.ReportItem = Me.TextBox62
        group90.Name = "group90"
        group90.ReportItem = Me.TextBox68
        group185.ChildGroups.Add(group89)
        group185.ChildGroups.Add(group90)
        group185.Name = "group185"
        group185.ReportItem = Me.txtSetePorCentoFI_9
        group137.ChildGroups.Add(group185)
        group137.Name = "group137"
        group137.ReportItem = Me.txtDezPorCentoFJFI_9
        group49.ChildGroups.Add(group137)
        group49.Name = "group49"
        group49.ReportItem = Me.txtTTempos9
        group46.ChildGroups.Add(group47)
        group46.ChildGroups.Add(group49)
        group46.Name = "group46"
        group46.ReportItem = Me.txtDisc9
        group91.Name = "group91"
        group91.ReportItem = Me.TextBox50
        group187.ChildGroups.Add(group91)
        group187.Name = "group187"
        group187.ReportItem = Me.TextBox166
        group139.ChildGroups.Add(group187)
        group139.Name = "group139"
        group139.ReportItem = Me.TextBox102
        group55.ChildGroups.Add(group139)
        group55.Name = "group55"
        group55.ReportItem = Me.TextBox101
        group92.Name = "group92"
        group92.ReportItem = Me.TextBox74
        group93.Name = "group93"
        group93.ReportItem = Me.TextBox80
        group188.ChildGroups.Add(group92)
        group188.ChildGroups.Add(group93)
        group188.Name = "group188"
        group188.ReportItem = Me.txtSetePorCentoFI_10
        group140.ChildGroups.Add(group188)
        group140.Name = "group140"
        group140.ReportItem = Me.txtDezPorCentoFJFI_10
        group34.ChildGroups.Add(group140)
        group34.Name = "group34"
        group34.ReportItem = Me.txtTTempos10
        group54.ChildGroups.Add(group55)
        group54.ChildGroups.Add(group34)
        group54.Name = "group54"
        group54.ReportItem = Me.txtDisc10
        group94.Name = "group94"
        group94.ReportItem = Me.TextBox54
        group190.ChildGroups.Add(group94)
        group190.Name = "group190"
        group190.ReportItem = Me.TextBox167
        group142.ChildGroups.Add(group190)
        group142.Name = "group142"
        group142.ReportItem = Me.TextBox112
        group36.ChildGroups.Add(group142)
        group36.Name = "group36"
        group36.ReportItem = Me.TextBox109
        group95.Name = "group95"
        group95.ReportItem = Me.TextBox77
        group96.Name = "group96"
        group96.ReportItem = Me.TextBox92
        group191.ChildGroups.Add(group95)
        group191.ChildGroups.Add(group96)
        group191.Name = "group191"
        group191.ReportItem = Me.txtSetePorCentoFI_11
        group143.ChildGroups.Add(group191)
        group143.Name = "group143"
        group143.ReportItem = Me.txtDezPorCentoFJFI_11
        group48.ChildGroups.Add(group143)
        group48.Name = "group48"
        group48.ReportItem = Me.txtTTempos11
        group12.ChildGroups.Add(group36)
        group12.ChildGroups.Add(group48)
        group12.Name = "group12"
        group12.ReportItem = Me.txtDisc11
        group97.Name = "group97"
        group97.ReportItem = Me.TextBox56
        group193.ChildGroups.Add(group97)
        group193.Name = "group193"
        group193.ReportItem = Me.TextBox121
        group145.ChildGroups.Add(group193)
        group145.Name = "group145"
        group145.ReportItem = Me.TextBox115
        group59.ChildGroups.Add(group145)
        group59.Name = "group59"
        group59.ReportItem = Me.TextBox114
        group98.Name = "group98"
        group98.ReportItem = Me.TextBox64
        group99.Name = "group99"
        group99.ReportItem = Me.TextBox88
        group194.ChildGroups.Add(group98)
        group194.ChildGroups.Add(group99)
        group194.Name = "group194"
        group194.ReportItem = Me.txtSetePorCentoFI_12
        group146.ChildGroups.Add(group194)
        group146.Name = "group146"
        group146.ReportItem = Me.txtDezPorCentoFJFI_12
        group61.ChildGroups.Add(group146)
        group61.Name = "group61"
        group61.ReportItem = Me.txtTTempos12
        group58.ChildGroups.Add(group59)
        group58.ChildGroups.Add(group61)
        group58.Name = "group58"
        group58.ReportItem = Me.txtDisc12
        group100.Name = "group100"
        group100.ReportItem = Me.TextBox58
        group196.ChildGroups.Add(group100)
        group196.Name = "group196"
        group196.ReportItem = Me.TextBox170
        group148.ChildGroups.Add(group196)
        group148.Name = "group148"
        group148.ReportItem = Me.TextBox124
        group67.ChildGroups.Add(group148)
        group67.Name = "group67"
        group67.ReportItem = Me.TextBox169
        group101.Name = "group101"
        group101.ReportItem = Me.TextBox82
        group102.Name = "group102"
        group102.ReportItem = Me.TextBox95
        group197.ChildGroups.Add(group101)
        group197.ChildGroups.Add(group102)
        group197.Name = "group197"
        group197.ReportItem = Me.txtSetePorCentoFI_13
        group149.ChildGroups.Add(group197)
        group149.Name = "group149"
        group149.ReportItem = Me.txtDezPorCentoFJFI_13
        group50.ChildGroups.Add(group149)
        group50.Name = "group50"
        group50.ReportItem = Me.txtTTempos13
        group66.ChildGroups.Add(group67)
        group66.ChildGroups.Add(group50)
        group66.Name = "group66"
        group66.ReportItem = Me.txtDisc13
        group103.Name = "group103"
        group103.ReportItem = Me.TextBox66
        group199.ChildGroups.Add(group103)
        group199.Name = "group199"
        group199.ReportItem = Me.TextBox175
        group151.ChildGroups.Add(group199)
        group151.Name = "group151"
        group151.ReportItem = Me.TextBox148
        group69.ChildGroups.Add(group151)
        group69.Name = "group69"
        group69.ReportItem = Me.TextBox136
        group104.Name = "group104"
        group104.ReportItem = Me.TextBox83
        group105.Name = "group105"
        group105.ReportItem = Me.TextBox98
        group200.ChildGroups.Add(group104)
        group200.ChildGroups.Add(group105)
        group200.Name = "group200"
        group200.ReportItem = Me.txtSetePorCentoFI_14
        group152.ChildGroups.Add(group200)
        group152.Name = "group152"
        group152.ReportItem = Me.txtDezPorCentoFJFI_14
        group71.ChildGroups.Add(group152)
        group71.Name = "group71"
        group71.ReportItem = Me.txtTTempos14
        group68.ChildGroups.Add(group69)
        group68.ChildGroups.Add(group71)
        group68.Name = "group68"
        group68.ReportItem = Me.txtDisc14
        group106.Name = "group106"
        group106.ReportItem = Me.TextBox71
        group202.ChildGroups.Add(group106)
        group202.Name = "group202"
        group202.ReportItem = Me.TextBox176
        group154.ChildGroups.Add(group202)
        group154.Name = "group154"
        group154.ReportItem = Me.TextBox172
        group74.ChildGroups.Add(group154)
        group74.Name = "group74"
        group74.ReportItem = Me.TextBox137
        group107.Name = "group107"
        group107.ReportItem = Me.TextBox86
        group108.Name = "group108"
        group108.ReportItem = Me.TextBox100
        group203.ChildGroups.Add(group107)
        group203.ChildGroups.Add(group108)
        group203.Name = "group203"
        group203.ReportItem = Me.txtSetePorCentoFI_15
        group155.ChildGroups.Add(group203)
        group155.Name = "group155"
        group155.ReportItem = Me.txtDezPorCentoFJFI_15
        group76.ChildGroups.Add(group155)
        group76.Name = "group76"
        group76.ReportItem = Me.txtTTempos15
        group73.ChildGroups.Add(group74)
        group73.ChildGroups.Add(group76)
        group73.Name = "group73"
        group73.ReportItem = Me.txtDisc15
        group109.Name = "group109"
        group109.ReportItem = Me.TextBox35
        group110.Name = "group110"
        group110.ReportItem = Me.TextBox11
        group111.Name = "group111"
        group111.ReportItem = Me.TextBox104
        group15.ChildGroups.Add(group109)
        group15.ChildGroups.Add(group110)
        group15.ChildGroups.Add(group111)
        group15.Name = "group15"
        group15.ReportItem = Me.TextBox127
        group42.Name = "group42"
        group42.ReportItem = Me.TextBox97
        Me.Table1.ColumnGroups.Add(tableGroup)
        Me.Table1.ColumnGroups.Add(tableGroup1)
        Me.Table1.ColumnGroups.Add(group2)
        Me.Table1.ColumnGroups.Add(group6)
        Me.Table1.ColumnGroups.Add(group10)
        Me.Table1.ColumnGroups.Add(group14)
        Me.Table1.ColumnGroups.Add(group13)
        Me.Table1.ColumnGroups.Add(group9)
        Me.Table1.ColumnGroups.Add(group38)
        Me.Table1.ColumnGroups.Add(group46)
        Me.Table1.ColumnGroups.Add(group54)
        Me.Table1.ColumnGroups.Add(group12)
        Me.Table1.ColumnGroups.Add(group58)
        Me.Table1.ColumnGroups.Add(group66)
        Me.Table1.ColumnGroups.Add(group68)
        Me.Table1.ColumnGroups.Add(group73)
        Me.Table1.ColumnGroups.Add(group15)
        Me.Table1.ColumnGroups.Add(group42)
        Me.Table1.ColumnHeadersPrintOnEveryPage = True
        Me.Table1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox3, Me.TextBox10, Me.TextBox12, Me.TextBox14, Me.TextBox18, Me.TextBox20, Me.TextBox22, Me.TextBox26, Me.TextBox28, Me.TextBox30, Me.TextBox34, Me.TextBox36, Me.TextBox9, Me.TextBox25, Me.TextBox13, Me.TextBox29, Me.TextBox33, Me.TextBox59, Me.TextBox63, Me.TextBox69, Me.TextBox72, Me.TextBox75, Me.TextBox81, Me.TextBox84, Me.TextBox87, Me.TextBox93, Me.TextBox96, Me.TextBox67, Me.TextBox91, Me.TextBox85, Me.TextBox99, Me.TextBox105, Me.TextBox108, Me.TextBox111, Me.TextBox117, Me.TextBox120, Me.TextBox103, Me.TextBox123, Me.TextBox126, Me.TextBox129, Me.TextBox132, Me.TextBox135, Me.TextBox138, Me.TextBox130, Me.TextBox139, Me.TextBox142, Me.TextBox145, Me.TextBox151, Me.TextBox57, Me.TextBox60, Me.TextBox4, Me.txtDisc1, Me.TextBox5, Me.TextBox152, Me.TextBox200, Me.TextBox38, Me.txtTTempos1, Me.txtDezPorCentoFJFI_1, Me.txtSetePorCentoFI_1, Me.TextBox39, Me.TextBox41, Me.txtDisc2, Me.TextBox15, Me.TextBox16, Me.TextBox24, Me.TextBox42, Me.txtTTempos2, Me.txtDezPorCentoFJFI_2, Me.txtSetePorCentoFI_2, Me.TextBox46, Me.TextBox47, Me.txtDisc3, Me.TextBox40, Me.TextBox27, Me.TextBox154, Me.TextBox52, Me.txtTTempos3, Me.txtDezPorCentoFJFI_3, Me.txtSetePorCentoFI_3, Me.TextBox134, Me.TextBox140, Me.txtDisc4, Me.TextBox155, Me.TextBox44, Me.TextBox157, Me.TextBox37, Me.txtTTempos4, Me.txtDezPorCentoFJFI_4, Me.txtSetePorCentoFI_4, Me.TextBox43, Me.TextBox45, Me.txtDisc5, Me.TextBox49, Me.TextBox55, Me.TextBox61, Me.TextBox8, Me.txtTTempos5, Me.txtDezPorCentoFJFI_5, Me.txtSetePorCentoFI_5, Me.TextBox73, Me.TextBox6, Me.txtDisc6, Me.TextBox158, Me.TextBox65, Me.TextBox160, Me.TextBox17, Me.txtTTempos6, Me.txtDezPorCentoFJFI_6, Me.txtSetePorCentoFI_6, Me.TextBox51, Me.TextBox94, Me.txtDisc7, Me.TextBox70, Me.TextBox76, Me.TextBox78, Me.TextBox32, Me.txtTTempos7, Me.txtDezPorCentoFJFI_7, Me.txtSetePorCentoFI_7, Me.TextBox7, Me.TextBox53, Me.txtDisc8, Me.TextBox161, Me.TextBox79, Me.TextBox163, Me.TextBox21, Me.txtTTempos8, Me.txtDezPorCentoFJFI_8, Me.txtSetePorCentoFI_8, Me.TextBox31, Me.TextBox23, Me.txtDisc9, Me.TextBox89, Me.TextBox90, Me.TextBox164, Me.TextBox48, Me.txtTTempos9, Me.txtDezPorCentoFJFI_9, Me.txtSetePorCentoFI_9, Me.TextBox62, Me.TextBox68, Me.txtDisc10, Me.TextBox101, Me.TextBox102, Me.TextBox166, Me.TextBox50, Me.txtTTempos10, Me.txtDezPorCentoFJFI_10, Me.txtSetePorCentoFI_10, Me.TextBox74, Me.TextBox80, Me.txtDisc11, Me.TextBox109, Me.TextBox112, Me.TextBox167, Me.TextBox54, Me.txtTTempos11, Me.txtDezPorCentoFJFI_11, Me.txtSetePorCentoFI_11, Me.TextBox77, Me.TextBox92, Me.txtDisc12, Me.TextBox114, Me.TextBox115, Me.TextBox121, Me.TextBox56, Me.txtTTempos12, Me.txtDezPorCentoFJFI_12, Me.txtSetePorCentoFI_12, Me.TextBox64, Me.TextBox88, Me.txtDisc13, Me.TextBox169, Me.TextBox124, Me.TextBox170, Me.TextBox58, Me.txtTTempos13, Me.txtDezPorCentoFJFI_13, Me.txtSetePorCentoFI_13, Me.TextBox82, Me.TextBox95, Me.txtDisc14, Me.TextBox136, Me.TextBox148, Me.TextBox175, Me.TextBox66, Me.txtTTempos14, Me.txtDezPorCentoFJFI_14, Me.txtSetePorCentoFI_14, Me.TextBox83, Me.TextBox98, Me.txtDisc15, Me.TextBox137, Me.TextBox172, Me.TextBox176, Me.TextBox71, Me.txtTTempos15, Me.txtDezPorCentoFJFI_15, Me.txtSetePorCentoFI_15, Me.TextBox86, Me.TextBox100, Me.TextBox127, Me.TextBox35, Me.TextBox11, Me.TextBox104, Me.TextBox97})
        Me.Table1.KeepTogether = False
        Me.Table1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0R), Telerik.Reporting.Drawing.Unit.Cm(2.1356031254526897E-07R))
        Me.Table1.Name = "Table1"
        detailTableGroup.Groupings.Add(New Telerik.Reporting.Grouping(Nothing))
        detailTableGroup.Name = "detailTableGroup"
        Me.Table1.RowGroups.Add(detailTableGroup)
        Me.Table1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(39.977352142333984R), Telerik.Reporting.Drawing.Unit.Cm(2.5999999046325684R))
        Me.Table1.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.Table1.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.Table1.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.Table1.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        '
        'TextBox3
        '
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.472397327423096R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox3.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox3.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox3.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox3.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(2R)
        Me.TextBox3.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1R)
        Me.TextBox3.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox3.Value = "=Fields.Nome"
        '
        'TextBox10
        '
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4217362105846405R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.TextBox10.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox10.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox10.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox10.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox10.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1R)
        Me.TextBox10.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox10.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox10.StyleName = ""
        Me.TextBox10.Value = "=Fields.Disc1_FT"
        '
        'TextBox12
        '
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox12.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox12.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox12.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox12.Style.Color = System.Drawing.Color.DarkGreen
        Me.TextBox12.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox12.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox12.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1R)
        Me.TextBox12.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox12.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox12.StyleName = ""
        Me.TextBox12.Value = "=Fields.Disc2_FJ"
        '
        'TextBox14
        '
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox14.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox14.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox14.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox14.Style.Color = System.Drawing.Color.Maroon
        Me.TextBox14.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox14.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox14.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1R)
        Me.TextBox14.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox14.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox14.StyleName = ""
        Me.TextBox14.Value = "=Fields.Disc2_FI"
        '
        'TextBox18
        '
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox18.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox18.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox18.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox18.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox18.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1R)
        Me.TextBox18.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox18.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox18.StyleName = ""
    End Sub
End Class
End Namespace
