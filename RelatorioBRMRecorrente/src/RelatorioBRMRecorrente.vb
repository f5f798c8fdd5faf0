Partial Public Class RelatorioBRMRecorrente
    Inherits Telerik.Reporting.Report
    Private Sub InitializeComponentPart2()
        ' 
        ' TextBox36
        ' 
        Me.TextBox36.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(9.711557388305664R), Telerik.Reporting.Drawing.Unit.Cm(0.2223154902458191R))
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(9.18844223022461R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox36.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox36.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox36.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox36.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox36.Value = " "
        ' 
        ' TextBox83
        ' 
        Me.TextBox83.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(3.000803232192993R), Telerik.Reporting.Drawing.Unit.Cm(4.833504676818848R))
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(6.710555076599121R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.TextBox83.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox83.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox83.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox83.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7R)
        Me.TextBox83.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox83.Value = "= Fields.EETelefone"
        ' 
        ' TextBox82
        ' 
        Me.TextBox82.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(3.000803232192993R), Telerik.Reporting.Drawing.Unit.Cm(5.333705902099609R))
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(6.710957050323486R), Telerik.Reporting.Drawing.Unit.Cm(0.499011754989624R))
        Me.TextBox82.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox82.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox82.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox82.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7R)
        Me.TextBox82.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox82.Value = "= Fields.EETelemovel"
        ' 
        ' TextBox81
        ' 
        Me.TextBox81.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(3.0008039474487305R), Telerik.Reporting.Drawing.Unit.Cm(4.340720176696777R))
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(6.710554122924805R), Telerik.Reporting.Drawing.Unit.Cm(0.4925866425037384R))
        Me.TextBox81.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox81.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox81.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox81.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7R)
        Me.TextBox81.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox81.Value = "= Fields.EELocalidade"
        ' 
        ' TextBox80
        ' 
        Me.TextBox80.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(3.0008039474487305R), Telerik.Reporting.Drawing.Unit.Cm(3.840522050857544R))
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(6.710956573486328R), Telerik.Reporting.Drawing.Unit.Cm(0.4917931854724884R))
        Me.TextBox80.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox80.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox80.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox80.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7R)
        Me.TextBox80.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox80.Value = "= Fields.EEResidencia"
        ' 
        ' TextBox79
        ' 
        Me.TextBox79.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(3.0008034706115723R), Telerik.Reporting.Drawing.Unit.Cm(5.832916736602783R))
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(6.710958003997803R), Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R))
        Me.TextBox79.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox79.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox79.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox79.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7R)
        Me.TextBox79.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox79.Value = "= Fields.EEEmail"
        ' 
        ' TextBox70
        ' 
        Me.TextBox70.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(-3.1540789535711156E-08R), Telerik.Reporting.Drawing.Unit.Cm(2.840521812438965R))
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.5000000596046448R), Telerik.Reporting.Drawing.Unit.Mm(34.92390823364258R))
        Me.TextBox70.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox70.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox70.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox70.Style.Font.Bold = True
        Me.TextBox70.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(6R)
        Me.TextBox70.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox70.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox70.StyleName = ""
        Me.TextBox70.Value = "E  N  C  A  R  R  E  G  A  D  O "
        ' 
        ' TextBox69
        ' 
        Me.TextBox69.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.5002009272575378R), Telerik.Reporting.Drawing.Unit.Cm(2.840521812438965R))
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Mm(4.997990131378174R), Telerik.Reporting.Drawing.Unit.Cm(3.4923906326293945R))
        Me.TextBox69.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox69.Style.BorderColor.Right = System.Drawing.Color.White
        Me.TextBox69.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox69.Style.Font.Bold = True
        Me.TextBox69.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(6R)
        Me.TextBox69.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox69.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox69.StyleName = ""
        Me.TextBox69.Value = "E  D  U  C  A  Ç  Ã  O"
        ' 
        ' TextBox62
        ' 
        Me.TextBox62.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(9.718400001525879R), Telerik.Reporting.Drawing.Unit.Cm(5.832916736602783R))
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Mm(91.81402587890625R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox62.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox62.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox62.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox62.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox62.StyleName = ""
        Me.TextBox62.Value = " "
        ' 
        ' TextBox60
        ' 
        Me.TextBox60.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(1.0210399627685547R), Telerik.Reporting.Drawing.Unit.Cm(5.843306541442871R))
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Mm(19.787593841552734R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox60.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox60.Style.BorderColor.Default = System.Drawing.Color.White
        Me.TextBox60.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox60.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7R)
        Me.TextBox60.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox60.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox60.StyleName = ""
        Me.TextBox60.Value = "E-Mail"
        ' 
        ' TextBox58
        ' 
        Me.TextBox58.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(9.718400001525879R), Telerik.Reporting.Drawing.Unit.Cm(5.333705902099609R))
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Mm(91.81402587890625R), Telerik.Reporting.Drawing.Unit.Cm(0.49901166558265686R))
        Me.TextBox58.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox58.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox58.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox58.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox58.StyleName = ""
        Me.TextBox58.Value = " "
        ' 
        ' TextBox54
        ' 
        Me.TextBox54.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(1.0210399627685547R), Telerik.Reporting.Drawing.Unit.Cm(5.335692405700684R))
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Mm(19.787593841552734R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999701976776R))
        Me.TextBox54.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox54.Style.BorderColor.Default = System.Drawing.Color.White
        Me.TextBox54.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox54.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7R)
        Me.TextBox54.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox54.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox54.StyleName = ""
        Me.TextBox54.Value = "Telemóvel"
        ' 
        ' TextBox52
        ' 
        Me.TextBox52.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(9.711357116699219R), Telerik.Reporting.Drawing.Unit.Cm(4.833504676818848R))
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Mm(91.81402587890625R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.TextBox52.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox52.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox52.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox52.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox52.StyleName = ""
        Me.TextBox52.Value = " "
        ' 
        ' TextBox48
        ' 
        Me.TextBox48.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(1.021039366722107R), Telerik.Reporting.Drawing.Unit.Cm(4.836482524871826R))
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Mm(19.787601470947266R), Telerik.Reporting.Drawing.Unit.Cm(0.49900466203689575R))
        Me.TextBox48.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox48.Style.BorderColor.Default = System.Drawing.Color.White
        Me.TextBox48.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox48.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7R)
        Me.TextBox48.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox48.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox48.StyleName = ""
        Me.TextBox48.Value = "Telefone"
        ' 
        ' TextBox46
        ' 
        Me.TextBox46.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(9.711357116699219R), Telerik.Reporting.Drawing.Unit.Cm(4.332516193389893R))
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Mm(91.81401062011719R), Telerik.Reporting.Drawing.Unit.Cm(0.5007902383804321R))
        Me.TextBox46.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox46.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox46.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox46.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox46.StyleName = ""
        Me.TextBox46.Value = " "
        ' 
        ' TextBox42
        ' 
        Me.TextBox42.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(1.021039366722107R), Telerik.Reporting.Drawing.Unit.Cm(4.343695640563965R))
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Mm(19.787601470947266R), Telerik.Reporting.Drawing.Unit.Cm(0.4921925663948059R))
        Me.TextBox42.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox42.Style.BorderColor.Default = System.Drawing.Color.White
        Me.TextBox42.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox42.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7R)
        Me.TextBox42.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox42.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox42.StyleName = ""
        Me.TextBox42.Value = "Localidade"
        ' 
        ' TextBox40
        ' 
        Me.TextBox40.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(9.723889350891113R), Telerik.Reporting.Drawing.Unit.Cm(3.840522050857544R))
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Mm(91.82806396484375R), Telerik.Reporting.Drawing.Unit.Cm(0.49179309606552124R))
        Me.TextBox40.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox40.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox40.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox40.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox40.StyleName = ""
        Me.TextBox40.Value = " "
        ' 
        ' TextBox44
        ' 
        Me.TextBox44.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(1.021039605140686R), Telerik.Reporting.Drawing.Unit.Cm(2.8434975147247314R))
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Mm(19.786598205566406R), Telerik.Reporting.Drawing.Unit.Cm(0.4999999701976776R))
        Me.TextBox44.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox44.Style.BorderColor.Default = System.Drawing.Color.White
        Me.TextBox44.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox44.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7R)
        Me.TextBox44.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox44.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox44.StyleName = ""
        Me.TextBox44.Value = "Nome"
        ' 
        ' TextBox50
        ' 
        Me.TextBox50.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(9.718400001525879R), Telerik.Reporting.Drawing.Unit.Cm(2.847935199737549R))
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(9.196744918823242R), Telerik.Reporting.Drawing.Unit.Cm(0.4999972879886627R))
        Me.TextBox50.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox50.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox50.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox50.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox50.Value = " "
        ' 
        ' TextBox56
        ' 
        Me.TextBox56.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(1.021039605140686R), Telerik.Reporting.Drawing.Unit.Cm(3.8434975147247314R))
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.978759765625R), Telerik.Reporting.Drawing.Unit.Cm(0.49218931794166565R))
        Me.TextBox56.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox56.Style.BorderColor.Default = System.Drawing.Color.White
        Me.TextBox56.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox56.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7R)
        Me.TextBox56.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox56.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox56.Value = "Residência"
        ' 
        ' TextBox84
        ' 
        Me.TextBox84.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(3.0008034706115723R), Telerik.Reporting.Drawing.Unit.Cm(2.847935199737549R))
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(6.710958003997803R), Telerik.Reporting.Drawing.Unit.Cm(0.49999719858169556R))
        Me.TextBox84.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox84.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox84.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox84.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7R)
        Me.TextBox84.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox84.Value = "= Fields.EENome"
        ' 
        ' TextBox31
        ' 
        Me.TextBox31.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(1.021442174911499R), Telerik.Reporting.Drawing.Unit.Cm(3.351107120513916R))
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.978759765625R), Telerik.Reporting.Drawing.Unit.Cm(0.49218931794166565R))
        Me.TextBox31.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.TextBox31.Style.BorderColor.Default = System.Drawing.Color.White
        Me.TextBox31.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox31.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7R)
        Me.TextBox31.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox31.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox31.Value = "Parentesco"
        ' 
        ' TextBox32
        ' 
        Me.TextBox32.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(9.71165943145752R), Telerik.Reporting.Drawing.Unit.Cm(3.3481316566467285R))
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Mm(91.96742248535156R), Telerik.Reporting.Drawing.Unit.Cm(0.49179309606552124R))
        Me.TextBox32.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox32.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox32.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox32.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox32.StyleName = ""
        Me.TextBox32.Value = " "
        ' 
        ' TextBox61
        ' 
        Me.TextBox61.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(3.0008037090301514R), Telerik.Reporting.Drawing.Unit.Cm(3.3481316566467285R))
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(6.7105536460876465R), Telerik.Reporting.Drawing.Unit.Cm(0.4917931854724884R))
        Me.TextBox61.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox61.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox61.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox61.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7R)
        Me.TextBox61.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox61.Value = "= Fields.EEParentesco"
        ' 
        ' Table1
        ' 
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(9.500001907348633R)))
        Me.Table1.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(9.394168853759766R)))
        Me.Table1.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(3.3910789489746094R)))
        Me.Table1.Body.SetCellContent(0, 0, Me.Panel5)
        Me.Table1.Body.SetCellContent(0, 1, Me.Panel6)
        Dim columnGroup = New Telerik.Reporting.TableGroup()
        Dim group1 = New Telerik.Reporting.TableGroup()
        Dim group2 = New Telerik.Reporting.TableGroup()
        group1.Name = "group"
        group2.Name = "tableGroup1"
        columnGroup.ChildGroups.Add(group1)
        columnGroup.ChildGroups.Add(group2)
        columnGroup.Name = "tableGroup"
        columnGroup.ReportItem = Me.TextBox37
        Me.Table1.ColumnGroups.Add(columnGroup)
        Me.Table1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.Panel5, Me.Panel6, Me.TextBox37})
        Me.Table1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.03107045404613018R), Telerik.Reporting.Drawing.Unit.Cm(6.430625915527344R))
        Me.Table1.Name = "Table1"
        Dim detailTableGroup = New Telerik.Reporting.TableGroup()
        detailTableGroup.Groupings.Add(New Telerik.Reporting.Grouping(Nothing))
        detailTableGroup.Name = "detailTableGroup"
        Me.Table1.RowGroups.Add(detailTableGroup)
        Me.Table1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(18.89417266845703R), Telerik.Reporting.Drawing.Unit.Cm(3.8673288822174072R))
        ' 
        ' Panel5
        ' 
        Me.Panel5.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox34, Me.TextBox39, Me.TextBox59, Me.TextBox67, Me.TextBox68, Me.TextBox71, Me.TextBox99, Me.TextBox100, Me.TextBox101, Me.TextBox102, Me.TextBox103, Me.TextBox104, Me.TextBox105, Me.TextBox106})
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(9.500003814697266R), Telerik.Reporting.Drawing.Unit.Cm(3.391078233718872R))
        Me.Panel5.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.Panel5.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.None
        Me.Panel5.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.None
        Me.Panel5.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.Panel5.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        ' 
        ' TextBox34
        ' 
        Me.TextBox34.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.3001001179218292R), Telerik.Reporting.Drawing.Unit.Cm(0.2998008131980896R))
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.499899864196777R), Telerik.Reporting.Drawing.Unit.Cm(0.4000014066696167R))
        Me.TextBox34.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox34.Style.Color = System.Drawing.Color.Black
        Me.TextBox34.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox34.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox34.Value = "Boletim individual de saúde   Atualizado ->"
        ' 
        ' TextBox39
        ' 
        Me.TextBox39.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(6.200199127197266R), Telerik.Reporting.Drawing.Unit.Cm(0.09980010986328125R))
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4998006224632263R), Telerik.Reporting.Drawing.Unit.Cm(0.20000070333480835R))
        Me.TextBox39.Style.Color = System.Drawing.Color.Black
        Me.TextBox39.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(4R)
        Me.TextBox39.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox39.Value = "Sim"
        ' 
        ' TextBox59
        ' 
        Me.TextBox59.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(6.200199127197266R), Telerik.Reporting.Drawing.Unit.Cm(0.2998008131980896R))
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.4998007118701935R), Telerik.Reporting.Drawing.Unit.Cm(0.3998033106327057R))
        Me.TextBox59.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox59.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox59.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox59.Style.Color = System.Drawing.Color.Black
        Me.TextBox59.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox59.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox59.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox59.Value = " "
        ' 
        ' TextBox67
        ' 
        Me.TextBox67.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(6.900000095367432R), Telerik.Reporting.Drawing.Unit.Cm(0.2998008131980896R))
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.5000001788139343R), Telerik.Reporting.Drawing.Unit.Cm(0.3998027741909027R))
        Me.TextBox67.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox67.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox67.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox67.Style.Color = System.Drawing.Color.Black
        Me.TextBox67.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox67.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox67.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox67.Value = " "
        ' 
        ' TextBox68
        ' 
        Me.TextBox68.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(6.900000095367432R), Telerik.Reporting.Drawing.Unit.Cm(0.09980010986328125R))
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.5000001192092896R), Telerik.Reporting.Drawing.Unit.Cm(0.20000070333480835R))
        Me.TextBox68.Style.Color = System.Drawing.Color.Black
        Me.TextBox68.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(4R)
        Me.TextBox68.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox68.Value = "Não"
        ' 
        ' TextBox71
        ' 
        Me.TextBox71.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.3000999689102173R), Telerik.Reporting.Drawing.Unit.Cm(0.874802827835083R))
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.39989972114563R), Telerik.Reporting.Drawing.Unit.Cm(0.8000012040138245R))
        Me.TextBox71.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox71.Style.BorderColor.Right = System.Drawing.Color.Black
        Me.TextBox71.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox71.Style.Color = System.Drawing.Color.Black
        Me.TextBox71.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox71.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox71.Value = "Segurança Social"
        ' 
        ' TextBox99
        ' 
        Me.TextBox99.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(2.700200080871582R), Telerik.Reporting.Drawing.Unit.Cm(0.874802827835083R))
        Me.TextBox99.Name = "TextBox99"
        Me.TextBox99.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.6998000144958496R), Telerik.Reporting.Drawing.Unit.Cm(0.4000014066696167R))
        Me.TextBox99.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox99.Style.Color = System.Drawing.Color.Black
        Me.TextBox99.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox99.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox99.Value = "N.º de Beneficiário"
        ' 
        ' TextBox100
        ' 
        Me.TextBox100.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(2.700200080871582R), Telerik.Reporting.Drawing.Unit.Cm(1.275004506111145R))
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.4997997283935547R), Telerik.Reporting.Drawing.Unit.Cm(0.4000014066696167R))
        Me.TextBox100.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox100.Style.Color = System.Drawing.Color.Black
        Me.TextBox100.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox100.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox100.Value = "Instituição"
        ' 
        ' TextBox101
        ' 
        Me.TextBox101.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(5.400000095367432R), Telerik.Reporting.Drawing.Unit.Cm(0.874802827835083R))
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.999999761581421R), Telerik.Reporting.Drawing.Unit.Cm(0.4000008702278137R))
        Me.TextBox101.Style.BorderColor.Bottom = System.Drawing.Color.Black
        Me.TextBox101.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox101.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox101.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox101.Style.Color = System.Drawing.Color.Black
        Me.TextBox101.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox101.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Left
        Me.TextBox101.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Top
        Me.TextBox101.Value = "=Fields.NumBeneficiario"
        ' 
        ' TextBox102
        ' 
        Me.TextBox102.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(4.200200080871582R), Telerik.Reporting.Drawing.Unit.Cm(1.275003433227539R))
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(3.000000476837158R), Telerik.Reporting.Drawing.Unit.Cm(0.3998011648654938R))
        Me.TextBox102.Style.BorderColor.Bottom = System.Drawing.Color.Black
        Me.TextBox102.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox102.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox102.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox102.Style.Color = System.Drawing.Color.Black
        Me.TextBox102.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox102.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox102.Value = "=Fields.Instituicao"
        ' 
        ' TextBox103
        ' 
        Me.TextBox103.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.3001001179218292R), Telerik.Reporting.Drawing.Unit.Cm(1.8498024940490723R))
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.7998998165130615R), Telerik.Reporting.Drawing.Unit.Cm(0.4000014066696167R))
        Me.TextBox103.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox103.Style.Color = System.Drawing.Color.Black
        Me.TextBox103.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox103.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox103.Value = "Bilhete de Identidade"
        ' 
        ' TextBox104
        ' 
        Me.TextBox104.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(3.1001999378204346R), Telerik.Reporting.Drawing.Unit.Cm(1.8498024940490723R))
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.3998000919818878R), Telerik.Reporting.Drawing.Unit.Cm(0.4000014066696167R))
        Me.TextBox104.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox104.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox104.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox104.Style.Color = System.Drawing.Color.Black
        Me.TextBox104.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox104.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox104.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox104.Value = "=Fields.BilheteIdentidade_seSimInserirApenasX"
        ' 
        ' TextBox105
        ' 
        Me.TextBox105.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0999998152256012R), Telerik.Reporting.Drawing.Unit.Cm(2.3748037815093994R))
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(9.300000190734863R), Telerik.Reporting.Drawing.Unit.Cm(0.4000014066696167R))
        Me.TextBox105.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.TextBox105.Style.Color = System.Drawing.Color.Black
        Me.TextBox105.Style.Font.Bold = True
        Me.TextBox105.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox105.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox105.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox105.Value = "O Funcionário,"
        ' 
        ' TextBox106
        ' 
        Me.TextBox106.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.10000035166740417R), Telerik.Reporting.Drawing.Unit.Cm(2.775003433227539R))
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(9.300000190734863R), Telerik.Reporting.Drawing.Unit.Cm(0.4000014066696167R))
        Me.TextBox106.Style.BorderColor.Bottom = System.Drawing.Color.Black
        Me.TextBox106.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.None
        Me.TextBox106.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox106.Style.Color = System.Drawing.Color.Black
        Me.TextBox106.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8R)
        Me.TextBox106.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox106.Value = " "
        ' 
        ' Panel6
        ' 
        Me.Panel6.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox35, Me.TextBox107, Me.TextBox108, Me.TextBox109, Me.TextBox110})
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(9.394168853759766R), Telerik.Reporting.Drawing.Unit.Cm(3.391078472137451R))
        Me.Panel6.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.Panel6.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.None
        Me.Panel6.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.Panel6.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.None
        Me.Panel6.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
    End Sub
End Class
