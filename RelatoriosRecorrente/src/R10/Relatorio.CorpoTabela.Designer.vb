Namespace R10
Partial Class Relatorio
    Inherits Telerik.Reporting.Report

    'NOTE: The following procedure is required by the telerik Reporting Designer
    'It can be modified using the telerik Reporting Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponentPart5()
        Me.txtDisc14.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtDisc14.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc14.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc14.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc14.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc14.Style.Font.Name = "Berlin Sans FB"
        Me.txtDisc14.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc14.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc14.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc14.StyleName = ""
        Me.txtDisc14.Value = ""
        '
        'TextBox71
        '
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox71.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox71.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox71.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox71.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox71.Style.Color = System.Drawing.Color.DarkGreen
        Me.TextBox71.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox71.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox71.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox71.StyleName = ""
        Me.TextBox71.Value = "FJ"
        '
        'TextBox176
        '
        Me.TextBox176.Name = "TextBox176"
        Me.TextBox176.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.190000057220459R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.TextBox176.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox176.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox176.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox176.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox176.Style.Color = System.Drawing.Color.Navy
        Me.TextBox176.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox176.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox176.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox176.StyleName = ""
        Me.TextBox176.Value = "7% FI"
        '
        'TextBox172
        '
        Me.TextBox172.Name = "TextBox172"
        Me.TextBox172.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.190000057220459R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox172.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox172.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Dotted
        Me.TextBox172.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox172.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox172.Style.Color = System.Drawing.Color.Navy
        Me.TextBox172.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox172.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox172.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox172.StyleName = ""
        Me.TextBox172.Value = "10%"
        '
        'TextBox137
        '
        Me.TextBox137.Name = "TextBox137"
        Me.TextBox137.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox137.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox137.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Dotted
        Me.TextBox137.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox137.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox137.Style.Color = System.Drawing.Color.Navy
        Me.TextBox137.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox137.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox137.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox137.StyleName = ""
        Me.TextBox137.Value = "Tempo"
        '
        'TextBox86
        '
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.419999897480011R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox86.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox86.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox86.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox86.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox86.Style.Color = System.Drawing.Color.Maroon
        Me.TextBox86.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox86.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox86.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox86.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox86.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox86.StyleName = ""
        Me.TextBox86.Value = "FI"
        '
        'TextBox100
        '
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999463558197R))
        Me.TextBox100.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox100.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox100.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox100.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox100.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox100.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox100.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox100.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox100.StyleName = ""
        Me.TextBox100.Value = "FT"
        '
        'txtSetePorCentoFI_15
        '
        Me.txtSetePorCentoFI_15.Name = "txtSetePorCentoFI_15"
        Me.txtSetePorCentoFI_15.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8400002121925354R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999463558197R))
        Me.txtSetePorCentoFI_15.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtSetePorCentoFI_15.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtSetePorCentoFI_15.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtSetePorCentoFI_15.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.txtSetePorCentoFI_15.Style.Color = System.Drawing.Color.Maroon
        Me.txtSetePorCentoFI_15.Style.Font.Name = "Berlin Sans FB"
        Me.txtSetePorCentoFI_15.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtSetePorCentoFI_15.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtSetePorCentoFI_15.StyleName = ""
        '
        'txtDezPorCentoFJFI_15
        '
        Me.txtDezPorCentoFJFI_15.Name = "txtDezPorCentoFJFI_15"
        Me.txtDezPorCentoFJFI_15.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8400002121925354R), Telerik.Reporting.Drawing.Unit.Cm(0.40000003576278687R))
        Me.txtDezPorCentoFJFI_15.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtDezPorCentoFJFI_15.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDezPorCentoFJFI_15.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDezPorCentoFJFI_15.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.txtDezPorCentoFJFI_15.Style.Color = System.Drawing.Color.Maroon
        Me.txtDezPorCentoFJFI_15.Style.Font.Name = "Berlin Sans FB"
        Me.txtDezPorCentoFJFI_15.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDezPorCentoFJFI_15.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDezPorCentoFJFI_15.StyleName = ""
        '
        'txtTTempos15
        '
        Me.txtTTempos15.Name = "txtTTempos15"
        Me.txtTTempos15.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8400002121925354R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.txtTTempos15.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtTTempos15.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTTempos15.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtTTempos15.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.txtTTempos15.Style.Color = System.Drawing.Color.Maroon
        Me.txtTTempos15.Style.Font.Name = "Berlin Sans FB"
        Me.txtTTempos15.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtTTempos15.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtTTempos15.StyleName = ""
        '
        'txtDisc15
        '
        Me.txtDisc15.Name = "txtDisc15"
        Me.txtDisc15.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.0300002098083496R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R))
        Me.txtDisc15.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.txtDisc15.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc15.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc15.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.txtDisc15.Style.Color = System.Drawing.Color.Navy
        Me.txtDisc15.Style.Font.Name = "Berlin Sans FB"
        Me.txtDisc15.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtDisc15.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDisc15.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisc15.StyleName = ""
        Me.txtDisc15.Value = ""
        '
        'TextBox35
        '
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox35.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox35.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox35.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox35.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox35.Style.Color = System.Drawing.Color.DarkGreen
        Me.TextBox35.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox35.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox35.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox35.StyleName = ""
        Me.TextBox35.Value = "FJ"
        '
        'TextBox11
        '
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.419999897480011R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox11.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox11.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox11.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox11.Style.BorderWidth.Right = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox11.Style.Color = System.Drawing.Color.Maroon
        Me.TextBox11.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox11.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox11.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox11.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox11.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox11.StyleName = ""
        Me.TextBox11.Value = "FI"
        '
        'TextBox104
        '
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.41999998688697815R), Telerik.Reporting.Drawing.Unit.Cm(0.3999999761581421R))
        Me.TextBox104.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox104.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox104.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox104.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox104.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox104.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(0R)
        Me.TextBox104.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox104.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox104.StyleName = ""
        Me.TextBox104.Value = "FT"
        '
        'TextBox127
        '
        Me.TextBox127.Name = "TextBox127"
        Me.TextBox127.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.0299999713897705R), Telerik.Reporting.Drawing.Unit.Cm(1.6999998092651367R))
        Me.TextBox127.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox127.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox127.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox127.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox127.Style.Color = System.Drawing.Color.Navy
        Me.TextBox127.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox127.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox127.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox127.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox127.StyleName = ""
        Me.TextBox127.Value = "Total"
        '
        'TextBox97
        '
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.0237581729888916R), Telerik.Reporting.Drawing.Unit.Cm(2.0999999046325684R))
        Me.TextBox97.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox97.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox97.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox97.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox97.Style.Color = System.Drawing.Color.Navy
        Me.TextBox97.Style.Font.Name = "Berlin Sans FB"
        Me.TextBox97.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox97.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox97.StyleName = ""
        Me.TextBox97.Value = "Nº Processo"
        '
        'pageHeaderSection1
        '
        Me.pageHeaderSection1.Height = Telerik.Reporting.Drawing.Unit.Cm(1.0R)
        Me.pageHeaderSection1.Name = "pageHeaderSection1"
        '
        'detail
        '
        Me.detail.Height = Telerik.Reporting.Drawing.Unit.Inch(1.0236221551895142R)
        Me.detail.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.Table1})
        Me.detail.KeepTogether = False
        Me.detail.Name = "detail"
        '
        'Table1
        '
        Me.Table1.Bindings.Add(New Telerik.Reporting.Binding("DataSource", "= Fields.ListaDados"))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(5.472414493560791R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.189444899559021R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000025510787964R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4217364192008972R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.1899992227554321R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000025510787964R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000025510787964R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.1899994611740112R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000025510787964R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000025510787964R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.1899994611740112R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000025510787964R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000025510787964R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.1899994611740112R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000025510787964R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000025510787964R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.1899994611740112R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000025510787964R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000025510787964R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.1899994611740112R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000025510787964R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000025510787964R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.1899994611740112R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000025510787964R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000025510787964R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.1899994611740112R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000025510787964R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000025510787964R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.1899994611740112R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000001668930054R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000001668930054R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.1899994611740112R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000001668930054R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000001668930054R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.1899994611740112R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000001668930054R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000001668930054R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000001668930054R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000001668930054R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000001668930054R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4200001060962677R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4200001060962677R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.4200001060962677R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.1899999380111694R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000001668930054R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.42000001668930054R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(2.0237579345703125R)))
        Me.Table1.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.4999999403953552R)))
        Me.Table1.Body.SetCellContent(0, 0, Me.TextBox3)
        Me.Table1.Body.SetCellContent(0, 3, Me.TextBox10)
        Me.Table1.Body.SetCellContent(0, 4, Me.TextBox12)
        Me.Table1.Body.SetCellContent(0, 5, Me.TextBox14)
        Me.Table1.Body.SetCellContent(0, 6, Me.TextBox18)
        Me.Table1.Body.SetCellContent(0, 7, Me.TextBox20)
        Me.Table1.Body.SetCellContent(0, 8, Me.TextBox22)
        Me.Table1.Body.SetCellContent(0, 9, Me.TextBox26)
        Me.Table1.Body.SetCellContent(0, 10, Me.TextBox28)
        Me.Table1.Body.SetCellContent(0, 11, Me.TextBox30)
        Me.Table1.Body.SetCellContent(0, 12, Me.TextBox34)
        Me.Table1.Body.SetCellContent(0, 13, Me.TextBox36)
        Me.Table1.Body.SetCellContent(0, 14, Me.TextBox9)
        Me.Table1.Body.SetCellContent(0, 18, Me.TextBox25)
        Me.Table1.Body.SetCellContent(0, 15, Me.TextBox13)
        Me.Table1.Body.SetCellContent(0, 16, Me.TextBox29)
        Me.Table1.Body.SetCellContent(0, 17, Me.TextBox33)
        Me.Table1.Body.SetCellContent(0, 19, Me.TextBox59)
        Me.Table1.Body.SetCellContent(0, 20, Me.TextBox63)
        Me.Table1.Body.SetCellContent(0, 21, Me.TextBox69)
        Me.Table1.Body.SetCellContent(0, 22, Me.TextBox72)
        Me.Table1.Body.SetCellContent(0, 23, Me.TextBox75)
        Me.Table1.Body.SetCellContent(0, 24, Me.TextBox81)
        Me.Table1.Body.SetCellContent(0, 25, Me.TextBox84)
        Me.Table1.Body.SetCellContent(0, 26, Me.TextBox87)
        Me.Table1.Body.SetCellContent(0, 27, Me.TextBox93)
        Me.Table1.Body.SetCellContent(0, 28, Me.TextBox96)
        Me.Table1.Body.SetCellContent(0, 29, Me.TextBox67)
        Me.Table1.Body.SetCellContent(0, 30, Me.TextBox91)
        Me.Table1.Body.SetCellContent(0, 31, Me.TextBox85)
        Me.Table1.Body.SetCellContent(0, 32, Me.TextBox99)
        Me.Table1.Body.SetCellContent(0, 33, Me.TextBox105)
        Me.Table1.Body.SetCellContent(0, 34, Me.TextBox108)
        Me.Table1.Body.SetCellContent(0, 35, Me.TextBox111)
        Me.Table1.Body.SetCellContent(0, 36, Me.TextBox117)
        Me.Table1.Body.SetCellContent(0, 37, Me.TextBox120)
        Me.Table1.Body.SetCellContent(0, 38, Me.TextBox103)
        Me.Table1.Body.SetCellContent(0, 39, Me.TextBox123)
        Me.Table1.Body.SetCellContent(0, 40, Me.TextBox126)
        Me.Table1.Body.SetCellContent(0, 41, Me.TextBox129)
        Me.Table1.Body.SetCellContent(0, 42, Me.TextBox132)
        Me.Table1.Body.SetCellContent(0, 43, Me.TextBox135)
        Me.Table1.Body.SetCellContent(0, 44, Me.TextBox138)
        Me.Table1.Body.SetCellContent(0, 45, Me.TextBox130)
        Me.Table1.Body.SetCellContent(0, 49, Me.TextBox139)
        Me.Table1.Body.SetCellContent(0, 46, Me.TextBox142)
        Me.Table1.Body.SetCellContent(0, 47, Me.TextBox145)
        Me.Table1.Body.SetCellContent(0, 48, Me.TextBox151)
        Me.Table1.Body.SetCellContent(0, 1, Me.TextBox57)
        Me.Table1.Body.SetCellContent(0, 2, Me.TextBox60)
    End Sub
End Class
End Namespace
