Namespace R10
Partial Public Class Relatorio
    Inherits Telerik.Reporting.Report
    Private Sub InitializeComponentPart2()
        Me.TextBox140.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.419999897480011R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox140.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox140.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox140.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox140.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox140.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
        Me.TextBox140.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0.0R)
        Me.TextBox140.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox140.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox140.StyleName = ""
        Me.TextBox140.Value = "FT"
        '
        'txtSetePorCentoFI_3
        '
        Me.txtSetePorCentoFI_3.Name = "txtSetePorCentoFI_3"
        Me.txtSetePorCentoFI_3.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8399998545646667R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.txtSetePorCentoFI_3.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtSetePorCentoFI_3.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtSetePorCentoFI_3.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtSetePorCentoFI_3.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
        Me.txtSetePorCentoFI_3.Style.Color = System.Drawing.Color.Maroon
        Me.txtSetePorCentoFI_3.Style.Font.Name = "Berlin Sans FB"
        Me.txtSetePorCentoFI_3.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtSetePorCentoFI_3.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtSetePorCentoFI_3.StyleName = ""
        '
        'txtDezPorCentoFJFI_3
        '
        Me.txtDezPorCentoFJFI_3.Name = "txtDezPorCentoFJFI_3"
        Me.txtDezPorCentoFJFI_3.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8399999141693115R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.txtDezPorCentoFJFI_3.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtDezPorCentoFJFI_3.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDezPorCentoFJFI_3.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDezPorCentoFJFI_3.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
        Me.txtDezPorCentoFJFI_3.Style.Color = System.Drawing.Color.Maroon
        Me.txtDezPorCentoFJFI_3.Style.Font.Name = "Berlin Sans FB"
        Me.txtDezPorCentoFJFI_3.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDezPorCentoFJFI_3.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDezPorCentoFJFI_3.StyleName = ""
        '
        'txtTTempos3
        '
        Me.txtTTempos3.Name = "txtTTempos3"
        Me.txtTTempos3.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8399998545646667R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.txtTTempos3.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtTTempos3.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTTempos3.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTTempos3.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
        Me.txtTTempos3.Style.Color = System.Drawing.Color.Maroon
        Me.txtTTempos3.Style.Font.Name = "Berlin Sans FB"
        Me.txtTTempos3.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtTTempos3.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtTTempos3.StyleName = ""
        '
        'txtDisc3
        '
        Me.txtDisc3.Name = "txtDisc3"
        Me.txtDisc3.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.0299997329711914R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.txtDisc3.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtDisc3.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc3.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc3.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc3.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc3.Style.Font.Name = "Berlin Sans FB"
        Me.txtDisc3.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc3.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc3.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc3.StyleName = ""
        Me.txtDisc3.Value = ""
        '
        'TextBox37
        '
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox37.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox37.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox37.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox37.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox37.Style.Color = System.Drawing.Color.DarkGreen
        Me.TextBox37.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox37.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox37.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox37.StyleName = ""
        Me.TextBox37.Value = "FJ"
        '
        'TextBox157
        '
        Me.TextBox157.Name = "TextBox157"
        Me.TextBox157.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.190000057220459R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.TextBox157.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox157.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox157.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox157.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox157.Style.Color = System.Drawing.Color.Navy
        Me.TextBox157.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox157.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox157.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox157.StyleName = ""
        Me.TextBox157.Value = "7% FI"
        '
        'TextBox44
        '
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.190000057220459R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox44.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox44.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Dotted
        Me.TextBox44.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox44.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox44.Style.Color = System.Drawing.Color.Navy
        Me.TextBox44.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox44.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox44.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox44.StyleName = ""
        Me.TextBox44.Value = "10%"
        '
        'TextBox155
        '
        Me.TextBox155.Name = "TextBox155"
        Me.TextBox155.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox155.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox155.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Dotted
        Me.TextBox155.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox155.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox155.Style.Color = System.Drawing.Color.Navy
        Me.TextBox155.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox155.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox155.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox155.StyleName = ""
        Me.TextBox155.Value = "Tempo"
        '
        'TextBox43
        '
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.419999897480011R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox43.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox43.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox43.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox43.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox43.Style.Color = System.Drawing.Color.Maroon
        Me.TextBox43.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox43.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
        Me.TextBox43.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0.0R)
        Me.TextBox43.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox43.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox43.StyleName = ""
        Me.TextBox43.Value = "FI"
        '
        'TextBox45
        '
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox45.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox45.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox45.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox45.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox45.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
        Me.TextBox45.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0.0R)
        Me.TextBox45.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox45.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox45.StyleName = ""
        Me.TextBox45.Value = "FT"
        '
        'txtSetePorCentoFI_4
        '
        Me.txtSetePorCentoFI_4.Name = "txtSetePorCentoFI_4"
        Me.txtSetePorCentoFI_4.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8399999737739563R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.txtSetePorCentoFI_4.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtSetePorCentoFI_4.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtSetePorCentoFI_4.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtSetePorCentoFI_4.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
        Me.txtSetePorCentoFI_4.Style.Color = System.Drawing.Color.Maroon
        Me.txtSetePorCentoFI_4.Style.Font.Name = "Berlin Sans FB"
        Me.txtSetePorCentoFI_4.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtSetePorCentoFI_4.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtSetePorCentoFI_4.StyleName = ""
        '
        'txtDezPorCentoFJFI_4
        '
        Me.txtDezPorCentoFJFI_4.Name = "txtDezPorCentoFJFI_4"
        Me.txtDezPorCentoFJFI_4.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8399999737739563R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.txtDezPorCentoFJFI_4.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtDezPorCentoFJFI_4.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDezPorCentoFJFI_4.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDezPorCentoFJFI_4.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
        Me.txtDezPorCentoFJFI_4.Style.Color = System.Drawing.Color.Maroon
        Me.txtDezPorCentoFJFI_4.Style.Font.Name = "Berlin Sans FB"
        Me.txtDezPorCentoFJFI_4.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDezPorCentoFJFI_4.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDezPorCentoFJFI_4.StyleName = ""
        '
        'txtTTempos4
        '
        Me.txtTTempos4.Name = "txtTTempos4"
        Me.txtTTempos4.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8399999737739563R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.txtTTempos4.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtTTempos4.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTTempos4.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTTempos4.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
        Me.txtTTempos4.Style.Color = System.Drawing.Color.Maroon
        Me.txtTTempos4.Style.Font.Name = "Berlin Sans FB"
        Me.txtTTempos4.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtTTempos4.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtTTempos4.StyleName = ""
        '
        'txtDisc4
        '
        Me.txtDisc4.Name = "txtDisc4"
        Me.txtDisc4.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.0299999713897705R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.txtDisc4.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtDisc4.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc4.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc4.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc4.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc4.Style.Font.Name = "Berlin Sans FB"
        Me.txtDisc4.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc4.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc4.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc4.StyleName = ""
        Me.txtDisc4.Value = ""
        '
        'TextBox8
        '
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox8.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox8.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox8.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox8.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox8.Style.Color = System.Drawing.Color.DarkGreen
        Me.TextBox8.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox8.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox8.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox8.StyleName = ""
        Me.TextBox8.Value = "FJ"
        '
        'TextBox61
        '
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.190000057220459R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.TextBox61.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox61.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox61.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox61.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox61.Style.Color = System.Drawing.Color.Navy
        Me.TextBox61.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox61.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox61.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox61.StyleName = ""
        Me.TextBox61.Value = "7% FI"
        '
        'TextBox55
        '
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.190000057220459R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox55.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox55.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Dotted
        Me.TextBox55.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox55.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox55.Style.Color = System.Drawing.Color.Navy
        Me.TextBox55.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox55.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox55.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox55.StyleName = ""
        Me.TextBox55.Value = "10%"
        '
        'TextBox49
        '
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox49.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox49.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Dotted
        Me.TextBox49.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox49.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox49.Style.Color = System.Drawing.Color.Navy
        Me.TextBox49.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox49.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox49.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox49.StyleName = ""
        Me.TextBox49.Value = "Tempo"
        '
        'TextBox73
        '
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.419999897480011R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox73.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox73.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox73.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox73.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox73.Style.Color = System.Drawing.Color.Maroon
        Me.TextBox73.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox73.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
        Me.TextBox73.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0.0R)
        Me.TextBox73.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox73.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox73.StyleName = ""
        Me.TextBox73.Value = "FI"
        '
        'TextBox6
        '
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999995708465576R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999463558197R))
        Me.TextBox6.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox6.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox6.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox6.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox6.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
        Me.TextBox6.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0.0R)
        Me.TextBox6.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox6.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox6.StyleName = ""
        Me.TextBox6.Value = "FT"
        '
        'txtSetePorCentoFI_5
        '
        Me.txtSetePorCentoFI_5.Name = "txtSetePorCentoFI_5"
        Me.txtSetePorCentoFI_5.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8400000333786011R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.txtSetePorCentoFI_5.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtSetePorCentoFI_5.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtSetePorCentoFI_5.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtSetePorCentoFI_5.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.txtSetePorCentoFI_5.Style.Color = System.Drawing.Color.Maroon
        Me.txtSetePorCentoFI_5.Style.Font.Name = "Berlin Sans FB"
        Me.txtSetePorCentoFI_5.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtSetePorCentoFI_5.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtSetePorCentoFI_5.StyleName = ""
        '
        'txtDezPorCentoFJFI_5
        '
        Me.txtDezPorCentoFJFI_5.Name = "txtDezPorCentoFJFI_5"
        Me.txtDezPorCentoFJFI_5.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8400000333786011R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.txtDezPorCentoFJFI_5.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtDezPorCentoFJFI_5.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDezPorCentoFJFI_5.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDezPorCentoFJFI_5.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.txtDezPorCentoFJFI_5.Style.Color = System.Drawing.Color.Maroon
        Me.txtDezPorCentoFJFI_5.Style.Font.Name = "Berlin Sans FB"
        Me.txtDezPorCentoFJFI_5.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDezPorCentoFJFI_5.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDezPorCentoFJFI_5.StyleName = ""
        '
        'txtTTempos5
        '
        Me.txtTTempos5.Name = "txtTTempos5"
        Me.txtTTempos5.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8400000333786011R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999463558197R))
        Me.txtTTempos5.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtTTempos5.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTTempos5.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTTempos5.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.txtTTempos5.Style.Color = System.Drawing.Color.Maroon
        Me.txtTTempos5.Style.Font.Name = "Berlin Sans FB"
        Me.txtTTempos5.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtTTempos5.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtTTempos5.StyleName = ""
        '
        'txtDisc5
        '
        Me.txtDisc5.Name = "txtDisc5"
        Me.txtDisc5.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.0300002098083496R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999701976776R))
        Me.txtDisc5.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtDisc5.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc5.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc5.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc5.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc5.Style.Font.Name = "Berlin Sans FB"
        Me.txtDisc5.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc5.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc5.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc5.StyleName = ""
        Me.txtDisc5.Value = ""
        '
        'TextBox17
        '
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox17.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox17.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox17.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox17.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox17.Style.Color = System.Drawing.Color.DarkGreen
        Me.TextBox17.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox17.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox17.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox17.StyleName = ""
        Me.TextBox17.Value = "FJ"
        '
        'TextBox160
        '
        Me.TextBox160.Name = "TextBox160"
        Me.TextBox160.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.190000057220459R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.TextBox160.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox160.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox160.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox160.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox160.Style.Color = System.Drawing.Color.Navy
        Me.TextBox160.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox160.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox160.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox160.StyleName = ""
        Me.TextBox160.Value = "7% FI"
        '
        'TextBox65
        '
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.190000057220459R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox65.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox65.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Dotted
        Me.TextBox65.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox65.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox65.Style.Color = System.Drawing.Color.Navy
        Me.TextBox65.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox65.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox65.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox65.StyleName = ""
        Me.TextBox65.Value = "10%"
        '
        'TextBox158
        '
        Me.TextBox158.Name = "TextBox158"
        Me.TextBox158.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox158.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox158.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Dotted
        Me.TextBox158.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox158.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox158.Style.Color = System.Drawing.Color.Navy
        Me.TextBox158.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox158.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox158.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox158.StyleName = ""
        Me.TextBox158.Value = "Tempo"
        '
        'TextBox51
        '
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.419999897480011R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox51.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox51.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox51.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox51.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox51.Style.Color = System.Drawing.Color.Maroon
        Me.TextBox51.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox51.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
        Me.TextBox51.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0.0R)
        Me.TextBox51.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox51.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox51.StyleName = ""
        Me.TextBox51.Value = "FI"
        '
        'TextBox94
        '
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999463558197R))
        Me.TextBox94.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox94.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox94.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox94.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox94.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
        Me.TextBox94.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0.0R)
        Me.TextBox94.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox94.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox94.StyleName = ""
        Me.TextBox94.Value = "FT"
        '
        'txtSetePorCentoFI_6
        '
        Me.txtSetePorCentoFI_6.Name = "txtSetePorCentoFI_6"
        Me.txtSetePorCentoFI_6.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8399998545646667R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.txtSetePorCentoFI_6.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtSetePorCentoFI_6.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtSetePorCentoFI_6.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtSetePorCentoFI_6.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.txtSetePorCentoFI_6.Style.Color = System.Drawing.Color.Maroon
        Me.txtSetePorCentoFI_6.Style.Font.Name = "Berlin Sans FB"
        Me.txtSetePorCentoFI_6.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtSetePorCentoFI_6.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtSetePorCentoFI_6.StyleName = ""
        '
        'txtDezPorCentoFJFI_6
        '
        Me.txtDezPorCentoFJFI_6.Name = "txtDezPorCentoFJFI_6"
        Me.txtDezPorCentoFJFI_6.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8399999141693115R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999463558197R))
        Me.txtDezPorCentoFJFI_6.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtDezPorCentoFJFI_6.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDezPorCentoFJFI_6.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDezPorCentoFJFI_6.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.txtDezPorCentoFJFI_6.Style.Color = System.Drawing.Color.Maroon
        Me.txtDezPorCentoFJFI_6.Style.Font.Name = "Berlin Sans FB"
        Me.txtDezPorCentoFJFI_6.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDezPorCentoFJFI_6.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDezPorCentoFJFI_6.StyleName = ""
        '
        'txtTTempos6
        '
        Me.txtTTempos6.Name = "txtTTempos6"
        Me.txtTTempos6.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8399998545646667R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999463558197R))
        Me.txtTTempos6.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtTTempos6.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTTempos6.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTTempos6.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.txtTTempos6.Style.Color = System.Drawing.Color.Maroon
        Me.txtTTempos6.Style.Font.Name = "Berlin Sans FB"
        Me.txtTTempos6.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtTTempos6.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtTTempos6.StyleName = ""
        '
        'txtDisc6
        '
        Me.txtDisc6.Name = "txtDisc6"
        Me.txtDisc6.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.0299999713897705R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999701976776R))
        Me.txtDisc6.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtDisc6.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc6.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc6.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc6.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc6.Style.Font.Name = "Berlin Sans FB"
        Me.txtDisc6.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc6.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc6.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc6.StyleName = ""
        Me.txtDisc6.Value = ""
        '
        'TextBox32
        '
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox32.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox32.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox32.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox32.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox32.Style.Color = System.Drawing.Color.DarkGreen
        Me.TextBox32.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox32.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox32.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox32.StyleName = ""
        Me.TextBox32.Value = "FJ"
        '
        'TextBox78
        '
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.190000057220459R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.TextBox78.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox78.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox78.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox78.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox78.Style.Color = System.Drawing.Color.Navy
        Me.TextBox78.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox78.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox78.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox78.StyleName = ""
        Me.TextBox78.Value = "7% FI"
        '
        'TextBox76
        '
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.190000057220459R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox76.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox76.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Dotted
        Me.TextBox76.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox76.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox76.Style.Color = System.Drawing.Color.Navy
        Me.TextBox76.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox76.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox76.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox76.StyleName = ""
        Me.TextBox76.Value = "10%"
        '
        'TextBox70
        '
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox70.Style.BorderColor.Default = System.Drawing.Color.Silver

    End Sub
End Class
End Namespace
