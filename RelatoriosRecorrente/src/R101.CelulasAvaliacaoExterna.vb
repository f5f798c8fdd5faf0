Partial Class R101
    Inherits Telerik.Reporting.Report

    Private Sub InitializeComponentPart9()
        '
        'TextBox250
        '
        Me.TextBox250.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox250.StyleName = ""
        Me.TextBox250.Value = "CFP"
        '
        'TextBox282
        '
        Me.TextBox282.Name = "TextBox282"
        Me.TextBox282.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.7099999189376831), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448))
        Me.TextBox282.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox282.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox282.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox282.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox282.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox282.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox282.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox282.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox282.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox282.StyleName = ""
        Me.TextBox282.Value = "CFP"
        '
        'TextBox283
        '
        Me.TextBox283.Name = "TextBox283"
        Me.TextBox283.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.7099999189376831), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448))
        Me.TextBox283.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox283.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox283.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox283.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox283.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox283.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox283.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox283.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox283.StyleName = ""
        Me.TextBox283.Value = "CFP"
        '
        'TextBox284
        '
        Me.TextBox284.Name = "TextBox284"
        Me.TextBox284.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.7099999785423279), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448))
        Me.TextBox284.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox284.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox284.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox284.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox284.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox284.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox284.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox284.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox284.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox284.StyleName = ""
        Me.TextBox284.Value = "CFP"
        '
        'TextBox286
        '
        Me.TextBox286.Name = "TextBox286"
        Me.TextBox286.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.7099999785423279), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448))
        Me.TextBox286.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox286.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox286.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox286.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox286.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox286.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox286.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox286.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox286.StyleName = ""
        Me.TextBox286.Value = "CFP"
        '
        'TextBox287
        '
        Me.TextBox287.Name = "TextBox287"
        Me.TextBox287.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.584371089935303), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448))
        Me.TextBox287.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox287.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox287.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox287.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox287.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox287.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox287.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox287.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox287.StyleName = ""
        Me.TextBox287.Value = "AVALIAÇÃO EXTERNA"
        '
        'TextBox293
        '
        Me.TextBox293.Name = "TextBox293"
        Me.TextBox293.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.632918357849121), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448))
        Me.TextBox293.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox293.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox293.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox293.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox293.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox293.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox293.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox293.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox293.StyleName = ""
        Me.TextBox293.Value = "AVALIAÇÃO EXTERNA"
        '
        'TextBox299
        '
        Me.TextBox299.Name = "TextBox299"
        Me.TextBox299.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.606460094451904), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448))
        Me.TextBox299.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox299.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox299.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox299.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox299.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox299.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox299.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox299.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox299.StyleName = ""
        Me.TextBox299.Value = "AVALIAÇÃO EXTERNA"
        '
        'TextBox306
        '
        Me.TextBox306.Name = "TextBox306"
        Me.TextBox306.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.580002784729004), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448))
        Me.TextBox306.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox306.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox306.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox306.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox306.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox306.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox306.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox306.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox306.StyleName = ""
        Me.TextBox306.Value = "AVALIAÇÃO EXTERNA"
        '
        'TextBox311
        '
        Me.TextBox311.Name = "TextBox311"
        Me.TextBox311.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.632918357849121), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448))
        Me.TextBox311.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox311.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox311.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox311.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox311.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox311.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox311.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox311.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox311.StyleName = ""
        Me.TextBox311.Value = "AVALIAÇÃO EXTERNA"
        '
        'TextBox316
        '
        Me.TextBox316.Name = "TextBox316"
        Me.TextBox316.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.6329169273376465), Telerik.Reporting.Drawing.Unit.Cm(0.5000008344650269))
        Me.TextBox316.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox316.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox316.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox316.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox316.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox316.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox316.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox316.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox316.StyleName = ""
        Me.TextBox316.Value = "AVALIAÇÃO EXTERNA"
        '
        'TextBox288
        '
        Me.TextBox288.Name = "TextBox288"
        Me.TextBox288.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.584371089935303), Telerik.Reporting.Drawing.Unit.Cm(0.5))
        Me.TextBox288.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox288.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox288.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox288.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox288.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox288.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox288.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox288.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox288.StyleName = ""
        Me.TextBox288.Value = "1.ª Fase __/__/____"
        '
        'TextBox296
        '
        Me.TextBox296.Name = "TextBox296"
        Me.TextBox296.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.632918357849121), Telerik.Reporting.Drawing.Unit.Cm(0.5))
        Me.TextBox296.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox296.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox296.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox296.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox296.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox296.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox296.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox296.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox296.StyleName = ""
        Me.TextBox296.Value = "1.ª Fase __/__/____"
        '
        'TextBox303
        '
        Me.TextBox303.Name = "TextBox303"
        Me.TextBox303.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.606460094451904), Telerik.Reporting.Drawing.Unit.Cm(0.5))
        Me.TextBox303.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox303.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox303.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox303.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox303.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox303.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox303.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox303.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox303.StyleName = ""
        Me.TextBox303.Value = "1.ª Fase __/__/____"
        '
        'TextBox310
        '
        Me.TextBox310.Name = "TextBox310"
        Me.TextBox310.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.580003261566162), Telerik.Reporting.Drawing.Unit.Cm(0.5))
        Me.TextBox310.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox310.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox310.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox310.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox310.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox310.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox310.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox310.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox310.StyleName = ""
        Me.TextBox310.Value = "1.ª Fase __/__/____"
        '
        'TextBox317
        '
        Me.TextBox317.Name = "TextBox317"
        Me.TextBox317.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.632918357849121), Telerik.Reporting.Drawing.Unit.Cm(0.5))
        Me.TextBox317.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox317.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox317.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox317.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox317.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox317.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox317.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox317.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox317.StyleName = ""
        Me.TextBox317.Value = "1.ª Fase __/__/____"
        '
        'TextBox322
        '
        Me.TextBox322.Name = "TextBox322"
        Me.TextBox322.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.6329169273376465), Telerik.Reporting.Drawing.Unit.Cm(0.5000008344650269))
        Me.TextBox322.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox322.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox322.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox322.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox322.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox322.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox322.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox322.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox322.StyleName = ""
        Me.TextBox322.Value = "1.ª Fase __/__/____"
        '
        'TextBox297
        '
        Me.TextBox297.Name = "TextBox297"
        Me.TextBox297.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.6391651630401611), Telerik.Reporting.Drawing.Unit.Cm(0.5))
        Me.TextBox297.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox297.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox297.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox297.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox297.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox297.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox297.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox297.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox297.StyleName = ""
        Me.TextBox297.Value = "Termo"
        '
        'TextBox307
        '
        Me.TextBox307.Name = "TextBox307"
        Me.TextBox307.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.6929162740707397), Telerik.Reporting.Drawing.Unit.Cm(0.5))
        Me.TextBox307.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox307.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox307.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox307.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox307.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox307.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox307.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox307.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox307.StyleName = ""
        Me.TextBox307.Value = "Termo"
        '
        'TextBox314
        '
        Me.TextBox314.Name = "TextBox314"
        Me.TextBox314.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.6664581298828125), Telerik.Reporting.Drawing.Unit.Cm(0.5))
        Me.TextBox314.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox314.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox314.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox314.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox314.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox314.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox314.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox314.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox314.StyleName = ""
        Me.TextBox314.Value = "Termo"
        '
        'TextBox289
        '
        Me.TextBox289.Name = "TextBox289"
        Me.TextBox289.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.330625057220459), Telerik.Reporting.Drawing.Unit.Cm(0.5))
        Me.TextBox289.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox289.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox289.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox289.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox289.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox289.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox289.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox289.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox289.StyleName = ""
        Me.TextBox289.Value = "Liv."
        '
        'TextBox292
        '
        Me.TextBox292.Name = "TextBox292"
        Me.TextBox292.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.6145811080932617), Telerik.Reporting.Drawing.Unit.Cm(0.5))
        Me.TextBox292.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox292.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox292.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox292.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox292.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox292.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox292.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox292.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox292.StyleName = ""
        Me.TextBox292.Value = "Fis."
        '
        'TextBox291
        '
        Me.TextBox291.Name = "TextBox291"
        Me.TextBox291.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.6400012969970703), Telerik.Reporting.Drawing.Unit.Cm(0.5))
        Me.TextBox291.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox291.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox291.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox291.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox291.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox291.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox291.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox291.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox291.StyleName = ""
        Me.TextBox291.Value = "Termo"
        '
        'TextBox294
        '
        Me.TextBox294.Name = "TextBox294"
        Me.TextBox294.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.6929162740707397), Telerik.Reporting.Drawing.Unit.Cm(0.5))
        Me.TextBox294.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox294.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox294.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox294.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox294.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox294.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox294.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox294.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox294.StyleName = ""
        Me.TextBox294.Value = "Termo"
        '
        'TextBox301
        '
        Me.TextBox301.Name = "TextBox301"
        Me.TextBox301.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.692916750907898), Telerik.Reporting.Drawing.Unit.Cm(0.5000008344650269))
        Me.TextBox301.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox301.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox301.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox301.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox301.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox301.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox301.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox301.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox301.StyleName = ""
        Me.TextBox301.Value = "Termo"
        '
        'TextBox330
        '
        Me.TextBox330.Name = "TextBox330"
        Me.TextBox330.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.610001564025879), Telerik.Reporting.Drawing.Unit.Cm(0.5))
        Me.TextBox330.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox330.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox330.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox330.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox330.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox330.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox330.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox330.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox330.StyleName = ""
        Me.TextBox330.Value = "Fis."
        '
        'TextBox325
        '
        Me.TextBox325.Name = "TextBox325"
        Me.TextBox325.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.6100014448165894), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448))
        Me.TextBox325.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox325.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox325.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox325.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox325.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox325.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox325.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox325.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox325.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox325.StyleName = ""
        Me.TextBox325.Value = "Fis."
        '
        'TextBox323
        '
        Me.TextBox323.Name = "TextBox323"
        Me.TextBox323.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.3300002813339233), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448))
        Me.TextBox323.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox323.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox323.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox323.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox323.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox323.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox323.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox323.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox323.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox323.StyleName = ""
        Me.TextBox323.Value = "Liv."
        '
        'TextBox304
        '
        Me.TextBox304.Name = "TextBox304"
        Me.TextBox304.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.3300002813339233), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448))
        Me.TextBox304.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox304.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox304.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox304.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox304.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox304.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox304.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox304.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox304.StyleName = ""
        Me.TextBox304.Value = "Liv."
        '
        'TextBox309
        '
        Me.TextBox309.Name = "TextBox309"
        Me.TextBox309.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.3300002813339233), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448))
        Me.TextBox309.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox309.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox309.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox309.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox309.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox309.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox309.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox309.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox309.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox309.StyleName = ""
        Me.TextBox309.Value = "Liv."
        '
        'TextBox308
        '
        Me.TextBox308.Name = "TextBox308"
        Me.TextBox308.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.3300002813339233), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448))
        Me.TextBox308.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox308.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox308.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox308.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox308.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox308.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox308.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox308.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox308.StyleName = ""
        Me.TextBox308.Value = "Liv."
        '
        'TextBox298
        '
        Me.TextBox298.Name = "TextBox298"
        Me.TextBox298.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.610001564025879), Telerik.Reporting.Drawing.Unit.Cm(0.5))
        Me.TextBox298.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox298.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox298.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox298.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox298.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox298.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox298.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox298.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox298.StyleName = ""
        Me.TextBox298.Value = "Fis."
        '
        'TextBox302
        '
        Me.TextBox302.Name = "TextBox302"
        Me.TextBox302.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.610001564025879), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448))
        Me.TextBox302.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox302.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox302.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox302.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox302.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox302.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox302.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox302.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox302.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox302.StyleName = ""
        Me.TextBox302.Value = "Fis."
        '
        'TextBox312
        '
        Me.TextBox312.Name = "TextBox312"
        Me.TextBox312.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.610001564025879), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448))
        Me.TextBox312.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox312.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox312.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox312.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox312.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox312.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox312.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox312.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox312.StyleName = ""
        Me.TextBox312.Value = "Fis."
        '
        'TextBox328
        '
        Me.TextBox328.Name = "TextBox328"
        Me.TextBox328.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.3299988508224487), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448))
        Me.TextBox328.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox328.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox328.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox328.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox328.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox328.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox328.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox328.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox328.StyleName = ""
        Me.TextBox328.Value = "Liv."
        '
        'TextBox315
        '
        Me.TextBox315.Name = "TextBox315"
        Me.TextBox315.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.7099999189376831), Telerik.Reporting.Drawing.Unit.Cm(0.5))
        Me.TextBox315.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox315.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox315.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox315.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox315.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox315.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox315.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox315.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox315.StyleName = ""
        Me.TextBox315.Value = "CE"
        '
        'TextBox324
        '
        Me.TextBox324.Name = "TextBox324"
        Me.TextBox324.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.7099999189376831), Telerik.Reporting.Drawing.Unit.Cm(0.5))
        Me.TextBox324.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox324.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox324.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox324.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox324.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox324.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox324.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox324.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox324.StyleName = ""
        Me.TextBox324.Value = "CE"
        '
        'TextBox332
        '
        Me.TextBox332.Name = "TextBox332"
        Me.TextBox332.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.7099999189376831), Telerik.Reporting.Drawing.Unit.Cm(0.5))
        Me.TextBox332.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox332.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.TextBox332.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox332.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox332.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox332.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5)
        Me.TextBox332.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0)
        Me.TextBox332.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox332.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox332.StyleName = ""
        Me.TextBox332.Value = "CE"
        '
        'TextBox337
        '
        Me.TextBox337.Name = "TextBox337"
        Me.TextBox337.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.7099999189376831), Telerik.Reporting.Drawing.Unit.Cm(0.5))
        Me.TextBox337.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox337.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox337.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox337.Style.BorderWidth.Bottom = Telerik.Reporting.Drawing.Unit.Point(0.5)
    End Sub

End Class
