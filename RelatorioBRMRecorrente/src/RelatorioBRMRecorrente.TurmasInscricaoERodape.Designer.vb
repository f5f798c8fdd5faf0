Partial Class RelatorioBRMRecorrente
    Inherits Telerik.Reporting.Report

    'NOTE: The following procedure is required by the telerik Reporting Designer
    'It can be modified using the telerik Reporting Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponentPart5()
        Dim tableGroup2 As New Telerik.Reporting.TableGroup()
        Dim tableGroup8 As New Telerik.Reporting.TableGroup()
        Dim detailTableGroup3 As New Telerik.Reporting.TableGroup()
        Dim styleRule5 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule()
        '
        'TextBox197
        '
        Me.TextBox197.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(8.088741302490234R), Telerik.Reporting.Drawing.Unit.Cm(0.7706689238548279R))
        Me.TextBox197.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox197.Value = "O/A aluno/a, que declara , sob compromisso de honra, serem verdadeiras as afirmaçõ"& _
    "es constantes deste boletim"
        '
        'TextBox198
        '
        Me.TextBox198.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.23853839933872223R), Telerik.Reporting.Drawing.Unit.Cm(1.101747989654541R))
        Me.TextBox198.Name = "TextBox198"
        Me.TextBox198.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(3.2003047466278076R), Telerik.Reporting.Drawing.Unit.Cm(0.3998033106327057R))
        Me.TextBox198.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox198.Value = "Data ___/___/_____"
        '
        'TextBox199
        '
        Me.TextBox199.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(4.038541316986084R), Telerik.Reporting.Drawing.Unit.Cm(1.101747989654541R))
        Me.TextBox199.Name = "TextBox199"
        Me.TextBox199.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.288740634918213R), Telerik.Reporting.Drawing.Unit.Cm(0.3998033106327057R))
        Me.TextBox199.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox199.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox199.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox199.Value = " "
        '
        'TextBox200
        '
        Me.TextBox200.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(4.038542747497559R), Telerik.Reporting.Drawing.Unit.Cm(1.5017526149749756R))
        Me.TextBox200.Name = "TextBox200"
        Me.TextBox200.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.28873872756958R), Telerik.Reporting.Drawing.Unit.Cm(0.2999967336654663R))
        Me.TextBox200.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Dotted
        Me.TextBox200.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox200.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(5.0R)
        Me.TextBox200.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox200.Value = "(ASSINATURA)"
        '
        'Panel12
        '
        Me.Panel12.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox211, Me.TextBox212})
        Me.Panel12.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(12.896777153015137R), Telerik.Reporting.Drawing.Unit.Cm(22.73249053955078R))
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.993144512176514R), Telerik.Reporting.Drawing.Unit.Cm(1.1499674320220947R))
        Me.Panel12.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.Panel12.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        '
        'TextBox211
        '
        Me.TextBox211.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.09407045692205429R), Telerik.Reporting.Drawing.Unit.Cm(0.1167822778224945R))
        Me.TextBox211.Name = "TextBox211"
        Me.TextBox211.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.7057290077209473R), Telerik.Reporting.Drawing.Unit.Cm(0.3998033106327057R))
        Me.TextBox211.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox211.Value = "Data ___/___/_____"
        '
        'TextBox212
        '
        Me.TextBox212.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(2.8888416290283203R), Telerik.Reporting.Drawing.Unit.Cm(0.12543484568595886R))
        Me.TextBox212.Name = "TextBox212"
        Me.TextBox212.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.9000000953674316R), Telerik.Reporting.Drawing.Unit.Cm(0.3998033106327057R))
        Me.TextBox212.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox212.Value = "Rubrica do Professor,"
        '
        'Table4
        '
        Me.Table4.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(11.341811180114746R)))
        Me.Table4.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(7.518575668334961R)))
        Me.Table4.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(1.710313081741333R)))
        Me.Table4.Body.SetCellContent(0, 0, Me.Panel1)
        Me.Table4.Body.SetCellContent(0, 1, Me.Panel2)
        tableGroup2.Name = "tableGroup2"
        tableGroup8.Name = "tableGroup8"
        Me.Table4.ColumnGroups.Add(tableGroup2)
        Me.Table4.ColumnGroups.Add(tableGroup8)
        Me.Table4.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.Panel1, Me.Panel2})
        Me.Table4.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.013938101939857006R), Telerik.Reporting.Drawing.Unit.Cm(1.6017626523971558R))
        Me.Table4.Name = "Table4"
        detailTableGroup3.Groupings.Add(New Telerik.Reporting.Grouping(Nothing))
        detailTableGroup3.Name = "detailTableGroup3"
        Me.Table4.RowGroups.Add(detailTableGroup3)
        Me.Table4.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(18.86038589477539R), Telerik.Reporting.Drawing.Unit.Cm(1.710313081741333R))
        '
        'Panel1
        '
        Me.Panel1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox12, Me.TextBox13, Me.TextBox14, Me.TextBox15, Me.TextBox16, Me.TextBox17, Me.TextBox18, Me.TextBox19, Me.TextBox20})
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(11.341804504394531R), Telerik.Reporting.Drawing.Unit.Cm(1.710313081741333R))
        Me.Panel1.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.Panel1.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.Panel1.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        '
        'TextBox12
        '
        Me.TextBox12.Anchoring = Telerik.Reporting.AnchoringStyles.Top
        Me.TextBox12.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.31723299622535706R), Telerik.Reporting.Drawing.Unit.Cm(0.4307295083999634R))
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.400000095367432R), Telerik.Reporting.Drawing.Unit.Cm(0.2999991774559021R))
        Me.TextBox12.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox12.Value = "Aluno com 9ºano (ou equivalente)"
        '
        'TextBox13
        '
        Me.TextBox13.Anchoring = Telerik.Reporting.AnchoringStyles.Top
        Me.TextBox13.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(4.717432975769043R), Telerik.Reporting.Drawing.Unit.Cm(0.4307295083999634R))
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.2997995913028717R), Telerik.Reporting.Drawing.Unit.Cm(0.2999994456768036R))
        Me.TextBox13.Style.BorderColor.Default = System.Drawing.Color.Gray
        Me.TextBox13.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox13.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox13.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(6.0R)
        Me.TextBox13.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox13.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox13.Value = "=Fields.AlunoCom9ano_seSimInserirApenasX"
        '
        'TextBox14
        '
        Me.TextBox14.Anchoring = Telerik.Reporting.AnchoringStyles.Top
        Me.TextBox14.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.3172324597835541R), Telerik.Reporting.Drawing.Unit.Cm(0.9079290628433228R))
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.400000095367432R), Telerik.Reporting.Drawing.Unit.Cm(0.2999991774559021R))
        Me.TextBox14.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox14.Value = "Aluno com equivalências" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBox15
        '
        Me.TextBox15.Anchoring = Telerik.Reporting.AnchoringStyles.Top
        Me.TextBox15.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(4.717432975769043R), Telerik.Reporting.Drawing.Unit.Cm(0.9079290628433228R))
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.2997998595237732R), Telerik.Reporting.Drawing.Unit.Cm(0.2999991774559021R))
        Me.TextBox15.Style.BorderColor.Default = System.Drawing.Color.Gray
        Me.TextBox15.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox15.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox15.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(6.0R)
        Me.TextBox15.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox15.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox15.Style.Visible = True
        Me.TextBox15.Value = "=Fields.AlunoComEquivalencias_seSimInserirApenasX"
        '
        'TextBox16
        '
        Me.TextBox16.Anchoring = Telerik.Reporting.AnchoringStyles.Top
        Me.TextBox16.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.3172324597835541R), Telerik.Reporting.Drawing.Unit.Cm(1.3522790670394897R))
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(3.6000003814697266R), Telerik.Reporting.Drawing.Unit.Cm(0.29999974370002747R))
        Me.TextBox16.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Dotted
        Me.TextBox16.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox16.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox16.Value = "Aluno já em módulos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBox17
        '
        Me.TextBox17.Anchoring = Telerik.Reporting.AnchoringStyles.Top
        Me.TextBox17.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(3.917433023452759R), Telerik.Reporting.Drawing.Unit.Cm(1.3522790670394897R))
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.4613162279129028R), Telerik.Reporting.Drawing.Unit.Cm(0.2999991774559021R))
        Me.TextBox17.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox17.Value = "da Escola"
        '
        'TextBox18
        '
        Me.TextBox18.Anchoring = Telerik.Reporting.AnchoringStyles.Top
        Me.TextBox18.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(6.396783828735352R), Telerik.Reporting.Drawing.Unit.Cm(1.3522796630859375R))
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.199798583984375R), Telerik.Reporting.Drawing.Unit.Cm(0.2999991774559021R))
        Me.TextBox18.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox18.Value = "de outra Escola"
        '
        'TextBox19
        '
        Me.TextBox19.Anchoring = Telerik.Reporting.AnchoringStyles.Top
        Me.TextBox19.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(5.3789496421813965R), Telerik.Reporting.Drawing.Unit.Cm(1.3522790670394897R))
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.2998008131980896R), Telerik.Reporting.Drawing.Unit.Cm(0.2999989092350006R))
        Me.TextBox19.Style.BorderColor.Default = System.Drawing.Color.Gray
        Me.TextBox19.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox19.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox19.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(6.0R)
        Me.TextBox19.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox19.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox19.Value = "=Fields.AlunoJaEmModulosDaEscola_seSimInserirApenasX"
        '
        'TextBox20
        '
        Me.TextBox20.Anchoring = Telerik.Reporting.AnchoringStyles.Top
        Me.TextBox20.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(8.596783638000488R), Telerik.Reporting.Drawing.Unit.Cm(1.3522796630859375R))
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.2998008131980896R), Telerik.Reporting.Drawing.Unit.Cm(0.2999989092350006R))
        Me.TextBox20.Style.BorderColor.Default = System.Drawing.Color.Gray
        Me.TextBox20.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox20.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox20.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(6.0R)
        Me.TextBox20.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox20.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox20.Value = "=Fields.AlunoJaEmModulosDeOutraEscola_seSimInserirApenasX"
        '
        'Panel2
        '
        Me.Panel2.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox21, Me.TextBox22, Me.TextBox23, Me.TextBox24, Me.TextBox25, Me.TextBox26, Me.TextBox27, Me.TextBox28, Me.TextBox29, Me.TextBox30})
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(7.518575668334961R), Telerik.Reporting.Drawing.Unit.Cm(1.710313081741333R))
        Me.Panel2.Style.BorderColor.Default = System.Drawing.Color.Black
        Me.Panel2.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.Panel2.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.Panel2.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.Panel2.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.Panel2.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.Panel2.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(6.0R)
        Me.Panel2.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.Panel2.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        '
        'TextBox21
        '
        Me.TextBox21.Anchoring = Telerik.Reporting.AnchoringStyles.Top
        Me.TextBox21.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.24425026774406433R), Telerik.Reporting.Drawing.Unit.Cm(0.11931037902832031R))
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.700000524520874R), Telerik.Reporting.Drawing.Unit.Cm(0.2999991774559021R))
        Me.TextBox21.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox21.Value = "Turmas de Inscrição"
        '
        'TextBox22
        '
        Me.TextBox22.Anchoring = Telerik.Reporting.AnchoringStyles.Top
        Me.TextBox22.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.24425026774406433R), Telerik.Reporting.Drawing.Unit.Cm(0.5718005299568176R))
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.2999998331069946R), Telerik.Reporting.Drawing.Unit.Cm(0.2999991774559021R))
        Me.TextBox22.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox22.Value = "10º ano"
        '
        'TextBox23
        '
        Me.TextBox23.Anchoring = Telerik.Reporting.AnchoringStyles.Top
        Me.TextBox23.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.24425026774406433R), Telerik.Reporting.Drawing.Unit.Cm(0.9718011021614075R))
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.2999998331069946R), Telerik.Reporting.Drawing.Unit.Cm(0.2999991774559021R))
        Me.TextBox23.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox23.Value = "11º ano"
        '
        'TextBox24
        '
        Me.TextBox24.Anchoring = Telerik.Reporting.AnchoringStyles.Top
        Me.TextBox24.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.2480105310678482R), Telerik.Reporting.Drawing.Unit.Cm(1.3699785470962524R))
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.2999998331069946R), Telerik.Reporting.Drawing.Unit.Cm(0.2999991774559021R))
        Me.TextBox24.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox24.Value = "12º ano"
        '
        'TextBox25
        '
        Me.TextBox25.Anchoring = Telerik.Reporting.AnchoringStyles.Top
        Me.TextBox25.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(1.544451117515564R), Telerik.Reporting.Drawing.Unit.Cm(0.5717996954917908R))
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.29979974031448364R), Telerik.Reporting.Drawing.Unit.Cm(0.29999998211860657R))
        Me.TextBox25.Style.BorderColor.Default = System.Drawing.Color.Gray
        Me.TextBox25.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox25.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox25.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(6.0R)
        Me.TextBox25.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox25.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox25.Value = "=Fields.AnoTurmaInscricao10ano_seSimInserirApenasX"
        '
        'TextBox26
        '
        Me.TextBox26.Anchoring = Telerik.Reporting.AnchoringStyles.Top
        Me.TextBox26.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(1.544451117515564R), Telerik.Reporting.Drawing.Unit.Cm(0.9718011021614075R))
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.29979974031448364R), Telerik.Reporting.Drawing.Unit.Cm(0.2999989092350006R))
        Me.TextBox26.Style.BorderColor.Default = System.Drawing.Color.Gray
        Me.TextBox26.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox26.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox26.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(6.0R)
        Me.TextBox26.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox26.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox26.Value = "=Fields.AnoTurmaInscricao11ano_seSimInserirApenasX"
        '
        'TextBox27
        '
        Me.TextBox27.Anchoring = Telerik.Reporting.AnchoringStyles.Top
        Me.TextBox27.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(1.5482105016708374R), Telerik.Reporting.Drawing.Unit.Cm(1.3699785470962524R))
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.29979974031448364R), Telerik.Reporting.Drawing.Unit.Cm(0.2999989092350006R))
        Me.TextBox27.Style.BorderColor.Default = System.Drawing.Color.Gray
        Me.TextBox27.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox27.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox27.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(6.0R)
        Me.TextBox27.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox27.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox27.Value = "=Fields.AnoTurmaInscricao12ano_seSimInserirApenasX"
        '
        'TextBox28
        '
        Me.TextBox28.Anchoring = Telerik.Reporting.AnchoringStyles.Top
        Me.TextBox28.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(2.044250965118408R), Telerik.Reporting.Drawing.Unit.Cm(0.5832815766334534R))
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(3.0000009536743164R), Telerik.Reporting.Drawing.Unit.Cm(0.28851813077926636R))
        Me.TextBox28.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox28.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox28.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Left
        Me.TextBox28.Value = "=Fields.TurmaInscricao10ano"
        '
        'TextBox29
        '
        Me.TextBox29.Anchoring = Telerik.Reporting.AnchoringStyles.Top
        Me.TextBox29.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(2.044250965118408R), Telerik.Reporting.Drawing.Unit.Cm(0.9718011021614075R))
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.999999761581421R), Telerik.Reporting.Drawing.Unit.Cm(0.2999989092350006R))
        Me.TextBox29.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox29.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox29.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Left
        Me.TextBox29.Value = "=Fields.TurmaInscricao11ano"
        '
        'TextBox30
        '
        Me.TextBox30.Anchoring = Telerik.Reporting.AnchoringStyles.Top
        Me.TextBox30.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(2.0480103492736816R), Telerik.Reporting.Drawing.Unit.Cm(1.3699785470962524R))
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(3.000001907348633R), Telerik.Reporting.Drawing.Unit.Cm(0.2999989092350006R))
        Me.TextBox30.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox30.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox30.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Left
        Me.TextBox30.Value = "=Fields.TurmaInscricao12ano"
        '
        'pageFooterSection1
        '
        Me.pageFooterSection1.Height = Telerik.Reporting.Drawing.Unit.Cm(1.500001311302185R)
        Me.pageFooterSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.txt_Impressao, Me.TextBox218, Me.TextBox217, Me.TextBox216, Me.TextBox215, Me.TextBox214, Me.TextBox213, Me.TextBox64, Me.TextBox65, Me.TextBox66})
        Me.pageFooterSection1.Name = "pageFooterSection1"
        Me.pageFooterSection1.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        '
        'txt_Impressao
        '
        Me.txt_Impressao.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.03107045404613018R), Telerik.Reporting.Drawing.Unit.Cm(0.7460311055183411R))
        Me.txt_Impressao.Name = "txt_Impressao"
        Me.txt_Impressao.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.984175205230713R), Telerik.Reporting.Drawing.Unit.Cm(0.49990004301071167R))
        Me.txt_Impressao.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txt_Impressao.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txt_Impressao.Value = "Impresso em:"
        '
        'TextBox218
        '
        Me.TextBox218.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R), Telerik.Reporting.Drawing.Unit.Cm(0.15489041805267334R))
        Me.TextBox218.Name = "TextBox218"
        Me.TextBox218.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(3.0R), Telerik.Reporting.Drawing.Unit.Cm(0.49990004301071167R))
        Me.TextBox218.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox218.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox218.Value = "= Fields.IDRelatorio"
        '
        'TextBox217
        '
        Me.TextBox217.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R), Telerik.Reporting.Drawing.Unit.Cm(0.15489041805267334R))
        Me.TextBox217.Name = "TextBox217"
        Me.TextBox217.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(18.91953468322754R), Telerik.Reporting.Drawing.Unit.Cm(0.49990004301071167R))
        Me.TextBox217.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox217.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox217.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox217.Value = "= Fields.MoradaAgrupamento"
        '
        'TextBox216
        '
        Me.TextBox216.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(14.926070213317871R), Telerik.Reporting.Drawing.Unit.Cm(0.15489041805267334R))
        Me.TextBox216.Name = "TextBox216"
        Me.TextBox216.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(3.9890732765197754R), Telerik.Reporting.Drawing.Unit.Cm(0.29989930987358093R))
        Me.TextBox216.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox216.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox216.Value = "= Fields.NTeleEscola"
        '
        'TextBox215
        '
        Me.TextBox215.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(14.926072120666504R), Telerik.Reporting.Drawing.Unit.Cm(0.45498836040496826R))
        Me.TextBox215.Name = "TextBox215"
        Me.TextBox215.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(3.9991726875305176R), Telerik.Reporting.Drawing.Unit.Cm(0.29084357619285583R))
        Me.TextBox215.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox215.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox215.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox215.Value = "= Fields.NFaxEscola"
        '
        'TextBox214
        '
        Me.TextBox214.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(15.234512329101562R), Telerik.Reporting.Drawing.Unit.Cm(0.7460300326347351R))
        Me.TextBox214.Name = "TextBox214"
        Me.TextBox214.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(3.685122013092041R), Telerik.Reporting.Drawing.Unit.Cm(0.4999016523361206R))
        Me.TextBox214.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox214.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox214.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Top
        Me.TextBox214.Value = "= Fields.EmailEscola"
        '
        'TextBox213
        '
        Me.TextBox213.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(2.0154459476470947R), Telerik.Reporting.Drawing.Unit.Cm(0.7542132139205933R))
        Me.TextBox213.Name = "TextBox213"
        Me.TextBox213.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.5155253410339355R), Telerik.Reporting.Drawing.Unit.Cm(0.5012355446815491R))
        Me.TextBox213.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(7.0R)
        Me.TextBox213.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox213.Value = "= Fields.DataImpressao"
        '
        'TextBox64
        '
        Me.TextBox64.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(14.225871086120605R), Telerik.Reporting.Drawing.Unit.Cm(0.15479351580142975R))
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.7000003457069397R), Telerik.Reporting.Drawing.Unit.Cm(0.2998998463153839R))
        Me.TextBox64.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox64.Value = "Tel:"
        '
        'TextBox65
        '
        Me.TextBox65.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(14.225871086120605R), Telerik.Reporting.Drawing.Unit.Cm(0.45489147305488586R))
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.7000003457069397R), Telerik.Reporting.Drawing.Unit.Cm(0.29094260931015015R))
        Me.TextBox65.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox65.Value = "Fax:"
        '
        'TextBox66
        '
        Me.TextBox66.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(14.225871086120605R), Telerik.Reporting.Drawing.Unit.Cm(0.7460300326347351R))
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.0084408521652222R), Telerik.Reporting.Drawing.Unit.Cm(0.30645307898521423R))
        Me.TextBox66.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox66.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox66.Value = "Email:"
        '
        'TextBox63
        '
        Me.TextBox63.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(4.299999713897705R), Telerik.Reporting.Drawing.Unit.Cm(0.799800455570221R))
        Me.TextBox63.Name = "TextBox193"
        Me.TextBox63.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(0.8000001311302185R), Telerik.Reporting.Drawing.Unit.Cm(0.39999711513519287R))
        Me.TextBox63.Value = "Sim"
        '
        'TextBox38
        '
        Me.TextBox38.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.8002010583877563R), Telerik.Reporting.Drawing.Unit.Cm(2.500199317932129R))
        Me.TextBox38.Name = "TextBox192"
        Me.TextBox38.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(12.800000190734863R), Telerik.Reporting.Drawing.Unit.Cm(0.3998033106327057R))
        Me.TextBox38.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox38.Value = "Apresentou documentação comprovativa da qualidade de trabalhador estudante"
        '
        'RelatorioBRMRecorrente
        '
        Me.DataSource = Me.ObjectDataSource1
        Me.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.pageHeaderSection1, Me.detail, Me.pageFooterSection1})
        Me.Name = "RelatorioBRMRecorrente"
        Me.PageSettings.Margins = New Telerik.Reporting.Drawing.MarginsU(Telerik.Reporting.Drawing.Unit.Mm(10.0R), Telerik.Reporting.Drawing.Unit.Mm(10.0R), Telerik.Reporting.Drawing.Unit.Cm(0R), Telerik.Reporting.Drawing.Unit.Cm(0R))
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Style.BackgroundColor = System.Drawing.Color.White
        styleRule5.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.TypeSelector(GetType(Telerik.Reporting.TextItemBase)), New Telerik.Reporting.Drawing.TypeSelector(GetType(Telerik.Reporting.HtmlTextBox))})
        styleRule5.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(2.0R)
        styleRule5.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(2.0R)
        Me.StyleSheet.AddRange(New Telerik.Reporting.Drawing.StyleRule() {styleRule5})
        Me.Width = Telerik.Reporting.Drawing.Unit.Cm(19.0R)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
End Class
