Namespace R11
Partial Public Class Relatorio
    Inherits Telerik.Reporting.Report
    Private Sub InitializeComponentPart3()
        'TextBox15
        '
        Me.TextBox15.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox15.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox15.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox15.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox15.StyleName = ""
        Me.TextBox15.Value = "FM"
        '
        'TextBox135
        '
        Me.TextBox135.Name = "TextBox135"
        Me.TextBox135.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R))
        Me.TextBox135.StyleName = ""
        '
        'TextBox23
        '
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox23.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox23.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.TextBox23.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox23.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox23.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox23.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox23.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox23.Style.Color = System.Drawing.Color.Navy
        Me.TextBox23.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox23.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox23.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox23.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox23.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox23.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox23.StyleName = ""
        Me.TextBox23.Value = "FD"
        '
        'txtDisc8
        '
        Me.txtDisc8.Name = "txtDisc8"
        Me.txtDisc8.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.6000003814697266R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.txtDisc8.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtDisc8.Style.BorderColor.Bottom = System.Drawing.Color.White
        Me.txtDisc8.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.txtDisc8.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtDisc8.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtDisc8.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc8.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc8.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc8.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc8.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc8.Style.Font.Name = "Berlin Sans FB"
        Me.txtDisc8.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc8.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc8.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc8.StyleName = ""
        Me.txtDisc8.Value = ""
        '
        'TextBox136
        '
        Me.TextBox136.Name = "TextBox136"
        Me.TextBox136.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R))
        Me.TextBox136.StyleName = ""
        '
        'TextBox46
        '
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox46.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox46.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.TextBox46.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox46.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox46.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox46.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox46.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox46.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox46.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox46.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox46.Style.Color = System.Drawing.Color.Navy
        Me.TextBox46.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox46.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox46.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox46.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox46.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox46.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox46.StyleName = ""
        Me.TextBox46.Value = "FI"
        '
        'TextBox137
        '
        Me.TextBox137.Name = "TextBox137"
        Me.TextBox137.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R))
        Me.TextBox137.StyleName = ""
        '
        'TextBox62
        '
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox62.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox62.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.TextBox62.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox62.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox62.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox62.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox62.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox62.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox62.Style.Color = System.Drawing.Color.Navy
        Me.TextBox62.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox62.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox62.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox62.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox62.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox62.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox62.StyleName = ""
        Me.TextBox62.Value = "FJ"
        '
        'TextBox138
        '
        Me.TextBox138.Name = "TextBox138"
        Me.TextBox138.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R))
        Me.TextBox138.StyleName = ""
        '
        'TextBox65
        '
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox65.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox65.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.TextBox65.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox65.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox65.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox65.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox65.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox65.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox65.Style.Color = System.Drawing.Color.Navy
        Me.TextBox65.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox65.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox65.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox65.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox65.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox65.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox65.StyleName = ""
        Me.TextBox65.Value = "FM"
        '
        'TextBox140
        '
        Me.TextBox140.Name = "TextBox140"
        Me.TextBox140.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R))
        Me.TextBox140.StyleName = ""
        '
        'TextBox68
        '
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox68.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox68.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.TextBox68.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox68.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox68.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox68.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox68.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox68.Style.Color = System.Drawing.Color.Navy
        Me.TextBox68.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox68.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox68.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox68.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox68.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox68.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox68.StyleName = ""
        Me.TextBox68.Value = "FD"
        '
        'txtDisc9
        '
        Me.txtDisc9.Name = "txtDisc9"
        Me.txtDisc9.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.6000003814697266R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.txtDisc9.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtDisc9.Style.BorderColor.Bottom = System.Drawing.Color.White
        Me.txtDisc9.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.txtDisc9.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtDisc9.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtDisc9.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc9.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc9.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc9.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc9.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc9.Style.Font.Name = "Berlin Sans FB"
        Me.txtDisc9.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc9.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc9.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc9.StyleName = ""
        Me.txtDisc9.Value = ""
        '
        'TextBox141
        '
        Me.TextBox141.Name = "TextBox141"
        Me.TextBox141.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R))
        Me.TextBox141.StyleName = ""
        '
        'TextBox50
        '
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox50.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox50.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.TextBox50.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox50.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox50.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox50.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox50.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox50.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox50.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox50.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox50.Style.Color = System.Drawing.Color.Navy
        Me.TextBox50.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox50.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox50.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox50.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox50.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox50.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox50.StyleName = ""
        Me.TextBox50.Value = "FI"
        '
        'TextBox142
        '
        Me.TextBox142.Name = "TextBox142"
        Me.TextBox142.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R))
        Me.TextBox142.StyleName = ""
        '
        'TextBox70
        '
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox70.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox70.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.TextBox70.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox70.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox70.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox70.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox70.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox70.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox70.Style.Color = System.Drawing.Color.Navy
        Me.TextBox70.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox70.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox70.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox70.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox70.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox70.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox70.StyleName = ""
        Me.TextBox70.Value = "FJ"
        '
        'TextBox143
        '
        Me.TextBox143.Name = "TextBox143"
        Me.TextBox143.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R))
        Me.TextBox143.StyleName = ""
        '
        'TextBox77
        '
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox77.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox77.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.TextBox77.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox77.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox77.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox77.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox77.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox77.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox77.Style.Color = System.Drawing.Color.Navy
        Me.TextBox77.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox77.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox77.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox77.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox77.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox77.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox77.StyleName = ""
        Me.TextBox77.Value = "FM"
        '
        'TextBox144
        '
        Me.TextBox144.Name = "TextBox144"
        Me.TextBox144.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R))
        Me.TextBox144.StyleName = ""
        '
        'TextBox80
        '
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox80.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox80.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.TextBox80.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox80.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox80.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox80.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox80.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox80.Style.Color = System.Drawing.Color.Navy
        Me.TextBox80.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox80.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox80.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox80.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox80.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox80.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox80.StyleName = ""
        Me.TextBox80.Value = "FD"
        '
        'txtDisc10
        '
        Me.txtDisc10.Name = "txtDisc10"
        Me.txtDisc10.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.6000003814697266R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.txtDisc10.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtDisc10.Style.BorderColor.Bottom = System.Drawing.Color.White
        Me.txtDisc10.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.txtDisc10.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtDisc10.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtDisc10.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc10.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc10.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc10.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc10.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc10.Style.Font.Name = "Berlin Sans FB"
        Me.txtDisc10.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc10.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc10.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc10.StyleName = ""
        Me.txtDisc10.Value = ""
        '
        'TextBox145
        '
        Me.TextBox145.Name = "TextBox145"
        Me.TextBox145.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R))
        Me.TextBox145.StyleName = ""
        '
        'TextBox54
        '
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox54.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox54.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.TextBox54.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox54.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox54.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox54.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox54.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox54.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox54.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox54.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox54.Style.Color = System.Drawing.Color.Navy
        Me.TextBox54.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox54.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox54.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox54.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox54.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox54.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox54.StyleName = ""
        Me.TextBox54.Value = "FI"
        '
        'TextBox146
        '
        Me.TextBox146.Name = "TextBox146"
        Me.TextBox146.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R))
        Me.TextBox146.StyleName = ""
        '
        'TextBox71
        '
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox71.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox71.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.TextBox71.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox71.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox71.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox71.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox71.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox71.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox71.Style.Color = System.Drawing.Color.Navy
        Me.TextBox71.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox71.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox71.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox71.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox71.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox71.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox71.StyleName = ""
        Me.TextBox71.Value = "FJ"
        '
        'TextBox147
        '
        Me.TextBox147.Name = "TextBox147"
        Me.TextBox147.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R))
        Me.TextBox147.StyleName = ""
        '
        'TextBox82
        '
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox82.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox82.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.TextBox82.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox82.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox82.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox82.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox82.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox82.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox82.Style.Color = System.Drawing.Color.Navy
        Me.TextBox82.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox82.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox82.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox82.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox82.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox82.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox82.StyleName = ""
        Me.TextBox82.Value = "FM"
        '
        'TextBox148
        '
        Me.TextBox148.Name = "TextBox148"
        Me.TextBox148.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R))
        Me.TextBox148.StyleName = ""
        '
        'TextBox89
        '
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox89.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox89.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.TextBox89.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox89.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox89.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox89.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox89.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox89.Style.Color = System.Drawing.Color.Navy
        Me.TextBox89.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox89.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox89.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox89.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox89.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox89.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox89.StyleName = ""
        Me.TextBox89.Value = "FD"
        '
        'txtDisc11
        '
        Me.txtDisc11.Name = "txtDisc11"
        Me.txtDisc11.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.6000003814697266R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.txtDisc11.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtDisc11.Style.BorderColor.Bottom = System.Drawing.Color.White
        Me.txtDisc11.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.txtDisc11.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtDisc11.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtDisc11.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc11.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc11.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc11.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc11.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc11.Style.Font.Name = "Berlin Sans FB"
        Me.txtDisc11.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc11.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc11.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc11.StyleName = ""
        Me.txtDisc11.Value = ""
        '
        'TextBox149
        '
        Me.TextBox149.Name = "TextBox149"
        Me.TextBox149.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R))
        Me.TextBox149.StyleName = ""
        '
        'TextBox55
        '
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox55.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox55.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.TextBox55.Style.BorderColor.Left = System.Drawing.Color.White
        Me.TextBox55.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox55.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox55.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox55.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox55.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox55.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox55.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox55.Style.Color = System.Drawing.Color.Navy
        Me.TextBox55.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox55.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox55.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox55.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox55.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox55.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox55.StyleName = ""
        Me.TextBox55.Value = "FI"
        '
        'TextBox150
        '
        Me.TextBox150.Name = "TextBox150"
        Me.TextBox150.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.39999982714653015R), Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R))
        Me.TextBox150.StyleName = ""
        '
        'TextBox64
        '
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox64.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox64.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.TextBox64.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox64.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox64.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox64.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox64.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox64.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox64.Style.Color = System.Drawing.Color.Navy
        Me.TextBox64.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox64.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox64.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox64.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox64.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox64.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox64.StyleName = ""
        Me.TextBox64.Value = "FJ"
        '
        'TextBox151
        '
        Me.TextBox151.Name = "TextBox151"
        Me.TextBox151.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.39999982714653015R), Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R))
        Me.TextBox151.StyleName = ""
        '
        'TextBox76
        '
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox76.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox76.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.TextBox76.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox76.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox76.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox76.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox76.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox76.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox76.Style.Color = System.Drawing.Color.Navy
        Me.TextBox76.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox76.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox76.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox76.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox76.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox76.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox76.StyleName = ""
        Me.TextBox76.Value = "FM"
        '
        'TextBox152
        '
        Me.TextBox152.Name = "TextBox152"
        Me.TextBox152.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.39999982714653015R), Telerik.Reporting.Drawing.Unit.Cm(0.10000000149011612R))
        Me.TextBox152.StyleName = ""
        '
        'TextBox88
        '
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4000001549720764R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox88.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox88.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.TextBox88.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox88.Style.BorderColor.Top = System.Drawing.Color.White
        Me.TextBox88.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox88.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox88.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox88.Style.Color = System.Drawing.Color.Navy
        Me.TextBox88.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox88.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox88.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox88.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox88.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox88.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox88.StyleName = ""
        Me.TextBox88.Value = "FD"
        '
        'txtDisc12
        '
        Me.txtDisc12.Name = "txtDisc12"
        Me.txtDisc12.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.600000023841858R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.txtDisc12.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.txtDisc12.Style.BorderColor.Bottom = System.Drawing.Color.White
        Me.txtDisc12.Style.BorderColor.[Default] = System.Drawing.Color.Silver
        Me.txtDisc12.Style.BorderColor.Left = System.Drawing.Color.White
        Me.txtDisc12.Style.BorderColor.Right = System.Drawing.Color.White
        Me.txtDisc12.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc12.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc12.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc12.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc12.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc12.Style.Font.Name = "Berlin Sans FB"
        Me.txtDisc12.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc12.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc12.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc12.StyleName = ""
        Me.txtDisc12.Value = ""
        '
        'TextBox153
        '
        Me.TextBox153.Name = "TextBox153"
    End Sub
End Class
End Namespace
