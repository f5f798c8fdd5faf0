Partial Class R101
    Inherits Telerik.Reporting.Report

    'NOTE: The following procedure is required by the telerik Reporting Designer
    'It can be modified using the telerik Reporting Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponentPart6()
        Dim TableGroup170 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup171 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup169 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup172 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup173 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup174 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup175 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup176 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup177 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup178 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup179 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup180 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup181 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup182 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup183 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup184 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup185 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup186 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup187 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup188 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup189 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup190 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup191 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup192 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup193 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup194 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup195 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup196 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup197 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup198 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup199 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup200 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup201 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup202 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup203 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup204 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup205 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup206 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup207 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup208 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup209 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup210 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup211 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup212 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup213 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup214 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup215 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup216 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup217 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup218 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup219 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup220 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup221 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup222 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup223 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup224 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup225 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup226 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup227 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim TableGroup228 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Me.Table3.Body.SetCellContent(13, 19, Me.TextBox53)
        Me.Table3.Body.SetCellContent(13, 24, Me.TextBox58)
        Me.Table3.Body.SetCellContent(13, 29, Me.TextBox62)
        Me.Table3.Body.SetCellContent(13, 0, Me.TextBox360, 1, 2)
        Me.Table3.Body.SetCellContent(13, 2, Me.TextBox9, 1, 2)
        Me.Table3.Body.SetCellContent(13, 5, Me.TextBox368, 1, 2)
        Me.Table3.Body.SetCellContent(13, 7, Me.TextBox25, 1, 2)
        Me.Table3.Body.SetCellContent(13, 10, Me.TextBox373, 1, 2)
        Me.Table3.Body.SetCellContent(13, 12, Me.TextBox46, 1, 2)
        Me.Table3.Body.SetCellContent(13, 15, Me.TextBox378, 1, 2)
        Me.Table3.Body.SetCellContent(13, 17, Me.TextBox51, 1, 2)
        Me.Table3.Body.SetCellContent(13, 20, Me.TextBox383, 1, 2)
        Me.Table3.Body.SetCellContent(13, 22, Me.TextBox55, 1, 2)
        Me.Table3.Body.SetCellContent(13, 25, Me.TextBox388, 1, 2)
        Me.Table3.Body.SetCellContent(13, 27, Me.TextBox60, 1, 2)
        TableGroup171.Name = "group64"
        TableGroup170.ChildGroups.Add(TableGroup171)
        TableGroup170.Name = "tableGroup6"
        TableGroup170.ReportItem = Me.TextBox168
        TableGroup172.Name = "group65"
        TableGroup173.Name = "group79"
        TableGroup174.Name = "group93"
        TableGroup175.Name = "group82"
        TableGroup169.ChildGroups.Add(TableGroup172)
        TableGroup169.ChildGroups.Add(TableGroup173)
        TableGroup169.ChildGroups.Add(TableGroup174)
        TableGroup169.ChildGroups.Add(TableGroup175)
        TableGroup169.Name = "tableGroup7"
        TableGroup169.ReportItem = Me.TextBox179
        TableGroup177.Name = "group66"
        TableGroup176.ChildGroups.Add(TableGroup177)
        TableGroup176.Name = "tableGroup8"
        TableGroup176.ReportItem = Me.TextBox201
        TableGroup179.Name = "group67"
        TableGroup180.Name = "group83"
        TableGroup181.Name = "group94"
        TableGroup182.Name = "group80"
        TableGroup178.ChildGroups.Add(TableGroup179)
        TableGroup178.ChildGroups.Add(TableGroup180)
        TableGroup178.ChildGroups.Add(TableGroup181)
        TableGroup178.ChildGroups.Add(TableGroup182)
        TableGroup178.Name = "group55"
        TableGroup178.ReportItem = Me.TextBox183
        TableGroup184.Name = "group68"
        TableGroup183.ChildGroups.Add(TableGroup184)
        TableGroup183.Name = "group56"
        TableGroup183.ReportItem = Me.TextBox181
        TableGroup186.Name = "group69"
        TableGroup187.Name = "group85"
        TableGroup188.Name = "group95"
        TableGroup189.Name = "group81"
        TableGroup185.ChildGroups.Add(TableGroup186)
        TableGroup185.ChildGroups.Add(TableGroup187)
        TableGroup185.ChildGroups.Add(TableGroup188)
        TableGroup185.ChildGroups.Add(TableGroup189)
        TableGroup185.Name = "group57"
        TableGroup185.ReportItem = Me.TextBox187
        TableGroup191.Name = "group70"
        TableGroup190.ChildGroups.Add(TableGroup191)
        TableGroup190.Name = "group58"
        TableGroup190.ReportItem = Me.TextBox185
        TableGroup193.Name = "group71"
        TableGroup194.Name = "group87"
        TableGroup195.Name = "group96"
        TableGroup196.Name = "group84"
        TableGroup192.ChildGroups.Add(TableGroup193)
        TableGroup192.ChildGroups.Add(TableGroup194)
        TableGroup192.ChildGroups.Add(TableGroup195)
        TableGroup192.ChildGroups.Add(TableGroup196)
        TableGroup192.Name = "group59"
        TableGroup192.ReportItem = Me.TextBox191
        TableGroup198.Name = "group72"
        TableGroup197.ChildGroups.Add(TableGroup198)
        TableGroup197.Name = "group60"
        TableGroup197.ReportItem = Me.TextBox189
        TableGroup200.Name = "group73"
        TableGroup201.Name = "group89"
        TableGroup202.Name = "group97"
        TableGroup203.Name = "group86"
        TableGroup199.ChildGroups.Add(TableGroup200)
        TableGroup199.ChildGroups.Add(TableGroup201)
        TableGroup199.ChildGroups.Add(TableGroup202)
        TableGroup199.ChildGroups.Add(TableGroup203)
        TableGroup199.Name = "group61"
        TableGroup199.ReportItem = Me.TextBox195
        TableGroup205.Name = "group74"
        TableGroup204.ChildGroups.Add(TableGroup205)
        TableGroup204.Name = "group62"
        TableGroup204.ReportItem = Me.TextBox193
        TableGroup207.Name = "group75"
        TableGroup208.Name = "group88"
        TableGroup209.Name = "group98"
        TableGroup210.Name = "group91"
        TableGroup206.ChildGroups.Add(TableGroup207)
        TableGroup206.ChildGroups.Add(TableGroup208)
        TableGroup206.ChildGroups.Add(TableGroup209)
        TableGroup206.ChildGroups.Add(TableGroup210)
        TableGroup206.Name = "group63"
        TableGroup206.ReportItem = Me.TextBox199
        Me.Table3.ColumnGroups.Add(TableGroup170)
        Me.Table3.ColumnGroups.Add(TableGroup169)
        Me.Table3.ColumnGroups.Add(TableGroup176)
        Me.Table3.ColumnGroups.Add(TableGroup178)
        Me.Table3.ColumnGroups.Add(TableGroup183)
        Me.Table3.ColumnGroups.Add(TableGroup185)
        Me.Table3.ColumnGroups.Add(TableGroup190)
        Me.Table3.ColumnGroups.Add(TableGroup192)
        Me.Table3.ColumnGroups.Add(TableGroup197)
        Me.Table3.ColumnGroups.Add(TableGroup199)
        Me.Table3.ColumnGroups.Add(TableGroup204)
        Me.Table3.ColumnGroups.Add(TableGroup206)
        Me.Table3.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox190, Me.TextBox192, Me.TextBox209, Me.TextBox180, Me.TextBox178, Me.TextBox182, Me.TextBox184, Me.TextBox186, Me.TextBox188, Me.TextBox207, Me.TextBox194, Me.TextBox197, Me.TextBox200, Me.TextBox203, Me.TextBox205, Me.TextBox196, Me.TextBox198, Me.TextBox202, Me.TextBox204, Me.TextBox206, Me.TextBox211, Me.TextBox213, Me.TextBox216, Me.TextBox218, Me.TextBox219, Me.TextBox220, Me.TextBox221, Me.TextBox223, Me.TextBox224, Me.TextBox225, Me.TextBox227, Me.TextBox228, Me.TextBox229, Me.TextBox231, Me.TextBox232, Me.TextBox233, Me.TextBox235, Me.TextBox236, Me.TextBox237, Me.TextBox239, Me.TextBox240, Me.TextBox241, Me.TextBox243, Me.TextBox247, Me.TextBox251, Me.TextBox255, Me.TextBox259, Me.TextBox263, Me.TextBox244, Me.TextBox249, Me.TextBox257, Me.TextBox265, Me.TextBox270, Me.TextBox274, Me.TextBox278, Me.TextBox245, Me.TextBox253, Me.TextBox261, Me.TextBox268, Me.TextBox272, Me.TextBox276, Me.TextBox248, Me.TextBox252, Me.TextBox256, Me.TextBox260, Me.TextBox264, Me.TextBox273, Me.TextBox267, Me.TextBox269, Me.TextBox271, Me.TextBox277, Me.TextBox246, Me.TextBox222, Me.TextBox212, Me.TextBox275, Me.TextBox217, Me.TextBox230, Me.TextBox254, Me.TextBox279, Me.TextBox208, Me.TextBox234, Me.TextBox258, Me.TextBox280, Me.TextBox262, Me.TextBox238, Me.TextBox214, Me.TextBox281, Me.TextBox215, Me.TextBox242, Me.TextBox266, Me.TextBox210, Me.TextBox226, Me.TextBox285, Me.TextBox290, Me.TextBox295, Me.TextBox300, Me.TextBox305, Me.TextBox250, Me.TextBox282, Me.TextBox283, Me.TextBox284, Me.TextBox286, Me.TextBox287, Me.TextBox293, Me.TextBox299, Me.TextBox306, Me.TextBox311, Me.TextBox316, Me.TextBox288, Me.TextBox296, Me.TextBox303, Me.TextBox310, Me.TextBox317, Me.TextBox322, Me.TextBox297, Me.TextBox307, Me.TextBox314, Me.TextBox289, Me.TextBox292, Me.TextBox291, Me.TextBox294, Me.TextBox301, Me.TextBox330, Me.TextBox325, Me.TextBox323, Me.TextBox304, Me.TextBox309, Me.TextBox308, Me.TextBox298, Me.TextBox302, Me.TextBox312, Me.TextBox328, Me.TextBox315, Me.TextBox324, Me.TextBox332, Me.TextBox337, Me.TextBox342, Me.TextBox347, Me.TextBox318, Me.TextBox326, Me.TextBox333, Me.TextBox338, Me.TextBox343, Me.TextBox348, Me.TextBox319, Me.TextBox334, Me.TextBox344, Me.TextBox352, Me.TextBox359, Me.TextBox364, Me.TextBox321, Me.TextBox320, Me.TextBox327, Me.TextBox331, Me.TextBox335, Me.TextBox349, Me.TextBox356, Me.TextBox363, Me.TextBox345, Me.TextBox341, Me.TextBox354, Me.TextBox355, Me.TextBox361, Me.TextBox340, Me.TextBox336, Me.TextBox350, Me.TextBox351, Me.TextBox357, Me.TextBox362, Me.TextBox365, Me.TextBox403, Me.TextBox408, Me.TextBox413, Me.TextBox418, Me.TextBox423, Me.TextBox396, Me.TextBox391, Me.TextBox379, Me.TextBox372, Me.TextBox367, Me.TextBox370, Me.TextBox371, Me.TextBox374, Me.TextBox375, Me.TextBox376, Me.TextBox377, Me.TextBox380, Me.TextBox381, Me.TextBox382, Me.TextBox384, Me.TextBox385, Me.TextBox366, Me.TextBox369, Me.TextBox387, Me.TextBox392, Me.TextBox394, Me.TextBox398, Me.TextBox400, Me.TextBox406, Me.TextBox404, Me.TextBox410, Me.TextBox412, Me.TextBox419, Me.TextBox416, Me.TextBox7, Me.TextBox313, Me.TextBox4, Me.TextBox11, Me.TextBox19, Me.TextBox27, Me.TextBox35, Me.TextBox47, Me.TextBox329, Me.TextBox339, Me.TextBox346, Me.TextBox353, Me.TextBox358, Me.TextBox5, Me.TextBox15, Me.TextBox23, Me.TextBox31, Me.TextBox38, Me.TextBox17, Me.TextBox33, Me.TextBox49, Me.TextBox53, Me.TextBox58, Me.TextBox62, Me.TextBox360, Me.TextBox9, Me.TextBox368, Me.TextBox25, Me.TextBox373, Me.TextBox46, Me.TextBox378, Me.TextBox51, Me.TextBox383, Me.TextBox55, Me.TextBox388, Me.TextBox60, Me.TextBox168, Me.TextBox179, Me.TextBox201, Me.TextBox183, Me.TextBox181, Me.TextBox187, Me.TextBox185, Me.TextBox191, Me.TextBox189, Me.TextBox195, Me.TextBox193, Me.TextBox199})
        Me.Table3.KeepTogether = False
        Me.Table3.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(1.5004012584686279R))
        Me.Table3.Name = "Table3"
        TableGroup212.Name = "group76"
        TableGroup213.Name = "group77"
        TableGroup214.Name = "group78"
        TableGroup215.Name = "group90"
        TableGroup216.Name = "group92"
        TableGroup217.Name = "group99"
        TableGroup218.Name = "group100"
        TableGroup219.Name = "group101"
        TableGroup220.Name = "group102"
        TableGroup221.Name = "group103"
        TableGroup222.Name = "group104"
        TableGroup223.Name = "group105"
        TableGroup224.Name = "group106"
        TableGroup225.Name = "group107"
        TableGroup226.Name = "group108"
        TableGroup227.Name = "group109"
        TableGroup228.Name = "group110"
        TableGroup211.ChildGroups.Add(TableGroup212)
        TableGroup211.ChildGroups.Add(TableGroup213)
        TableGroup211.ChildGroups.Add(TableGroup214)
        TableGroup211.ChildGroups.Add(TableGroup215)
        TableGroup211.ChildGroups.Add(TableGroup216)
        TableGroup211.ChildGroups.Add(TableGroup217)
        TableGroup211.ChildGroups.Add(TableGroup218)
        TableGroup211.ChildGroups.Add(TableGroup219)
        TableGroup211.ChildGroups.Add(TableGroup220)
        TableGroup211.ChildGroups.Add(TableGroup221)
        TableGroup211.ChildGroups.Add(TableGroup222)
        TableGroup211.ChildGroups.Add(TableGroup223)
        TableGroup211.ChildGroups.Add(TableGroup224)
        TableGroup211.ChildGroups.Add(TableGroup225)
        TableGroup211.ChildGroups.Add(TableGroup226)
        TableGroup211.ChildGroups.Add(TableGroup227)
        TableGroup211.ChildGroups.Add(TableGroup228)
        TableGroup211.Groupings.Add(New Telerik.Reporting.Grouping(Nothing))
        TableGroup211.Name = "detailTableGroup2"
        Me.Table3.RowGroups.Add(TableGroup211)
        Me.Table3.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(27.669584274291992R), Telerik.Reporting.Drawing.Unit.Cm(9.0000123977661133R))
        Me.Table3.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.Table3.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox190.Name = "TextBox190"
        Me.TextBox190.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.70999997854232788R), Telerik.Reporting.Drawing.Unit.Cm(0.50000029802322388R))
        Me.TextBox190.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox190.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox190.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox190.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox190.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox190.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox190.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox190.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox190.StyleName = ""
        Me.TextBox190.Value = "Liv."
        Me.TextBox192.Name = "TextBox192"
        Me.TextBox192.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.62062555551528931R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox192.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox192.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox192.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox192.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox192.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox192.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox192.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox192.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox192.StyleName = ""
        Me.TextBox192.Value = "Fis."
        Me.TextBox209.Name = "TextBox209"
        Me.TextBox209.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.96458321809768677R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox209.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox209.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox209.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox209.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox209.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox209.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox209.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox209.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox209.StyleName = ""
        Me.TextBox209.Value = "Termo"
        Me.TextBox180.Name = "TextBox180"
        Me.TextBox180.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.6329188346862793R), Telerik.Reporting.Drawing.Unit.Cm(0.50000005960464478R))
        Me.TextBox180.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox180.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox180.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox180.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox180.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox180.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox180.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox180.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox180.Value = "PROVA GLOBALIZANTE d)"
        Me.TextBox178.Name = "TextBox178"
        Me.TextBox178.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.5843729972839355R), Telerik.Reporting.Drawing.Unit.Cm(0.50000017881393433R))
        Me.TextBox178.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox178.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox178.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox178.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox178.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox178.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox178.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox178.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox178.Value = "PROVA GLOBALIZANTE d)"
        Me.TextBox182.Name = "TextBox182"
        Me.TextBox182.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.6064600944519043R), Telerik.Reporting.Drawing.Unit.Cm(0.50000005960464478R))
        Me.TextBox182.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox182.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox182.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox182.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox182.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox182.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox182.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox182.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox182.Value = "PROVA GLOBALIZANTE d)"
        Me.TextBox184.Name = "TextBox184"
        Me.TextBox184.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.5800023078918457R), Telerik.Reporting.Drawing.Unit.Cm(0.50000005960464478R))
        Me.TextBox184.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox184.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox184.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox184.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox184.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox184.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox184.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox184.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox184.Value = "PROVA GLOBALIZANTE d)"
        Me.TextBox186.Name = "TextBox186"
        Me.TextBox186.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.6329183578491211R), Telerik.Reporting.Drawing.Unit.Cm(0.50000005960464478R))
        Me.TextBox186.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox186.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox186.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox186.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox186.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox186.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox186.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox186.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox186.Value = "PROVA GLOBALIZANTE d)"
        Me.TextBox188.Name = "TextBox188"
        Me.TextBox188.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.6329169273376465R), Telerik.Reporting.Drawing.Unit.Cm(0.50000083446502686R))
        Me.TextBox188.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox188.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox188.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox188.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox188.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox188.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox188.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox188.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox188.Value = "PROVA GLOBALIZANTE d)"
        Me.TextBox207.Name = "TextBox207"
        Me.TextBox207.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.70999997854232788R), Telerik.Reporting.Drawing.Unit.Cm(0.50000029802322388R))
        Me.TextBox207.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox207.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox207.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox207.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox207.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox207.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox207.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox207.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox207.StyleName = ""
        Me.TextBox207.Value = "Liv."
        Me.TextBox194.Name = "TextBox194"
        Me.TextBox194.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.70999991893768311R), Telerik.Reporting.Drawing.Unit.Cm(0.50000023841857911R))
        Me.TextBox194.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox194.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox194.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox194.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox194.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox194.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox194.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox194.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox194.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox194.StyleName = ""
        Me.TextBox194.Value = "Liv."
        Me.TextBox197.Name = "TextBox197"
        Me.TextBox197.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.70999991893768311R), Telerik.Reporting.Drawing.Unit.Cm(0.50000029802322388R))
        Me.TextBox197.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox197.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox197.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox197.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox197.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox197.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox197.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox197.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox197.StyleName = ""
        Me.TextBox197.Value = "Liv."
        Me.TextBox200.Name = "TextBox200"
        Me.TextBox200.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.70999997854232788R), Telerik.Reporting.Drawing.Unit.Cm(0.50000029802322388R))
        Me.TextBox200.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox200.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox200.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox200.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox200.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox200.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox200.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox200.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox200.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox200.StyleName = ""
        Me.TextBox200.Value = "Liv."
        Me.TextBox203.Name = "TextBox203"
        Me.TextBox203.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.70999997854232788R), Telerik.Reporting.Drawing.Unit.Cm(0.50000023841857911R))
        Me.TextBox203.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox203.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox203.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox203.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox203.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox203.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox203.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox203.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox203.StyleName = ""
        Me.TextBox203.Value = "Liv."
        Me.TextBox205.Name = "TextBox205"
        Me.TextBox205.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.61999994516372681R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox205.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox205.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox205.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox205.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox205.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox205.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox205.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox205.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox205.StyleName = ""
        Me.TextBox205.Value = "Fis."
        Me.TextBox196.Name = "TextBox196"
        Me.TextBox196.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6200000047683716R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox196.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox196.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox196.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox196.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox196.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox196.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox196.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox196.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox196.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox196.StyleName = ""
        Me.TextBox196.Value = "Fis."
        Me.TextBox198.Name = "TextBox198"
        Me.TextBox198.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6200000047683716R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox198.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox198.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox198.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox198.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox198.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox198.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox198.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox198.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox198.StyleName = ""
        Me.TextBox198.Value = "Fis."
        Me.TextBox202.Name = "TextBox202"
        Me.TextBox202.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6200000047683716R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox202.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox202.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox202.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox202.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox202.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox202.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox202.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox202.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox202.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox202.StyleName = ""
        Me.TextBox202.Value = "Fis."
        Me.TextBox204.Name = "TextBox204"
        Me.TextBox204.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.6200000047683716R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox204.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox204.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox204.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox204.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox204.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox204.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox204.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox204.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox204.StyleName = ""
        Me.TextBox204.Value = "Fis."
        Me.TextBox206.Name = "TextBox206"
        Me.TextBox206.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.96000003814697266R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox206.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox206.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox206.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox206.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox206.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox206.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox206.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox206.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox206.StyleName = ""
        Me.TextBox206.Value = "Termo"
        Me.TextBox211.Name = "TextBox211"
        Me.TextBox211.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.96000003814697266R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox211.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox211.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox211.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox211.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox211.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox211.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox211.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox211.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox211.StyleName = ""
        Me.TextBox211.Value = "Termo"
        Me.TextBox213.Name = "TextBox213"
        Me.TextBox213.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.96000003814697266R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox213.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox213.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox213.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox213.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox213.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox213.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox213.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox213.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox213.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox213.StyleName = ""
        Me.TextBox213.Value = "Termo"

    End Sub
End Class
