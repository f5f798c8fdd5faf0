Namespace R10
    Partial Public Class Relatorio
        Inherits Telerik.Reporting.Report
        Private Sub InitializeComponentPart7()

            '
            'TextBox18
            '
            Me.TextBox18.TextWrap = True
            Me.TextBox18.Value = "=Fields.Disc2_FT"
            '
            'TextBox20
            '
            Me.TextBox20.Name = "TextBox20"
            Me.TextBox20.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.190000057220459R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
            Me.TextBox20.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox20.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox20.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox20.Style.Color = System.Drawing.Color.DarkGreen
            Me.TextBox20.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox20.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox20.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox20.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox20.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox20.StyleName = ""
            Me.TextBox20.Value = "=Fields.Disc3_FJ"
            '
            'TextBox22
            '
            Me.TextBox22.Name = "TextBox22"
            Me.TextBox22.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999995708465576R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
            Me.TextBox22.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox22.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox22.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox22.Style.Color = System.Drawing.Color.Maroon
            Me.TextBox22.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox22.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox22.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox22.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox22.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox22.StyleName = ""
            Me.TextBox22.Value = "=Fields.Disc3_FI"
            '
            'TextBox26
            '
            Me.TextBox26.Name = "TextBox26"
            Me.TextBox26.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
            Me.TextBox26.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox26.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox26.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox26.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox26.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox26.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox26.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox26.StyleName = ""
            Me.TextBox26.Value = "=Fields.Disc3_FT"
            '
            'TextBox28
            '
            Me.TextBox28.Name = "TextBox28"
            Me.TextBox28.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.190000057220459R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
            Me.TextBox28.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox28.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox28.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox28.Style.Color = System.Drawing.Color.DarkGreen
            Me.TextBox28.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox28.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox28.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox28.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox28.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox28.StyleName = ""
            Me.TextBox28.Value = "=Fields.Disc4_FJ"
            '
            'TextBox30
            '
            Me.TextBox30.Name = "TextBox30"
            Me.TextBox30.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
            Me.TextBox30.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox30.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox30.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox30.Style.Color = System.Drawing.Color.Maroon
            Me.TextBox30.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox30.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox30.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox30.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox30.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox30.StyleName = ""
            Me.TextBox30.Value = "=Fields.Disc4_FI"
            '
            'TextBox34
            '
            Me.TextBox34.Name = "TextBox34"
            Me.TextBox34.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.42000001668930054R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
            Me.TextBox34.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox34.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox34.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox34.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox34.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox34.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox34.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox34.StyleName = ""
            Me.TextBox34.Value = "=Fields.Disc4_FT"
            '
            'TextBox36
            '
            Me.TextBox36.Name = "TextBox36"
            Me.TextBox36.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.190000057220459R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999701976776R))
            Me.TextBox36.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox36.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox36.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox36.Style.Color = System.Drawing.Color.DarkGreen
            Me.TextBox36.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox36.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox36.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox36.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox36.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox36.StyleName = ""
            Me.TextBox36.Value = "=Fields.Disc5_FJ"
            '
            'TextBox9
            '
            Me.TextBox9.Name = "TextBox9"
            Me.TextBox9.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox9.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox9.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox9.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox9.Style.Color = System.Drawing.Color.Maroon
            Me.TextBox9.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox9.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox9.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox9.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox9.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox9.StyleName = ""
            Me.TextBox9.Value = "=Fields.Disc5_FI"
            '
            'TextBox25
            '
            Me.TextBox25.Name = "TextBox25"
            Me.TextBox25.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox25.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox25.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox25.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox25.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox25.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox25.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox25.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox25.StyleName = ""
            Me.TextBox25.Value = "=Fields.Disc6_FT"
            '
            'TextBox13
            '
            Me.TextBox13.Name = "TextBox13"
            Me.TextBox13.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999995708465576R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox13.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox13.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox13.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox13.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox13.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox13.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox13.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox13.StyleName = ""
            Me.TextBox13.Value = "=Fields.Disc5_FT"
            '
            'TextBox29
            '
            Me.TextBox29.Name = "TextBox29"
            Me.TextBox29.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.190000057220459R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox29.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox29.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox29.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox29.Style.Color = System.Drawing.Color.DarkGreen
            Me.TextBox29.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox29.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox29.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox29.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox29.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox29.StyleName = ""
            Me.TextBox29.Value = "=Fields.Disc6_FJ"
            '
            'TextBox33
            '
            Me.TextBox33.Name = "TextBox33"
            Me.TextBox33.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox33.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox33.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox33.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox33.Style.Color = System.Drawing.Color.Maroon
            Me.TextBox33.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox33.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox33.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox33.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox33.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox33.StyleName = ""
            Me.TextBox33.Value = "=Fields.Disc6_FI"
            '
            'TextBox59
            '
            Me.TextBox59.Name = "TextBox59"
            Me.TextBox59.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.190000057220459R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999701976776R))
            Me.TextBox59.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox59.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox59.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox59.Style.Color = System.Drawing.Color.DarkGreen
            Me.TextBox59.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox59.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox59.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox59.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox59.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox59.StyleName = ""
            Me.TextBox59.Value = "=Fields.Disc7_FJ"
            '
            'TextBox63
            '
            Me.TextBox63.Name = "TextBox63"
            Me.TextBox63.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.42000001668930054R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox63.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox63.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox63.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox63.Style.Color = System.Drawing.Color.Maroon
            Me.TextBox63.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox63.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox63.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox63.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox63.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox63.StyleName = ""
            Me.TextBox63.Value = "=Fields.Disc7_FI"
            '
            'TextBox69
            '
            Me.TextBox69.Name = "TextBox69"
            Me.TextBox69.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999995708465576R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox69.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox69.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox69.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox69.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox69.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox69.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox69.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox69.StyleName = ""
            Me.TextBox69.Value = "=Fields.Disc7_FT"
            '
            'TextBox72
            '
            Me.TextBox72.Name = "TextBox72"
            Me.TextBox72.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox72.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox72.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox72.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox72.Style.Color = System.Drawing.Color.DarkGreen
            Me.TextBox72.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox72.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox72.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox72.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox72.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox72.StyleName = ""
            Me.TextBox72.Value = "=Fields.Disc8_FJ"
            '
            'TextBox75
            '
            Me.TextBox75.Name = "TextBox75"
            Me.TextBox75.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox75.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox75.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox75.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox75.Style.Color = System.Drawing.Color.Maroon
            Me.TextBox75.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox75.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox75.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox75.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox75.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox75.StyleName = ""
            Me.TextBox75.Value = "=Fields.Disc8_FI"
            '
            'TextBox81
            '
            Me.TextBox81.Name = "TextBox81"
            Me.TextBox81.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox81.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox81.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox81.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox81.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox81.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox81.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox81.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox81.StyleName = ""
            Me.TextBox81.Value = "=Fields.Disc8_FT"
            '
            'TextBox84
            '
            Me.TextBox84.Name = "TextBox84"
            Me.TextBox84.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox84.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox84.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox84.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox84.Style.Color = System.Drawing.Color.DarkGreen
            Me.TextBox84.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox84.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox84.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox84.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox84.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox84.StyleName = ""
            Me.TextBox84.Value = "=Fields.Disc9_FJ"
            '
            'TextBox87
            '
            Me.TextBox87.Name = "TextBox87"
            Me.TextBox87.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox87.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox87.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox87.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox87.Style.Color = System.Drawing.Color.Maroon
            Me.TextBox87.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox87.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox87.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox87.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox87.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox87.StyleName = ""
            Me.TextBox87.Value = "=Fields.Disc9_FI"
            '
            'TextBox93
            '
            Me.TextBox93.Name = "TextBox93"
            Me.TextBox93.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox93.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox93.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox93.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox93.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox93.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox93.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox93.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox93.StyleName = ""
            Me.TextBox93.Value = "=Fields.Disc9_FT"
            '
            'TextBox96
            '
            Me.TextBox96.Name = "TextBox96"
            Me.TextBox96.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999701976776R))
            Me.TextBox96.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox96.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox96.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox96.Style.Color = System.Drawing.Color.DarkGreen
            Me.TextBox96.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox96.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox96.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox96.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox96.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox96.StyleName = ""
            Me.TextBox96.Value = "=Fields.Disc10_FJ"
            '
            'TextBox67
            '
            Me.TextBox67.Name = "TextBox67"
            Me.TextBox67.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999701976776R))
            Me.TextBox67.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox67.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox67.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox67.Style.Color = System.Drawing.Color.Maroon
            Me.TextBox67.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox67.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox67.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox67.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox67.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox67.StyleName = ""
            Me.TextBox67.Value = "=Fields.Disc10_FI"
            '
            'TextBox91
            '
            Me.TextBox91.Name = "TextBox91"
            Me.TextBox91.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999701976776R))
            Me.TextBox91.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox91.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox91.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox91.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox91.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox91.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox91.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox91.StyleName = ""
            Me.TextBox91.Value = "=Fields.Disc10_FT"
            '
            'TextBox85
            '
            Me.TextBox85.Name = "TextBox85"
            Me.TextBox85.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox85.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox85.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox85.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox85.Style.Color = System.Drawing.Color.DarkGreen
            Me.TextBox85.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox85.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox85.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox85.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox85.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox85.StyleName = ""
            Me.TextBox85.Value = "=Fields.Disc11_FJ"
            '
            'TextBox99
            '
            Me.TextBox99.Name = "TextBox99"
            Me.TextBox99.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox99.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox99.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox99.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox99.Style.Color = System.Drawing.Color.Maroon
            Me.TextBox99.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox99.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox99.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox99.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox99.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox99.StyleName = ""
            Me.TextBox99.Value = "=Fields.Disc11_FI"
            '
            'TextBox105
            '
            Me.TextBox105.Name = "TextBox105"
            Me.TextBox105.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.42000001668930054R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox105.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox105.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox105.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox105.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox105.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox105.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox105.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox105.StyleName = ""
            Me.TextBox105.Value = "=Fields.Disc11_FT"
            '
            'TextBox108
            '
            Me.TextBox108.Name = "TextBox108"
            Me.TextBox108.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox108.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox108.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox108.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox108.Style.Color = System.Drawing.Color.DarkGreen
            Me.TextBox108.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox108.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox108.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox108.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox108.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox108.StyleName = ""
            Me.TextBox108.Value = "=Fields.Disc12_FJ"
            '
            'TextBox111
            '
            Me.TextBox111.Name = "TextBox111"
            Me.TextBox111.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox111.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox111.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox111.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox111.Style.Color = System.Drawing.Color.Maroon
            Me.TextBox111.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox111.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox111.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox111.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox111.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox111.StyleName = ""
            Me.TextBox111.Value = "=Fields.Disc12_FI"
            '
            'TextBox117
            '
            Me.TextBox117.Name = "TextBox117"
            Me.TextBox117.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.42000001668930054R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999701976776R))
            Me.TextBox117.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox117.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox117.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox117.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox117.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox117.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox117.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox117.StyleName = ""
            Me.TextBox117.Value = "=Fields.Disc12_FT"
            '
            'TextBox120
            '
            Me.TextBox120.Name = "TextBox120"
            Me.TextBox120.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.190000057220459R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox120.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox120.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox120.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox120.Style.Color = System.Drawing.Color.DarkGreen
            Me.TextBox120.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox120.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox120.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox120.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox120.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox120.StyleName = ""
            Me.TextBox120.Value = "=Fields.Disc13_FJ"
            '
            'TextBox103
            '
            Me.TextBox103.Name = "TextBox103"
            Me.TextBox103.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox103.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox103.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox103.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox103.Style.Color = System.Drawing.Color.Maroon
            Me.TextBox103.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox103.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox103.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox103.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox103.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox103.StyleName = ""
            Me.TextBox103.Value = "=Fields.Disc13_FI"
            '
            'TextBox123
            '
            Me.TextBox123.Name = "TextBox123"
            Me.TextBox123.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox123.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox123.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox123.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox123.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox123.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox123.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox123.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox123.StyleName = ""
            Me.TextBox123.Value = "=Fields.Disc13_FT"
            '
            'TextBox126
            '
            Me.TextBox126.Name = "TextBox126"
            Me.TextBox126.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox126.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox126.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox126.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox126.Style.Color = System.Drawing.Color.DarkGreen
            Me.TextBox126.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox126.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox126.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox126.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox126.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox126.StyleName = ""
            Me.TextBox126.Value = "=Fields.Disc14_FJ"
            '
            'TextBox129
            '
            Me.TextBox129.Name = "TextBox129"
            Me.TextBox129.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999995708465576R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox129.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox129.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox129.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox129.Style.Color = System.Drawing.Color.Maroon
            Me.TextBox129.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox129.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox129.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox129.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox129.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox129.StyleName = ""
            Me.TextBox129.Value = "=Fields.Disc14_FI"
            '
            'TextBox132
            '
            Me.TextBox132.Name = "TextBox132"
            Me.TextBox132.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.42000001668930054R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999701976776R))
            Me.TextBox132.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox132.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox132.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox132.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox132.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox132.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox132.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox132.StyleName = ""
            Me.TextBox132.Value = "=Fields.Disc14_FT"
            '
            'TextBox135
            '
            Me.TextBox135.Name = "TextBox135"
            Me.TextBox135.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox135.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox135.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox135.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
            Me.TextBox135.Style.Color = System.Drawing.Color.DarkGreen
            Me.TextBox135.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox135.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox135.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox135.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox135.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox135.StyleName = ""
            Me.TextBox135.Value = "=Fields.Disc15_FJ"
            '
            'TextBox138
            '
            Me.TextBox138.Name = "TextBox138"
            Me.TextBox138.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.42000001668930054R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
            Me.TextBox138.Style.BorderColor.Default = System.Drawing.Color.Silver
            Me.TextBox138.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
            Me.TextBox138.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
            Me.TextBox138.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0.0R)
            Me.TextBox138.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(1.0R)
            Me.TextBox138.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
            Me.TextBox138.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
            Me.TextBox138.StyleName = ""
        End Sub
    End Class
End Namespace
