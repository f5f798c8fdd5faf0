Partial Public Class R101
    Inherits Telerik.Reporting.Report
    Private Sub InitializeComponentPart7()
        Me.TextBox216.Name = "TextBox216"
        Me.TextBox216.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.96000009775161743R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox216.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox216.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox216.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox216.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox216.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox216.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox216.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox216.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox216.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox216.StyleName = ""
        Me.TextBox216.Value = "Termo"
        '
        'TextBox218
        '
        Me.TextBox218.Name = "TextBox218"
        Me.TextBox218.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.95999991893768311R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox218.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox218.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox218.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox218.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox218.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox218.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox218.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox218.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox218.StyleName = ""
        Me.TextBox218.Value = "Termo"
        '
        'TextBox219
        '
        Me.TextBox219.Name = "TextBox219"
        Me.TextBox219.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.70999997854232788R), Telerik.Reporting.Drawing.Unit.Cm(0.50000029802322388R))
        Me.TextBox219.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox219.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox219.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox219.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox219.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox219.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox219.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox219.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox219.StyleName = ""
        '
        'TextBox220
        '
        Me.TextBox220.Name = "TextBox220"
        Me.TextBox220.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.62062549591064453R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox220.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox220.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox220.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox220.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox220.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox220.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox220.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox220.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox220.StyleName = ""
        '
        'TextBox221
        '
        Me.TextBox221.Name = "TextBox221"
        Me.TextBox221.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.96458303928375244R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox221.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox221.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox221.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox221.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox221.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox221.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox221.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox221.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox221.StyleName = ""
        '
        'TextBox223
        '
        Me.TextBox223.Name = "TextBox223"
        Me.TextBox223.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.70999997854232788R), Telerik.Reporting.Drawing.Unit.Cm(0.50000029802322388R))
        Me.TextBox223.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox223.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox223.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox223.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox223.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox223.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox223.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox223.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox223.StyleName = ""
        '
        'TextBox224
        '
        Me.TextBox224.Name = "TextBox224"
        Me.TextBox224.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.62000006437301636R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox224.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox224.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox224.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox224.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox224.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox224.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox224.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox224.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox224.StyleName = ""
        '
        'TextBox225
        '
        Me.TextBox225.Name = "TextBox225"
        Me.TextBox225.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.96000027656555176R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox225.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox225.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox225.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox225.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox225.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox225.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox225.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox225.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox225.StyleName = ""
        '
        'TextBox227
        '
        Me.TextBox227.Name = "TextBox227"
        Me.TextBox227.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.70999991893768311R), Telerik.Reporting.Drawing.Unit.Cm(0.5000002384185791R))
        Me.TextBox227.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox227.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox227.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox227.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox227.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox227.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox227.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox227.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox227.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox227.StyleName = ""
        '
        'TextBox228
        '
        Me.TextBox228.Name = "TextBox228"
        Me.TextBox228.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.62000006437301636R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox228.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox228.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox228.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox228.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox228.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox228.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox228.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox228.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox228.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox228.StyleName = ""
        '
        'TextBox229
        '
        Me.TextBox229.Name = "TextBox229"
        Me.TextBox229.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.96000027656555176R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox229.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox229.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox229.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox229.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox229.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox229.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox229.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox229.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox229.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox229.StyleName = ""
        '
        'TextBox231
        '
        Me.TextBox231.Name = "TextBox231"
        Me.TextBox231.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.70999991893768311R), Telerik.Reporting.Drawing.Unit.Cm(0.50000029802322388R))
        Me.TextBox231.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox231.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox231.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox231.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox231.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox231.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox231.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox231.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox231.StyleName = ""
        '
        'TextBox232
        '
        Me.TextBox232.Name = "TextBox232"
        Me.TextBox232.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.62000006437301636R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox232.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox232.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox232.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox232.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox232.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox232.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox232.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox232.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox232.StyleName = ""
        '
        'TextBox233
        '
        Me.TextBox233.Name = "TextBox233"
        Me.TextBox233.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.96000027656555176R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox233.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox233.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox233.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox233.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox233.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox233.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox233.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox233.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox233.StyleName = ""
        '
        'TextBox235
        '
        Me.TextBox235.Name = "TextBox235"
        Me.TextBox235.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.70999997854232788R), Telerik.Reporting.Drawing.Unit.Cm(0.50000029802322388R))
        Me.TextBox235.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox235.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox235.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox235.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox235.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox235.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox235.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox235.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox235.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox235.StyleName = ""
        '
        'TextBox236
        '
        Me.TextBox236.Name = "TextBox236"
        Me.TextBox236.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.62000006437301636R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox236.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox236.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox236.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox236.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox236.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox236.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox236.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox236.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox236.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox236.StyleName = ""
        '
        'TextBox237
        '
        Me.TextBox237.Name = "TextBox237"
        Me.TextBox237.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.96000027656555176R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox237.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox237.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox237.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox237.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox237.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox237.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox237.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox237.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox237.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox237.StyleName = ""
        '
        'TextBox239
        '
        Me.TextBox239.Name = "TextBox239"
        Me.TextBox239.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.70999997854232788R), Telerik.Reporting.Drawing.Unit.Cm(0.5000002384185791R))
        Me.TextBox239.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox239.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox239.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox239.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox239.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox239.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox239.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox239.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox239.StyleName = ""
        '
        'TextBox240
        '
        Me.TextBox240.Name = "TextBox240"
        Me.TextBox240.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.61999988555908203R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox240.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox240.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox240.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox240.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox240.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox240.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox240.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox240.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox240.StyleName = ""
        '
        'TextBox241
        '
        Me.TextBox241.Name = "TextBox241"
        Me.TextBox241.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.96000027656555176R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox241.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox241.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox241.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox241.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox241.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox241.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox241.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox241.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox241.StyleName = ""
        '
        'TextBox243
        '
        Me.TextBox243.Name = "TextBox243"
        Me.TextBox243.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.295208215713501R), Telerik.Reporting.Drawing.Unit.Cm(0.50000029802322388R))
        Me.TextBox243.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox243.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox243.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox243.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox243.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox243.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox243.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox243.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox243.StyleName = ""
        Me.TextBox243.Value = "Prova ___ e)"
        '
        'TextBox247
        '
        Me.TextBox247.Name = "TextBox247"
        Me.TextBox247.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.2900028228759766R), Telerik.Reporting.Drawing.Unit.Cm(0.50000029802322388R))
        Me.TextBox247.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox247.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox247.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox247.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox247.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox247.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox247.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox247.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox247.StyleName = ""
        Me.TextBox247.Value = "Prova ___ e)"
        '
        'TextBox251
        '
        Me.TextBox251.Name = "TextBox251"
        Me.TextBox251.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.2900025844573975R), Telerik.Reporting.Drawing.Unit.Cm(0.5000002384185791R))
        Me.TextBox251.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox251.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox251.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox251.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox251.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox251.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox251.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox251.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox251.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox251.StyleName = ""
        Me.TextBox251.Value = "Prova ___ e)"
        '
        'TextBox255
        '
        Me.TextBox255.Name = "TextBox255"
        Me.TextBox255.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.2900021076202393R), Telerik.Reporting.Drawing.Unit.Cm(0.50000029802322388R))
        Me.TextBox255.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox255.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox255.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox255.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox255.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox255.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox255.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox255.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox255.StyleName = ""
        Me.TextBox255.Value = "Prova ___ e)"
        '
        'TextBox259
        '
        Me.TextBox259.Name = "TextBox259"
        Me.TextBox259.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.2900023460388184R), Telerik.Reporting.Drawing.Unit.Cm(0.50000029802322388R))
        Me.TextBox259.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox259.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox259.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox259.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox259.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox259.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox259.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox259.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox259.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox259.StyleName = ""
        Me.TextBox259.Value = "Prova ___ e)"
        '
        'TextBox263
        '
        Me.TextBox263.Name = "TextBox263"
        Me.TextBox263.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.2900011539459229R), Telerik.Reporting.Drawing.Unit.Cm(0.5000002384185791R))
        Me.TextBox263.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox263.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox263.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox263.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox263.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox263.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox263.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox263.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox263.StyleName = ""
        Me.TextBox263.Value = "Prova ___ e)"
        '
        'TextBox244
        '
        Me.TextBox244.Name = "TextBox244"
        Me.TextBox244.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.70999997854232788R), Telerik.Reporting.Drawing.Unit.Cm(0.50000029802322388R))
        Me.TextBox244.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox244.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox244.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox244.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox244.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox244.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox244.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox244.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox244.StyleName = ""
        Me.TextBox244.Value = "Cla."
        '
        'TextBox249
        '
        Me.TextBox249.Name = "TextBox249"
        Me.TextBox249.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.6391655206680298R), Telerik.Reporting.Drawing.Unit.Cm(0.50000029802322388R))
        Me.TextBox249.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox249.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox249.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox249.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox249.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox249.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox249.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox249.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox249.StyleName = ""
        '
        'TextBox257
        '
        Me.TextBox257.Name = "TextBox257"
        Me.TextBox257.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.692916750907898R), Telerik.Reporting.Drawing.Unit.Cm(0.50000029802322388R))
        Me.TextBox257.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox257.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox257.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox257.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox257.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox257.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox257.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox257.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox257.StyleName = ""
        '
        'TextBox265
        '
        Me.TextBox265.Name = "TextBox265"
        Me.TextBox265.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.666458249092102R), Telerik.Reporting.Drawing.Unit.Cm(0.5000002384185791R))
        Me.TextBox265.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox265.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox265.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox265.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox265.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox265.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox265.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox265.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox265.StyleName = ""
        '
        'TextBox270
        '
        Me.TextBox270.Name = "TextBox270"
        Me.TextBox270.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.6399999856948853R), Telerik.Reporting.Drawing.Unit.Cm(0.5000002384185791R))
        Me.TextBox270.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox270.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox270.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox270.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox270.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox270.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox270.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox270.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox270.StyleName = ""
        '
        'TextBox274
        '
        Me.TextBox274.Name = "TextBox274"
        Me.TextBox274.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.6929165124893188R), Telerik.Reporting.Drawing.Unit.Cm(0.5000002384185791R))
        Me.TextBox274.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox274.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox274.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox274.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox274.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox274.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox274.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox274.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox274.StyleName = ""
        '
        'TextBox278
        '
        Me.TextBox278.Name = "TextBox278"
        Me.TextBox278.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.692916750907898R), Telerik.Reporting.Drawing.Unit.Cm(0.50000083446502686R))
        Me.TextBox278.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox278.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox278.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox278.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox278.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox278.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox278.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox278.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox278.StyleName = ""
        '
        'TextBox245
        '
        Me.TextBox245.Name = "TextBox245"
        Me.TextBox245.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.5852092504501343R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox245.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox245.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox245.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox245.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox245.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox245.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox245.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox245.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox245.StyleName = ""
        '
        'TextBox253
        '
        Me.TextBox253.Name = "TextBox253"
        Me.TextBox253.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.5800009965896606R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox253.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox253.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox253.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox253.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox253.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox253.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox253.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox253.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox253.StyleName = ""
        '
        'TextBox261
        '
        Me.TextBox261.Name = "TextBox261"
        Me.TextBox261.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.580000877380371R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox261.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox261.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox261.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox261.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox261.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox261.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox261.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox261.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox261.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox261.StyleName = ""
        '
        'TextBox268
        '
        Me.TextBox268.Name = "TextBox268"
        Me.TextBox268.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.580000877380371R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox268.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox268.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox268.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox268.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox268.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox268.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox268.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox268.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox268.StyleName = ""
        '
        'TextBox272
        '
        Me.TextBox272.Name = "TextBox272"
        Me.TextBox272.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.580000877380371R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox272.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox272.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox272.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox272.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox272.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox272.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox272.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox272.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox272.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox272.StyleName = ""
        '
        'TextBox276
        '
        Me.TextBox276.Name = "TextBox276"
        Me.TextBox276.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.83064138889312744R), Telerik.Reporting.Drawing.Unit.Cm(0.5000002384185791R))
        Me.TextBox276.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox276.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox276.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox276.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox276.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox276.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox276.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox276.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox276.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox276.StyleName = ""
    End Sub
End Class
