Partial Public Class RelatorioBRMRecorrente
    Inherits Telerik.Reporting.Report
    Private Sub InitializeComponentPart3()
        Dim tablegroup1 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tablegroup2 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tablegroup3 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tablegroup4 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tablegroup5 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tablegroup6 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tablegroup7 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tablegroup8 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tablegroup9 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tablegroup10 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tablegroup11 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tablegroup12 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tablegroup13 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tablegroup14 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tablegroup15 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tablegroup16 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tablegroup17 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        '
        'TextBox35
        '
        Me.TextBox35.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.15875160694122314R), Telerik.Reporting.Drawing.Unit.Cm(1.4056183099746704R))
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(9.20009994506836R), Telerik.Reporting.Drawing.Unit.Cm(0.8153098225593567R))
        Me.TextBox35.Style.Color = System.Drawing.Color.Black
        Me.TextBox35.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox35.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox35.Value = "Data ___/___/_____"
        '
        'TextBox107
        '
        Me.TextBox107.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.15875160694122314R), Telerik.Reporting.Drawing.Unit.Cm(0.5854099988937378R))
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(9.20009994506836R), Telerik.Reporting.Drawing.Unit.Cm(0.8153098225593567R))
        Me.TextBox107.Style.Color = System.Drawing.Color.Black
        Me.TextBox107.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox107.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox107.Value = "O aluno está/não está abrangido pelo cumprimento da escolaridade obrigatória."
        '
        'TextBox108
        '
        Me.TextBox108.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.1587499976158142R), Telerik.Reporting.Drawing.Unit.Cm(0.18520833551883698R))
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(9.20009994506836R), Telerik.Reporting.Drawing.Unit.Cm(0.4000014066696167R))
        Me.TextBox108.Style.Color = System.Drawing.Color.Black
        Me.TextBox108.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox108.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox108.Value = "Confirmo que o aluno se encontra em condições de frequentar o curso."
        '
        'TextBox109
        '
        Me.TextBox109.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.1587499976158142R), Telerik.Reporting.Drawing.Unit.Cm(2.3781299591064453R))
        Me.TextBox109.Name = "TextBox109"
        Me.TextBox109.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(9.200101852416992R), Telerik.Reporting.Drawing.Unit.Cm(0.3966747224330902R))
        Me.TextBox109.Style.Color = System.Drawing.Color.Black
        Me.TextBox109.Style.Font.Bold = True
        Me.TextBox109.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox109.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox109.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox109.Value = "O Chefe dos Serviços da Administração Escolar,"
        '
        'TextBox110
        '
        Me.TextBox110.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.1587499976158142R), Telerik.Reporting.Drawing.Unit.Cm(2.7750048637390137R))
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(9.200101852416992R), Telerik.Reporting.Drawing.Unit.Cm(0.4000014066696167R))
        Me.TextBox110.Style.BorderColor.Bottom = System.Drawing.Color.Black
        Me.TextBox110.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox110.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox110.Style.Color = System.Drawing.Color.Black
        Me.TextBox110.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox110.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox110.Value = " "
        '
        'Panel4
        '
        Me.Panel4.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.Table2, Me.TextBox87, Me.TextBox93})
        Me.Panel4.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0R), Telerik.Reporting.Drawing.Unit.Cm(13.632493019104004R))
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(18.92524528503418R), Telerik.Reporting.Drawing.Unit.Cm(5.085388660430908R))
        '
        'Table2
        '
        Me.Table2.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(5.461516380310059R)))
        Me.Table2.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.9898139238357544R)))
        Me.Table2.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(5.969439506530762R)))
        Me.Table2.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.9898139238357544R)))
        Me.Table2.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.9898139238357544R)))
        Me.Table2.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.4923598766326904R)))
        Me.Table2.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R)))
        Me.Table2.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R)))
        Me.Table2.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.39999985694885254R)))
        Me.Table2.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R)))
        Me.Table2.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R)))
        Me.Table2.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R)))
        Me.Table2.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R)))
        Me.Table2.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R)))
        Me.Table2.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R)))
        Me.Table2.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R)))
        Me.Table2.Body.SetCellContent(2, 0, Me.TextBox117)
        Me.Table2.Body.SetCellContent(2, 1, Me.TextBox118)
        Me.Table2.Body.SetCellContent(2, 2, Me.TextBox119)
        Me.Table2.Body.SetCellContent(3, 0, Me.TextBox120)
        Me.Table2.Body.SetCellContent(3, 1, Me.TextBox121)
        Me.Table2.Body.SetCellContent(3, 2, Me.TextBox122)
        Me.Table2.Body.SetCellContent(4, 0, Me.TextBox123)
        Me.Table2.Body.SetCellContent(4, 1, Me.TextBox124)
        Me.Table2.Body.SetCellContent(4, 2, Me.TextBox125)
        Me.Table2.Body.SetCellContent(1, 3, Me.TextBox127)
        Me.Table2.Body.SetCellContent(2, 3, Me.TextBox128)
        Me.Table2.Body.SetCellContent(3, 3, Me.TextBox129)
        Me.Table2.Body.SetCellContent(4, 3, Me.TextBox130)
        Me.Table2.Body.SetCellContent(1, 4, Me.TextBox134)
        Me.Table2.Body.SetCellContent(2, 4, Me.TextBox135)
        Me.Table2.Body.SetCellContent(3, 4, Me.TextBox136)
        Me.Table2.Body.SetCellContent(4, 4, Me.TextBox137)
        Me.Table2.Body.SetCellContent(2, 5, Me.TextBox142)
        Me.Table2.Body.SetCellContent(3, 5, Me.TextBox143)
        Me.Table2.Body.SetCellContent(4, 5, Me.TextBox144)
        Me.Table2.Body.SetCellContent(0, 0, Me.TextBox111, 2, 1)
        Me.Table2.Body.SetCellContent(0, 1, Me.TextBox112, 2, 1)
        Me.Table2.Body.SetCellContent(0, 2, Me.TextBox113, 2, 1)
        Me.Table2.Body.SetCellContent(0, 3, Me.TextBox126, 1, 2)
        Me.Table2.Body.SetCellContent(0, 5, Me.TextBox140, 2, 1)
        Me.Table2.Body.SetCellContent(5, 0, Me.TextBox74)
        Me.Table2.Body.SetCellContent(5, 1, Me.TextBox78)
        Me.Table2.Body.SetCellContent(5, 2, Me.TextBox85)
        Me.Table2.Body.SetCellContent(5, 3, Me.TextBox86)
        Me.Table2.Body.SetCellContent(5, 4, Me.TextBox114)
        Me.Table2.Body.SetCellContent(5, 5, Me.TextBox115)
        Me.Table2.Body.SetCellContent(6, 0, Me.TextBox116)
        Me.Table2.Body.SetCellContent(6, 1, Me.TextBox131)
        Me.Table2.Body.SetCellContent(6, 2, Me.TextBox132)
        Me.Table2.Body.SetCellContent(6, 3, Me.TextBox133)
        Me.Table2.Body.SetCellContent(6, 4, Me.TextBox138)
        Me.Table2.Body.SetCellContent(6, 5, Me.TextBox139)
        Me.Table2.Body.SetCellContent(7, 0, Me.TextBox141)
        Me.Table2.Body.SetCellContent(7, 1, Me.TextBox145)
        Me.Table2.Body.SetCellContent(7, 2, Me.TextBox146)
        Me.Table2.Body.SetCellContent(7, 3, Me.TextBox147)
        Me.Table2.Body.SetCellContent(7, 4, Me.TextBox148)
        Me.Table2.Body.SetCellContent(7, 5, Me.TextBox149)
        Me.Table2.Body.SetCellContent(8, 0, Me.TextBox150)
        Me.Table2.Body.SetCellContent(8, 1, Me.TextBox151)
        Me.Table2.Body.SetCellContent(8, 2, Me.TextBox152)
        Me.Table2.Body.SetCellContent(8, 3, Me.TextBox153)
        Me.Table2.Body.SetCellContent(8, 4, Me.TextBox154)
        Me.Table2.Body.SetCellContent(8, 5, Me.TextBox155)
        Me.Table2.Body.SetCellContent(9, 0, Me.TextBox156)
        Me.Table2.Body.SetCellContent(9, 1, Me.TextBox157)
        Me.Table2.Body.SetCellContent(9, 2, Me.TextBox158)
        Me.Table2.Body.SetCellContent(9, 3, Me.TextBox159)
        Me.Table2.Body.SetCellContent(9, 4, Me.TextBox160)
        Me.Table2.Body.SetCellContent(9, 5, Me.TextBox161)
        tablegroup1.Name = "group6"
        tablegroup2.Name = "tableGroup4"
        tablegroup3.Name = "tableGroup5"
        tablegroup4.Name = "group8"
        tablegroup5.Name = "group10"
        tablegroup6.Name = "group12"
        Me.Table2.ColumnGroups.Add(tablegroup1)
        Me.Table2.ColumnGroups.Add(tablegroup2)
        Me.Table2.ColumnGroups.Add(tablegroup3)
        Me.Table2.ColumnGroups.Add(tablegroup4)
        Me.Table2.ColumnGroups.Add(tablegroup5)
        Me.Table2.ColumnGroups.Add(tablegroup6)
        Me.Table2.DataSource = Me.ObjectDataSource1
        Me.Table2.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox117, Me.TextBox118, Me.TextBox119, Me.TextBox120, Me.TextBox121, Me.TextBox122, Me.TextBox123, Me.TextBox124, Me.TextBox125, Me.TextBox127, Me.TextBox128, Me.TextBox129, Me.TextBox130, Me.TextBox134, Me.TextBox135, Me.TextBox136, Me.TextBox137, Me.TextBox142, Me.TextBox143, Me.TextBox144, Me.TextBox111, Me.TextBox112, Me.TextBox113, Me.TextBox126, Me.TextBox140, Me.TextBox74, Me.TextBox78, Me.TextBox85, Me.TextBox86, Me.TextBox114, Me.TextBox115, Me.TextBox116, Me.TextBox131, Me.TextBox132, Me.TextBox133, Me.TextBox138, Me.TextBox139, Me.TextBox141, Me.TextBox145, Me.TextBox146, Me.TextBox147, Me.TextBox148, Me.TextBox149, Me.TextBox150, Me.TextBox151, Me.TextBox152, Me.TextBox153, Me.TextBox154, Me.TextBox155, Me.TextBox156, Me.TextBox157, Me.TextBox158, Me.TextBox159, Me.TextBox160, Me.TextBox161})
        Me.Table2.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.013938101939857006R), Telerik.Reporting.Drawing.Unit.Cm(0.9853904247283936R))
        Me.Table2.Name = "Table2"
        tablegroup8.Name = "group1"
        tablegroup9.Name = "group2"
        tablegroup10.Name = "group3"
        tablegroup11.Name = "group4"
        tablegroup12.Name = "group5"
        tablegroup13.Name = "group7"
        tablegroup14.Name = "group9"
        tablegroup15.Name = "group11"
        tablegroup16.Name = "group13"
        tablegroup17.Name = "group14"
        tablegroup7.ChildGroups.Add(tablegroup8)
        tablegroup7.ChildGroups.Add(tablegroup9)
        tablegroup7.ChildGroups.Add(tablegroup10)
        tablegroup7.ChildGroups.Add(tablegroup11)
        tablegroup7.ChildGroups.Add(tablegroup12)
        tablegroup7.ChildGroups.Add(tablegroup13)
        tablegroup7.ChildGroups.Add(tablegroup14)
        tablegroup7.ChildGroups.Add(tablegroup15)
        tablegroup7.ChildGroups.Add(tablegroup16)
        tablegroup7.ChildGroups.Add(tablegroup17)
        tablegroup7.Groupings.Add(New Telerik.Reporting.Grouping(Nothing))
        tablegroup7.Name = "detailTableGroup1"
        Me.Table2.RowGroups.Add(tablegroup7)
        Me.Table2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(18.892757415771484R), Telerik.Reporting.Drawing.Unit.Cm(4.0R))
        '
        'TextBox117
        '
        Me.TextBox117.Name = "TextBox117"
        Me.TextBox117.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.451772212982178R), Telerik.Reporting.Drawing.Unit.Cm(0.39999982714653015R))
        Me.TextBox117.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox117.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox117.StyleName = ""
        '
        'TextBox118
        '
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.39999982714653015R))
        Me.TextBox118.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox118.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox118.StyleName = ""
        '
        'TextBox119
        '
        Me.TextBox119.Name = "TextBox119"
        Me.TextBox119.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.9694390296936035R), Telerik.Reporting.Drawing.Unit.Cm(0.39999982714653015R))
        Me.TextBox119.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox119.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox119.StyleName = ""
        Me.TextBox119.Value = ""
        '
        'TextBox120
        '
        Me.TextBox120.Name = "TextBox120"
        Me.TextBox120.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.451772212982178R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox120.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox120.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox120.StyleName = ""
        '
        'TextBox121
        '
        Me.TextBox121.Name = "TextBox121"
        Me.TextBox121.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox121.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox121.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox121.StyleName = ""
        '
        'TextBox122
        '
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.9694390296936035R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox122.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox122.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox122.StyleName = ""
        '
        'TextBox123
        '
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.451772212982178R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox123.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox123.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox123.StyleName = ""
        '
        'TextBox124
        '
        Me.TextBox124.Name = "TextBox124"
        Me.TextBox124.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox124.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox124.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox124.StyleName = ""
        '
        'TextBox125
        '
        Me.TextBox125.Name = "TextBox125"
        Me.TextBox125.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.9694390296936035R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox125.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox125.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox125.StyleName = ""
        '
        'TextBox127
        '
        Me.TextBox127.Name = "TextBox127"
        Me.TextBox127.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox127.Style.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.TextBox127.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox127.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox127.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox127.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox127.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox127.StyleName = ""
        Me.TextBox127.Value = "Presencial"
        '
        'TextBox128
        '
        Me.TextBox128.Name = "TextBox128"
        Me.TextBox128.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.39999982714653015R))
        Me.TextBox128.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox128.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox128.StyleName = ""
        '
        'TextBox129
        '
        Me.TextBox129.Name = "TextBox129"
        Me.TextBox129.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox129.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox129.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox129.StyleName = ""
        '
        'TextBox130
        '
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox130.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox130.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox130.StyleName = ""
        '
        'TextBox134
        '
        Me.TextBox134.Name = "TextBox134"
        Me.TextBox134.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox134.Style.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.TextBox134.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox134.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox134.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox134.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox134.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox134.StyleName = ""
        Me.TextBox134.Value = "Não Presencial"
        '
        'TextBox135
        '
        Me.TextBox135.Name = "TextBox135"
        Me.TextBox135.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.39999982714653015R))
        Me.TextBox135.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox135.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox135.StyleName = ""
        '
        'TextBox136
        '
        Me.TextBox136.Name = "TextBox136"
        Me.TextBox136.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox136.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox136.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox136.StyleName = ""
        '
        'TextBox137
        '
        Me.TextBox137.Name = "TextBox137"
        Me.TextBox137.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox137.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox137.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox137.StyleName = ""
        '
        'TextBox142
        '
        Me.TextBox142.Name = "TextBox142"
        Me.TextBox142.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.489696979522705R), Telerik.Reporting.Drawing.Unit.Cm(0.39999982714653015R))
        Me.TextBox142.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox142.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox142.StyleName = ""
        '
        'TextBox143
        '
        Me.TextBox143.Name = "TextBox143"
        Me.TextBox143.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.489696979522705R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox143.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox143.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox143.StyleName = ""
        '
        'TextBox144
        '
        Me.TextBox144.Name = "TextBox144"
        Me.TextBox144.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.489696979522705R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox144.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox144.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox144.StyleName = ""
        '
        'TextBox111
        '
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.451772212982178R), Telerik.Reporting.Drawing.Unit.Cm(0.7999999523162842R))
        Me.TextBox111.Style.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.TextBox111.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox111.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox111.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox111.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox111.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox111.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox111.StyleName = ""
        Me.TextBox111.Value = "Disciplina" & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'TextBox112
        '
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.7999999523162842R))
        Me.TextBox112.Style.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.TextBox112.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox112.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox112.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox112.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox112.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox112.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox112.StyleName = ""
        Me.TextBox112.Value = "1.ª Matrícula"
        '
        'TextBox113
        '
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.9694390296936035R), Telerik.Reporting.Drawing.Unit.Cm(0.7999999523162842R))
        Me.TextBox113.Style.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.TextBox113.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox113.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox113.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox113.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox113.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox113.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox113.StyleName = ""
        Me.TextBox113.Value = "Requer/obteve equivalências às seguintes disciplinas/módulos"
        '
        'TextBox126
        '
        Me.TextBox126.Name = "TextBox126"
        Me.TextBox126.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(3.972527027130127R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox126.Style.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.TextBox126.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox126.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox126.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox126.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox126.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox126.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox126.StyleName = ""
        Me.TextBox126.Value = "Regime de Frequência"
        '
        'TextBox140
        '
        Me.TextBox140.Name = "TextBox140"
        Me.TextBox140.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.489696979522705R), Telerik.Reporting.Drawing.Unit.Cm(0.7999999523162842R))
        Me.TextBox140.Style.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.TextBox140.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox140.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox140.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox140.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox140.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox140.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox140.StyleName = ""
        Me.TextBox140.Value = "Matrícula Aceite"
        '
        'TextBox74
        '
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.451772212982178R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox74.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox74.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox74.StyleName = ""
        '
        'TextBox78
        '
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox78.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox78.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox78.StyleName = ""
        '
        'TextBox85
        '
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.9694390296936035R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox85.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox85.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox85.StyleName = ""
        '
        'TextBox86
        '
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox86.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox86.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox86.StyleName = ""
        '
        'TextBox114
        '
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox114.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox114.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox114.StyleName = ""
        '
        'TextBox115
        '
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.489696979522705R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox115.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox115.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox115.StyleName = ""
        '
        'TextBox116
        '
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.451772212982178R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox116.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox116.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox116.StyleName = ""
        '
        'TextBox131
        '
        Me.TextBox131.Name = "TextBox131"
        Me.TextBox131.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox131.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox131.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox131.StyleName = ""
        '
        'TextBox132
        '
        Me.TextBox132.Name = "TextBox132"
        Me.TextBox132.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.9694390296936035R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox132.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox132.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox132.StyleName = ""
        '
        'TextBox133
        '
        Me.TextBox133.Name = "TextBox133"
        Me.TextBox133.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox133.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox133.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox133.StyleName = ""
        '
        'TextBox138
        '
        Me.TextBox138.Name = "TextBox138"
        Me.TextBox138.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox138.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox138.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox138.StyleName = ""
        '
        'TextBox139
        '
        Me.TextBox139.Name = "TextBox139"
        Me.TextBox139.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.489696979522705R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox139.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox139.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox139.StyleName = ""
        '
        'TextBox141
        '
        Me.TextBox141.Name = "TextBox141"
        Me.TextBox141.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.451772212982178R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox141.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox141.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox141.StyleName = ""
        '
        'TextBox145
        '
        Me.TextBox145.Name = "TextBox145"
        Me.TextBox145.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox145.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox145.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox145.StyleName = ""
        '
        'TextBox146
        '
        Me.TextBox146.Name = "TextBox146"
        Me.TextBox146.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.9694390296936035R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox146.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox146.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox146.StyleName = ""
        '
        'TextBox147
        '
        Me.TextBox147.Name = "TextBox147"
        Me.TextBox147.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox147.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox147.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox147.StyleName = ""
        '
        'TextBox148
        '
        Me.TextBox148.Name = "TextBox148"
        Me.TextBox148.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.9862635135650635R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
    End Sub
End Class
