Partial Public Class R101
    Inherits Telerik.Reporting.Report

    Private Sub InitializeComponentPart5()
        '
        'TextBox26
        '
        Me.TextBox26.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox26.StyleName = ""
        '
        'TextBox28
        '
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.1039998531341553), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox28.Style.BorderColor.Left = System.Drawing.Color.Silver
        Me.TextBox28.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox28.Style.Color = System.Drawing.Color.Black
        Me.TextBox28.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(CType(7, Double))
        Me.TextBox28.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox28.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox28.StyleName = ""
        Me.TextBox28.Value = "=Fields.NumModulos5"
        '
        'TextBox30
        '
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox30.Style.BorderColor.Left = System.Drawing.Color.Silver
        Me.TextBox30.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox30.Style.BorderWidth.Left = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox30.Style.Color = System.Drawing.Color.Maroon
        Me.TextBox30.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(CType(7, Double))
        Me.TextBox30.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox30.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox30.StyleName = ""
        '
        'TextBox32
        '
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1019999980926514), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox32.Style.BorderColor.Left = System.Drawing.Color.Silver
        Me.TextBox32.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox32.Style.BorderWidth.Left = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox32.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(CType(7, Double))
        Me.TextBox32.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox32.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox32.StyleName = ""
        '
        'TextBox34
        '
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.109999895095825), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox34.Style.BorderColor.Left = System.Drawing.Color.Silver
        Me.TextBox34.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox34.Style.Color = System.Drawing.Color.Black
        Me.TextBox34.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(CType(7, Double))
        Me.TextBox34.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox34.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox34.StyleName = ""
        Me.TextBox34.Value = "=Fields.NumModulos6"
        '
        'TextBox44
        '
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.7000000476837158R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox44.Style.BorderColor.Left = System.Drawing.Color.Silver
        Me.TextBox44.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox44.Style.BorderWidth.Left = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox44.Style.Color = System.Drawing.Color.Maroon
        Me.TextBox44.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(CType(7, Double))
        Me.TextBox44.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox44.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox44.StyleName = ""
        '
        'TextBox36
        '
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox36.Style.BorderColor.Left = System.Drawing.Color.Silver
        Me.TextBox36.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox36.Style.BorderWidth.Left = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox36.Style.Color = System.Drawing.Color.Maroon
        Me.TextBox36.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(CType(7, Double))
        Me.TextBox36.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox36.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox36.StyleName = ""
        '
        'TextBox45
        '
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1019998788833618), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox45.Style.BorderColor.Left = System.Drawing.Color.Silver
        Me.TextBox45.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox45.Style.BorderWidth.Left = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox45.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(CType(7, Double))
        Me.TextBox45.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox45.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox45.StyleName = ""
        '
        'TextBox39
        '
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Mm(5.0R))
        Me.TextBox39.Style.BorderColor.Left = System.Drawing.Color.Silver
        Me.TextBox39.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox39.Style.BorderWidth.Left = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox39.Style.Color = System.Drawing.Color.Maroon
        Me.TextBox39.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(CType(7, Double))
        Me.TextBox39.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox39.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox39.StyleName = ""
        '
        'TextBox40
        '
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.7000000476837158R), Telerik.Reporting.Drawing.Unit.Mm(5.0R))
        Me.TextBox40.Style.BorderColor.Left = System.Drawing.Color.Silver
        Me.TextBox40.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox40.Style.BorderWidth.Left = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox40.Style.Color = System.Drawing.Color.Maroon
        Me.TextBox40.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(CType(7, Double))
        Me.TextBox40.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox40.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox40.StyleName = ""
        '
        'TextBox41
        '
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Mm(5.0R))
        Me.TextBox41.Style.BorderColor.Left = System.Drawing.Color.Silver
        Me.TextBox41.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox41.Style.BorderWidth.Left = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox41.Style.Color = System.Drawing.Color.Maroon
        Me.TextBox41.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(CType(7, Double))
        Me.TextBox41.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox41.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox41.StyleName = ""
        '
        'TextBox42
        '
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.7000000476837158R), Telerik.Reporting.Drawing.Unit.Mm(5.0R))
        Me.TextBox42.Style.BorderColor.Left = System.Drawing.Color.Silver
        Me.TextBox42.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox42.Style.BorderWidth.Left = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox42.Style.Color = System.Drawing.Color.Maroon
        Me.TextBox42.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(CType(7, Double))
        Me.TextBox42.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox42.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox42.StyleName = ""
        '
        'TextBox43
        '
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.699999988079071R), Telerik.Reporting.Drawing.Unit.Mm(5.0R))
        Me.TextBox43.Style.BorderColor.Left = System.Drawing.Color.Silver
        Me.TextBox43.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox43.Style.BorderWidth.Left = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox43.Style.Color = System.Drawing.Color.Maroon
        Me.TextBox43.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(CType(7, Double))
        Me.TextBox43.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox43.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox43.StyleName = ""
        '
        'TextBox57
        '
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.7000000476837158R), Telerik.Reporting.Drawing.Unit.Mm(5.0R))
        Me.TextBox57.Style.BorderColor.Left = System.Drawing.Color.Silver
        Me.TextBox57.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox57.Style.BorderWidth.Left = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox57.Style.Color = System.Drawing.Color.Maroon
        Me.TextBox57.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(CType(7, Double))
        Me.TextBox57.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox57.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox57.StyleName = ""
        '
        'Table3
        '
        Me.Table3.Bindings.Add(New Telerik.Reporting.Binding("DataSource", "= Fields.RegistosIndividuaisPercursoEscolar"))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.7099995017051697R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.6206248998641968R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.9645825624465942R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.6499987840652466R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.6391652822494507R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.7099995017051697R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.6200003623962402R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.9600028395652771R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.6500000357627869R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.692918300628662R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.7099995017051697R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.6200003623962402R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.9600028395652771R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.6500000357627869R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.6664577722549438R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.7099995017051697R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.6200003623962402R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.9600028395652771R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.6500000357627869R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.640001654624939R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.7099995017051697R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.6200003623962402R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.9600028395652771R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.6500000357627869R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.692918300628662R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.7099995017051697R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.6199990510940552R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.9600028395652771R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(0.6500000357627869R)))
        Me.Table3.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.692918300628662R)))
        Me.Table3.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.5000008940696716R)))
        Me.Table3.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.5000008940696716R)))
        Me.Table3.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.5000008940696716R)))
        Me.Table3.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.5000008940696716R)))
        Me.Table3.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.5000008940696716R)))
        Me.Table3.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.5000008940696716R)))
        Me.Table3.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.5000008940696716R)))
        Me.Table3.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.5000008940696716R)))
        Me.Table3.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.5000008940696716R)))
        Me.Table3.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.5000008940696716R)))
        Me.Table3.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.5000008940696716R)))
        Me.Table3.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.5000008940696716R)))
        Me.Table3.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.5000008940696716R)))
        Me.Table3.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.5000008940696716R)))
        Me.Table3.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.5000002980232239R)))
        Me.Table3.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.5R)))
        Me.Table3.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.49999991059303284R)))
        Me.Table3.Body.SetCellContent(1, 0, Me.TextBox190)
        Me.Table3.Body.SetCellContent(1, 1, Me.TextBox192)
        Me.Table3.Body.SetCellContent(1, 2, Me.TextBox209)
        Me.Table3.Body.SetCellContent(0, 5, Me.TextBox180, 1, 5)
        Me.Table3.Body.SetCellContent(0, 0, Me.TextBox178, 1, 5)
        Me.Table3.Body.SetCellContent(0, 10, Me.TextBox182, 1, 5)
        Me.Table3.Body.SetCellContent(0, 15, Me.TextBox184, 1, 5)
        Me.Table3.Body.SetCellContent(0, 20, Me.TextBox186, 1, 5)
        Me.Table3.Body.SetCellContent(0, 25, Me.TextBox188, 1, 5)
        Me.Table3.Body.SetCellContent(1, 5, Me.TextBox207)
        Me.Table3.Body.SetCellContent(1, 10, Me.TextBox194)
        Me.Table3.Body.SetCellContent(1, 15, Me.TextBox197)
        Me.Table3.Body.SetCellContent(1, 20, Me.TextBox200)
        Me.Table3.Body.SetCellContent(1, 25, Me.TextBox203)
        Me.Table3.Body.SetCellContent(1, 6, Me.TextBox205)
        Me.Table3.Body.SetCellContent(1, 11, Me.TextBox196)
        Me.Table3.Body.SetCellContent(1, 16, Me.TextBox198)
        Me.Table3.Body.SetCellContent(1, 21, Me.TextBox202)
        Me.Table3.Body.SetCellContent(1, 26, Me.TextBox204)
        Me.Table3.Body.SetCellContent(1, 7, Me.TextBox206)
        Me.Table3.Body.SetCellContent(1, 17, Me.TextBox211)
        Me.Table3.Body.SetCellContent(1, 12, Me.TextBox213)
        Me.Table3.Body.SetCellContent(1, 22, Me.TextBox216)
        Me.Table3.Body.SetCellContent(1, 27, Me.TextBox218)
        Me.Table3.Body.SetCellContent(2, 0, Me.TextBox219)
        Me.Table3.Body.SetCellContent(2, 1, Me.TextBox220)
        Me.Table3.Body.SetCellContent(2, 2, Me.TextBox221)
        Me.Table3.Body.SetCellContent(2, 5, Me.TextBox223)
        Me.Table3.Body.SetCellContent(2, 6, Me.TextBox224)
        Me.Table3.Body.SetCellContent(2, 7, Me.TextBox225)
        Me.Table3.Body.SetCellContent(2, 10, Me.TextBox227)
        Me.Table3.Body.SetCellContent(2, 11, Me.TextBox228)
        Me.Table3.Body.SetCellContent(2, 12, Me.TextBox229)
        Me.Table3.Body.SetCellContent(2, 15, Me.TextBox231)
        Me.Table3.Body.SetCellContent(2, 16, Me.TextBox232)
        Me.Table3.Body.SetCellContent(2, 17, Me.TextBox233)
        Me.Table3.Body.SetCellContent(2, 20, Me.TextBox235)
        Me.Table3.Body.SetCellContent(2, 21, Me.TextBox236)
        Me.Table3.Body.SetCellContent(2, 22, Me.TextBox237)
        Me.Table3.Body.SetCellContent(2, 25, Me.TextBox239)
        Me.Table3.Body.SetCellContent(2, 26, Me.TextBox240)
        Me.Table3.Body.SetCellContent(2, 27, Me.TextBox241)
        Me.Table3.Body.SetCellContent(3, 0, Me.TextBox243, 1, 3)
        Me.Table3.Body.SetCellContent(3, 5, Me.TextBox247, 1, 3)
        Me.Table3.Body.SetCellContent(3, 10, Me.TextBox251, 1, 3)
        Me.Table3.Body.SetCellContent(3, 15, Me.TextBox255, 1, 3)
        Me.Table3.Body.SetCellContent(3, 20, Me.TextBox259, 1, 3)
        Me.Table3.Body.SetCellContent(3, 25, Me.TextBox263, 1, 3)
        Me.Table3.Body.SetCellContent(4, 0, Me.TextBox244)
        Me.Table3.Body.SetCellContent(4, 4, Me.TextBox249)
        Me.Table3.Body.SetCellContent(4, 9, Me.TextBox257)
        Me.Table3.Body.SetCellContent(4, 14, Me.TextBox265)
        Me.Table3.Body.SetCellContent(4, 19, Me.TextBox270)
        Me.Table3.Body.SetCellContent(4, 24, Me.TextBox274)
        Me.Table3.Body.SetCellContent(4, 29, Me.TextBox278)
        Me.Table3.Body.SetCellContent(4, 1, Me.TextBox245, 1, 2)
        Me.Table3.Body.SetCellContent(4, 6, Me.TextBox253, 1, 2)
        Me.Table3.Body.SetCellContent(4, 11, Me.TextBox261, 1, 2)
        Me.Table3.Body.SetCellContent(4, 16, Me.TextBox268, 1, 2)
        Me.Table3.Body.SetCellContent(4, 21, Me.TextBox272, 1, 2)
        Me.Table3.Body.SetCellContent(4, 26, Me.TextBox276, 1, 2)
        Me.Table3.Body.SetCellContent(4, 5, Me.TextBox248)
        Me.Table3.Body.SetCellContent(4, 10, Me.TextBox252)
        Me.Table3.Body.SetCellContent(4, 15, Me.TextBox256)
        Me.Table3.Body.SetCellContent(4, 20, Me.TextBox260)
        Me.Table3.Body.SetCellContent(4, 25, Me.TextBox264)
        Me.Table3.Body.SetCellContent(4, 3, Me.TextBox273)
        Me.Table3.Body.SetCellContent(1, 3, Me.TextBox267, 1, 2)
        Me.Table3.Body.SetCellContent(2, 3, Me.TextBox269, 1, 2)
        Me.Table3.Body.SetCellContent(3, 3, Me.TextBox271, 1, 2)
        Me.Table3.Body.SetCellContent(4, 8, Me.TextBox277)
        Me.Table3.Body.SetCellContent(3, 8, Me.TextBox246, 1, 2)
        Me.Table3.Body.SetCellContent(2, 8, Me.TextBox222, 1, 2)
        Me.Table3.Body.SetCellContent(1, 8, Me.TextBox212, 1, 2)
        Me.Table3.Body.SetCellContent(4, 13, Me.TextBox275)
        Me.Table3.Body.SetCellContent(1, 13, Me.TextBox217, 1, 2)
        Me.Table3.Body.SetCellContent(2, 13, Me.TextBox230, 1, 2)
        Me.Table3.Body.SetCellContent(3, 13, Me.TextBox254, 1, 2)
        Me.Table3.Body.SetCellContent(4, 18, Me.TextBox279)
        Me.Table3.Body.SetCellContent(1, 18, Me.TextBox208, 1, 2)
        Me.Table3.Body.SetCellContent(2, 18, Me.TextBox234, 1, 2)
        Me.Table3.Body.SetCellContent(3, 18, Me.TextBox258, 1, 2)
        Me.Table3.Body.SetCellContent(4, 23, Me.TextBox280)
        Me.Table3.Body.SetCellContent(3, 23, Me.TextBox262, 1, 2)
        Me.Table3.Body.SetCellContent(2, 23, Me.TextBox238, 1, 2)
        Me.Table3.Body.SetCellContent(1, 23, Me.TextBox214, 1, 2)
        Me.Table3.Body.SetCellContent(4, 28, Me.TextBox281)
        Me.Table3.Body.SetCellContent(1, 28, Me.TextBox215, 1, 2)
        Me.Table3.Body.SetCellContent(2, 28, Me.TextBox242, 1, 2)
        Me.Table3.Body.SetCellContent(3, 28, Me.TextBox266, 1, 2)
        Me.Table3.Body.SetCellContent(5, 0, Me.TextBox210)
        Me.Table3.Body.SetCellContent(5, 1, Me.TextBox226, 1, 4)
        Me.Table3.Body.SetCellContent(5, 6, Me.TextBox285, 1, 4)
        Me.Table3.Body.SetCellContent(5, 11, Me.TextBox290, 1, 4)
        Me.Table3.Body.SetCellContent(5, 16, Me.TextBox295, 1, 4)
        Me.Table3.Body.SetCellContent(5, 21, Me.TextBox300, 1, 4)
        Me.Table3.Body.SetCellContent(5, 26, Me.TextBox305, 1, 4)
        Me.Table3.Body.SetCellContent(5, 5, Me.TextBox250)
        Me.Table3.Body.SetCellContent(5, 10, Me.TextBox282)
        Me.Table3.Body.SetCellContent(5, 15, Me.TextBox283)
        Me.Table3.Body.SetCellContent(5, 20, Me.TextBox284)
        Me.Table3.Body.SetCellContent(5, 25, Me.TextBox286)
        Me.Table3.Body.SetCellContent(6, 0, Me.TextBox287, 1, 5)
        Me.Table3.Body.SetCellContent(6, 5, Me.TextBox293, 1, 5)
        Me.Table3.Body.SetCellContent(6, 10, Me.TextBox299, 1, 5)
        Me.Table3.Body.SetCellContent(6, 15, Me.TextBox306, 1, 5)
        Me.Table3.Body.SetCellContent(6, 20, Me.TextBox311, 1, 5)
        Me.Table3.Body.SetCellContent(6, 25, Me.TextBox316, 1, 5)
        Me.Table3.Body.SetCellContent(7, 0, Me.TextBox288, 1, 5)
        Me.Table3.Body.SetCellContent(7, 5, Me.TextBox296, 1, 5)
        Me.Table3.Body.SetCellContent(7, 10, Me.TextBox303, 1, 5)
        Me.Table3.Body.SetCellContent(7, 15, Me.TextBox310, 1, 5)
        Me.Table3.Body.SetCellContent(7, 20, Me.TextBox317, 1, 5)
        Me.Table3.Body.SetCellContent(7, 25, Me.TextBox322, 1, 5)
        Me.Table3.Body.SetCellContent(8, 4, Me.TextBox297)
        Me.Table3.Body.SetCellContent(8, 9, Me.TextBox307)
        Me.Table3.Body.SetCellContent(8, 14, Me.TextBox314)
        Me.Table3.Body.SetCellContent(8, 0, Me.TextBox289, 1, 2)
        Me.Table3.Body.SetCellContent(8, 2, Me.TextBox292, 1, 2)
        Me.Table3.Body.SetCellContent(8, 19, Me.TextBox291)
        Me.Table3.Body.SetCellContent(8, 24, Me.TextBox294)
        Me.Table3.Body.SetCellContent(8, 29, Me.TextBox301)
        Me.Table3.Body.SetCellContent(8, 27, Me.TextBox330, 1, 2)
        Me.Table3.Body.SetCellContent(8, 22, Me.TextBox325, 1, 2)
        Me.Table3.Body.SetCellContent(8, 20, Me.TextBox323, 1, 2)
        Me.Table3.Body.SetCellContent(8, 15, Me.TextBox304, 1, 2)
        Me.Table3.Body.SetCellContent(8, 10, Me.TextBox309, 1, 2)
        Me.Table3.Body.SetCellContent(8, 5, Me.TextBox308, 1, 2)
        Me.Table3.Body.SetCellContent(8, 7, Me.TextBox298, 1, 2)
        Me.Table3.Body.SetCellContent(8, 12, Me.TextBox302, 1, 2)
        Me.Table3.Body.SetCellContent(8, 17, Me.TextBox312, 1, 2)
        Me.Table3.Body.SetCellContent(8, 25, Me.TextBox328, 1, 2)
        Me.Table3.Body.SetCellContent(10, 0, Me.TextBox315)
        Me.Table3.Body.SetCellContent(10, 5, Me.TextBox324)
        Me.Table3.Body.SetCellContent(10, 10, Me.TextBox332)
        Me.Table3.Body.SetCellContent(10, 15, Me.TextBox337)
        Me.Table3.Body.SetCellContent(10, 20, Me.TextBox342)
        Me.Table3.Body.SetCellContent(10, 25, Me.TextBox347)
        Me.Table3.Body.SetCellContent(10, 1, Me.TextBox318, 1, 4)
        Me.Table3.Body.SetCellContent(10, 6, Me.TextBox326, 1, 4)
        Me.Table3.Body.SetCellContent(10, 11, Me.TextBox333, 1, 4)
        Me.Table3.Body.SetCellContent(10, 16, Me.TextBox338, 1, 4)
        Me.Table3.Body.SetCellContent(10, 21, Me.TextBox343, 1, 4)
        Me.Table3.Body.SetCellContent(10, 26, Me.TextBox348, 1, 4)
        Me.Table3.Body.SetCellContent(11, 0, Me.TextBox319, 1, 5)
        Me.Table3.Body.SetCellContent(11, 5, Me.TextBox334, 1, 5)
        Me.Table3.Body.SetCellContent(11, 10, Me.TextBox344, 1, 5)
        Me.Table3.Body.SetCellContent(11, 15, Me.TextBox352, 1, 5)
        Me.Table3.Body.SetCellContent(11, 20, Me.TextBox359, 1, 5)
        Me.Table3.Body.SetCellContent(11, 25, Me.TextBox364, 1, 5)
        Me.Table3.Body.SetCellContent(12, 0, Me.TextBox321, 1, 2)
        Me.Table3.Body.SetCellContent(12, 2, Me.TextBox320, 1, 2)
        Me.Table3.Body.SetCellContent(12, 4, Me.TextBox327)
        Me.Table3.Body.SetCellContent(12, 9, Me.TextBox331)
        Me.Table3.Body.SetCellContent(12, 14, Me.TextBox335)
        Me.Table3.Body.SetCellContent(12, 19, Me.TextBox349)
        Me.Table3.Body.SetCellContent(12, 24, Me.TextBox356)
        Me.Table3.Body.SetCellContent(12, 29, Me.TextBox363)
        Me.Table3.Body.SetCellContent(12, 7, Me.TextBox345, 1, 2)
        Me.Table3.Body.SetCellContent(12, 12, Me.TextBox341, 1, 2)
        Me.Table3.Body.SetCellContent(12, 17, Me.TextBox354, 1, 2)
        Me.Table3.Body.SetCellContent(12, 22, Me.TextBox355, 1, 2)
        Me.Table3.Body.SetCellContent(12, 27, Me.TextBox361, 1, 2)
        Me.Table3.Body.SetCellContent(12, 5, Me.TextBox340, 1, 2)
        Me.Table3.Body.SetCellContent(12, 10, Me.TextBox336, 1, 2)
        Me.Table3.Body.SetCellContent(12, 15, Me.TextBox350, 1, 2)
        Me.Table3.Body.SetCellContent(12, 20, Me.TextBox351, 1, 2)
        Me.Table3.Body.SetCellContent(12, 25, Me.TextBox357, 1, 2)
        Me.Table3.Body.SetCellContent(14, 0, Me.TextBox362, 1, 2)
        Me.Table3.Body.SetCellContent(15, 0, Me.TextBox365, 1, 2)
        Me.Table3.Body.SetCellContent(15, 7, Me.TextBox403, 1, 3)
        Me.Table3.Body.SetCellContent(15, 12, Me.TextBox408, 1, 3)
        Me.Table3.Body.SetCellContent(15, 17, Me.TextBox413, 1, 3)
        Me.Table3.Body.SetCellContent(15, 22, Me.TextBox418, 1, 3)
        Me.Table3.Body.SetCellContent(15, 27, Me.TextBox423, 1, 3)
        Me.Table3.Body.SetCellContent(14, 27, Me.TextBox396, 1, 3)
        Me.Table3.Body.SetCellContent(14, 22, Me.TextBox391, 1, 3)
        Me.Table3.Body.SetCellContent(14, 12, Me.TextBox379, 1, 3)
        Me.Table3.Body.SetCellContent(14, 7, Me.TextBox372, 1, 3)
        Me.Table3.Body.SetCellContent(14, 5, Me.TextBox367, 1, 2)
        Me.Table3.Body.SetCellContent(14, 10, Me.TextBox370, 1, 2)
        Me.Table3.Body.SetCellContent(14, 17, Me.TextBox371, 1, 3)
        Me.Table3.Body.SetCellContent(14, 15, Me.TextBox374, 1, 2)
        Me.Table3.Body.SetCellContent(14, 20, Me.TextBox375, 1, 2)
        Me.Table3.Body.SetCellContent(14, 25, Me.TextBox376, 1, 2)
        Me.Table3.Body.SetCellContent(15, 5, Me.TextBox377, 1, 2)
        Me.Table3.Body.SetCellContent(15, 10, Me.TextBox380, 1, 2)
        Me.Table3.Body.SetCellContent(15, 15, Me.TextBox381, 1, 2)
        Me.Table3.Body.SetCellContent(15, 20, Me.TextBox382, 1, 2)
        Me.Table3.Body.SetCellContent(15, 25, Me.TextBox384, 1, 2)
        Me.Table3.Body.SetCellContent(14, 2, Me.TextBox385, 1, 3)
        Me.Table3.Body.SetCellContent(15, 2, Me.TextBox366, 1, 3)
        Me.Table3.Body.SetCellContent(16, 0, Me.TextBox369, 1, 2)
        Me.Table3.Body.SetCellContent(16, 2, Me.TextBox387, 1, 3)
        Me.Table3.Body.SetCellContent(16, 5, Me.TextBox392, 1, 2)
        Me.Table3.Body.SetCellContent(16, 7, Me.TextBox394, 1, 3)
        Me.Table3.Body.SetCellContent(16, 10, Me.TextBox398, 1, 2)
        Me.Table3.Body.SetCellContent(16, 12, Me.TextBox400, 1, 3)
        Me.Table3.Body.SetCellContent(16, 17, Me.TextBox406, 1, 3)
        Me.Table3.Body.SetCellContent(16, 15, Me.TextBox404, 1, 2)
        Me.Table3.Body.SetCellContent(16, 20, Me.TextBox410, 1, 2)
        Me.Table3.Body.SetCellContent(16, 22, Me.TextBox412, 1, 3)
        Me.Table3.Body.SetCellContent(16, 27, Me.TextBox419, 1, 3)
        Me.Table3.Body.SetCellContent(16, 25, Me.TextBox416, 1, 2)
        Me.Table3.Body.SetCellContent(9, 4, Me.TextBox7)
        Me.Table3.Body.SetCellContent(9, 0, Me.TextBox313, 1, 2)
        Me.Table3.Body.SetCellContent(9, 2, Me.TextBox4, 1, 2)
        Me.Table3.Body.SetCellContent(9, 9, Me.TextBox11)
        Me.Table3.Body.SetCellContent(9, 14, Me.TextBox19)
        Me.Table3.Body.SetCellContent(9, 19, Me.TextBox27)
        Me.Table3.Body.SetCellContent(9, 24, Me.TextBox35)
        Me.Table3.Body.SetCellContent(9, 29, Me.TextBox47)
        Me.Table3.Body.SetCellContent(9, 5, Me.TextBox329, 1, 2)
        Me.Table3.Body.SetCellContent(9, 10, Me.TextBox339, 1, 2)
        Me.Table3.Body.SetCellContent(9, 15, Me.TextBox346, 1, 2)
        Me.Table3.Body.SetCellContent(9, 20, Me.TextBox353, 1, 2)
        Me.Table3.Body.SetCellContent(9, 25, Me.TextBox358, 1, 2)
        Me.Table3.Body.SetCellContent(9, 7, Me.TextBox5, 1, 2)
        Me.Table3.Body.SetCellContent(9, 12, Me.TextBox15, 1, 2)
        Me.Table3.Body.SetCellContent(9, 17, Me.TextBox23, 1, 2)
        Me.Table3.Body.SetCellContent(9, 22, Me.TextBox31, 1, 2)
        Me.Table3.Body.SetCellContent(9, 27, Me.TextBox38, 1, 2)
        Me.Table3.Body.SetCellContent(13, 4, Me.TextBox17)
        Me.Table3.Body.SetCellContent(13, 9, Me.TextBox33)
        Me.Table3.Body.SetCellContent(13, 14, Me.TextBox49)
    End Sub
End Class
