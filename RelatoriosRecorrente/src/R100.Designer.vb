Partial Class R100
    Inherits Telerik.Reporting.Report

    Private Sub InitializeComponent()
        Dim StyleRule1 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule()
        Dim tbNotasGroup1 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tbNotasGroup2 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tbNotasGroup3 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tbNotasGroup4 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tbNotasGroup5 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tbNotasGroup6 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tbNotasGroup7 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tbNotasGroup8 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tbNotasGroup9 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tbNotasGroup10 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tbNotasGroup11 As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Dim tbNotasDetailGroup As Telerik.Reporting.TableGroup = New Telerik.Reporting.TableGroup()
        Me.pageHeaderSection1 = New Telerik.Reporting.PageHeaderSection()
        Me.detail = New Telerik.Reporting.DetailSection()
        Me.reportFooterSection1 = New Telerik.Reporting.ReportFooterSection()
        Me.pbLogoEscola = New Telerik.Reporting.PictureBox()
        Me.txtNomeEscola = New Telerik.Reporting.TextBox()
        Me.txtTitulo = New Telerik.Reporting.TextBox()
        Me.txtDisciplina = New Telerik.Reporting.TextBox()
        Me.txtModulos = New Telerik.Reporting.TextBox()
        Me.txtProvas = New Telerik.Reporting.TextBox()
        Me.tbNotasH1 = New Telerik.Reporting.TextBox()
        Me.tbNotasC1 = New Telerik.Reporting.TextBox()
        Me.tbNotasH2 = New Telerik.Reporting.TextBox()
        Me.tbNotasC2 = New Telerik.Reporting.TextBox()
        Me.tbNotasH3 = New Telerik.Reporting.TextBox()
        Me.tbNotasC3 = New Telerik.Reporting.TextBox()
        Me.tbNotasH4 = New Telerik.Reporting.TextBox()
        Me.tbNotasC4 = New Telerik.Reporting.TextBox()
        Me.tbNotasH5 = New Telerik.Reporting.TextBox()
        Me.tbNotasC5 = New Telerik.Reporting.TextBox()
        Me.tbNotasH6 = New Telerik.Reporting.TextBox()
        Me.tbNotasC6 = New Telerik.Reporting.TextBox()
        Me.tbNotasH7 = New Telerik.Reporting.TextBox()
        Me.tbNotasC7 = New Telerik.Reporting.TextBox()
        Me.tbNotasH8 = New Telerik.Reporting.TextBox()
        Me.tbNotasC8 = New Telerik.Reporting.TextBox()
        Me.tbNotasH9 = New Telerik.Reporting.TextBox()
        Me.tbNotasC9 = New Telerik.Reporting.TextBox()
        Me.tbNotasH10 = New Telerik.Reporting.TextBox()
        Me.tbNotasC10 = New Telerik.Reporting.TextBox()
        Me.tbNotasH11 = New Telerik.Reporting.TextBox()
        Me.tbNotasC11 = New Telerik.Reporting.TextBox()
        Me.txtObservacoes = New Telerik.Reporting.TextBox()
        Me.txtConferido = New Telerik.Reporting.TextBox()
        Me.txtDataImpressao = New Telerik.Reporting.TextBox()
        Me.txtTipoOrgaoGestao = New Telerik.Reporting.TextBox()
        Me.txtNomeOrgaoGestao = New Telerik.Reporting.TextBox()
        Me.tbNotas = New Telerik.Reporting.Table()
        Me.ObjectDataSource1 = New Telerik.Reporting.ObjectDataSource()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'pageHeaderSection1
        '
        Me.pageHeaderSection1.Height = Telerik.Reporting.Drawing.Unit.Cm(4.0R)
        Me.pageHeaderSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.pbLogoEscola, Me.txtNomeEscola, Me.txtTitulo, Me.txtDisciplina, Me.txtModulos, Me.txtProvas})
        Me.pageHeaderSection1.Name = "pageHeaderSection1"
        '
        'detail
        '
        Me.detail.Height = Telerik.Reporting.Drawing.Unit.Cm(1.4R)
        Me.detail.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.tbNotas})
        Me.detail.Name = "detail"
        '
        'reportFooterSection1
        '
        Me.reportFooterSection1.Height = Telerik.Reporting.Drawing.Unit.Cm(3.4R)
        Me.reportFooterSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.txtObservacoes, Me.txtConferido, Me.txtDataImpressao, Me.txtTipoOrgaoGestao, Me.txtNomeOrgaoGestao})
        Me.reportFooterSection1.Name = "reportFooterSection1"
        Me.tbNotas.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.5R)))
        Me.tbNotas.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(5.0R)))
        Me.tbNotas.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.6R)))
        Me.tbNotas.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.3R)))
        Me.tbNotas.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.0R)))
        Me.tbNotas.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.1R)))
        Me.tbNotas.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.0R)))
        Me.tbNotas.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.1R)))
        Me.tbNotas.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(1.0R)))
        Me.tbNotas.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(2.0R)))
        Me.tbNotas.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(2.4R)))
        Me.tbNotas.Body.Rows.Add(New Telerik.Reporting.TableBodyRow(Telerik.Reporting.Drawing.Unit.Cm(0.5R)))
        Me.tbNotas.Body.SetCellContent(0, 0, Me.tbNotasC1)
        Me.tbNotas.Body.SetCellContent(0, 1, Me.tbNotasC2)
        Me.tbNotas.Body.SetCellContent(0, 2, Me.tbNotasC3)
        Me.tbNotas.Body.SetCellContent(0, 3, Me.tbNotasC4)
        Me.tbNotas.Body.SetCellContent(0, 4, Me.tbNotasC5)
        Me.tbNotas.Body.SetCellContent(0, 5, Me.tbNotasC6)
        Me.tbNotas.Body.SetCellContent(0, 6, Me.tbNotasC7)
        Me.tbNotas.Body.SetCellContent(0, 7, Me.tbNotasC8)
        Me.tbNotas.Body.SetCellContent(0, 8, Me.tbNotasC9)
        Me.tbNotas.Body.SetCellContent(0, 9, Me.tbNotasC10)
        Me.tbNotas.Body.SetCellContent(0, 10, Me.tbNotasC11)
        tbNotasGroup1.ReportItem = Me.tbNotasH1
        Me.tbNotas.ColumnGroups.Add(tbNotasGroup1)
        tbNotasGroup2.ReportItem = Me.tbNotasH2
        Me.tbNotas.ColumnGroups.Add(tbNotasGroup2)
        tbNotasGroup3.ReportItem = Me.tbNotasH3
        Me.tbNotas.ColumnGroups.Add(tbNotasGroup3)
        tbNotasGroup4.ReportItem = Me.tbNotasH4
        Me.tbNotas.ColumnGroups.Add(tbNotasGroup4)
        tbNotasGroup5.ReportItem = Me.tbNotasH5
        Me.tbNotas.ColumnGroups.Add(tbNotasGroup5)
        tbNotasGroup6.ReportItem = Me.tbNotasH6
        Me.tbNotas.ColumnGroups.Add(tbNotasGroup6)
        tbNotasGroup7.ReportItem = Me.tbNotasH7
        Me.tbNotas.ColumnGroups.Add(tbNotasGroup7)
        tbNotasGroup8.ReportItem = Me.tbNotasH8
        Me.tbNotas.ColumnGroups.Add(tbNotasGroup8)
        tbNotasGroup9.ReportItem = Me.tbNotasH9
        Me.tbNotas.ColumnGroups.Add(tbNotasGroup9)
        tbNotasGroup10.ReportItem = Me.tbNotasH10
        Me.tbNotas.ColumnGroups.Add(tbNotasGroup10)
        tbNotasGroup11.ReportItem = Me.tbNotasH11
        Me.tbNotas.ColumnGroups.Add(tbNotasGroup11)
        Me.tbNotas.Bindings.Add(New Telerik.Reporting.Binding("DataSource", "= Fields.TabelaNotas"))
        Me.tbNotas.ColumnHeadersPrintOnEveryPage = True
        Me.tbNotas.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.tbNotasC1, Me.tbNotasC2, Me.tbNotasC3, Me.tbNotasC4, Me.tbNotasC5, Me.tbNotasC6, Me.tbNotasC7, Me.tbNotasC8, Me.tbNotasC9, Me.tbNotasC10, Me.tbNotasC11, Me.tbNotasH1, Me.tbNotasH2, Me.tbNotasH3, Me.tbNotasH4, Me.tbNotasH5, Me.tbNotasH6, Me.tbNotasH7, Me.tbNotasH8, Me.tbNotasH9, Me.tbNotasH10, Me.tbNotasH11})
        Me.tbNotas.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(0.2R))
        Me.tbNotas.Name = "tbNotas"
        tbNotasDetailGroup.Groupings.Add(New Telerik.Reporting.Grouping(Nothing))
        tbNotasDetailGroup.Name = "detailTableGroup"
        Me.tbNotas.RowGroups.Add(tbNotasDetailGroup)
        Me.tbNotas.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(19.0R), Telerik.Reporting.Drawing.Unit.Cm(1.1R))
        '
        'pbLogoEscola
        '
        Me.pbLogoEscola.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(0.0R))
        Me.pbLogoEscola.Name = "pbLogoEscola"
        Me.pbLogoEscola.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(3.0R), Telerik.Reporting.Drawing.Unit.Cm(1.5R))
        Me.pbLogoEscola.Sizing = Telerik.Reporting.Drawing.ImageSizeMode.ScaleProportional
        Me.pbLogoEscola.Value = "= Fields.LogoEscola"
        '
        'txtNomeEscola
        '
        Me.txtNomeEscola.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(3.2R), Telerik.Reporting.Drawing.Unit.Cm(0.4R))
        Me.txtNomeEscola.Name = "txtNomeEscola"
        Me.txtNomeEscola.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(15.8R), Telerik.Reporting.Drawing.Unit.Cm(0.6R))
        Me.txtNomeEscola.Style.Font.Bold = True
        Me.txtNomeEscola.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(11.0R)
        Me.txtNomeEscola.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtNomeEscola.Value = "= Fields.NomeEscola"
        '
        'txtTitulo
        '
        Me.txtTitulo.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(1.6R))
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(19.0R), Telerik.Reporting.Drawing.Unit.Cm(0.7R))
        Me.txtTitulo.Style.Font.Bold = True
        Me.txtTitulo.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(12.0R)
        Me.txtTitulo.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtTitulo.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtTitulo.Value = "PAUTA DE AVALIAÇÃO"
        '
        'txtDisciplina
        '
        Me.txtDisciplina.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(2.4R))
        Me.txtDisciplina.Name = "txtDisciplina"
        Me.txtDisciplina.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(19.0R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.txtDisciplina.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(9.0R)
        Me.txtDisciplina.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDisciplina.Value = "Disciplina: {Fields.Disciplina}"
        '
        'txtModulos
        '
        Me.txtModulos.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(2.9R))
        Me.txtModulos.Name = "txtModulos"
        Me.txtModulos.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(19.0R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.txtModulos.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(9.0R)
        Me.txtModulos.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtModulos.Value = "Módulo(s): {Fields.Modulos}"
        '
        'txtProvas
        '
        Me.txtProvas.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(3.4R))
        Me.txtProvas.Name = "txtProvas"
        Me.txtProvas.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(19.0R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.txtProvas.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(9.0R)
        Me.txtProvas.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtProvas.Value = "Prova {Fields.TipoProva1}: {Fields.DataProva1}     Prova {Fields.TipoProva2}: {Fields.DataProva2}"
        '
        'tbNotasH1
        '
        Me.tbNotasH1.Name = "tbNotasH1"
        Me.tbNotasH1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.5R), Telerik.Reporting.Drawing.Unit.Cm(0.6R))
        Me.tbNotasH1.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasH1.Style.Font.Bold = True
        Me.tbNotasH1.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasH1.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.tbNotasH1.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasH1.Value = "Nº"
        '
        'tbNotasC1
        '
        Me.tbNotasC1.Name = "tbNotasC1"
        Me.tbNotasC1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.5R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.tbNotasC1.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasC1.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasC1.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasC1.Value = "= Fields.Nr"
        '
        'tbNotasH2
        '
        Me.tbNotasH2.Name = "tbNotasH2"
        Me.tbNotasH2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.0R), Telerik.Reporting.Drawing.Unit.Cm(0.6R))
        Me.tbNotasH2.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasH2.Style.Font.Bold = True
        Me.tbNotasH2.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasH2.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.tbNotasH2.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasH2.Value = "Nome"
        '
        'tbNotasC2
        '
        Me.tbNotasC2.Name = "tbNotasC2"
        Me.tbNotasC2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.0R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.tbNotasC2.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasC2.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasC2.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasC2.Value = "= Fields.Nome"
        '
        'tbNotasH3
        '
        Me.tbNotasH3.Name = "tbNotasH3"
        Me.tbNotasH3.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.6R), Telerik.Reporting.Drawing.Unit.Cm(0.6R))
        Me.tbNotasH3.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasH3.Style.Font.Bold = True
        Me.tbNotasH3.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasH3.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.tbNotasH3.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasH3.Value = "Turma"
        '
        'tbNotasC3
        '
        Me.tbNotasC3.Name = "tbNotasC3"
        Me.tbNotasC3.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.6R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.tbNotasC3.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasC3.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasC3.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasC3.Value = "= Fields.Turma"
        '
        'tbNotasH4
        '
        Me.tbNotasH4.Name = "tbNotasH4"
        Me.tbNotasH4.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.3R), Telerik.Reporting.Drawing.Unit.Cm(0.6R))
        Me.tbNotasH4.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasH4.Style.Font.Bold = True
        Me.tbNotasH4.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasH4.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.tbNotasH4.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasH4.Value = "Regime"
        '
        'tbNotasC4
        '
        Me.tbNotasC4.Name = "tbNotasC4"
        Me.tbNotasC4.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.3R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.tbNotasC4.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasC4.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasC4.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasC4.Value = "= Fields.TipoRegime"
        '
        'tbNotasH5
        '
        Me.tbNotasH5.Name = "tbNotasH5"
        Me.tbNotasH5.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.0R), Telerik.Reporting.Drawing.Unit.Cm(0.6R))
        Me.tbNotasH5.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasH5.Style.Font.Bold = True
        Me.tbNotasH5.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasH5.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.tbNotasH5.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasH5.Value = "Prova"
        '
        'tbNotasC5
        '
        Me.tbNotasC5.Name = "tbNotasC5"
        Me.tbNotasC5.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.0R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.tbNotasC5.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasC5.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasC5.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasC5.Value = "= Fields.TipoProva1"
        '
        'tbNotasH6
        '
        Me.tbNotasH6.Name = "tbNotasH6"
        Me.tbNotasH6.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1R), Telerik.Reporting.Drawing.Unit.Cm(0.6R))
        Me.tbNotasH6.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasH6.Style.Font.Bold = True
        Me.tbNotasH6.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasH6.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.tbNotasH6.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasH6.Value = "Nota"
        '
        'tbNotasC6
        '
        Me.tbNotasC6.Name = "tbNotasC6"
        Me.tbNotasC6.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.tbNotasC6.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasC6.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasC6.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasC6.Value = "= Fields.NotaProva1"
        '
        'tbNotasH7
        '
        Me.tbNotasH7.Name = "tbNotasH7"
        Me.tbNotasH7.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.0R), Telerik.Reporting.Drawing.Unit.Cm(0.6R))
        Me.tbNotasH7.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasH7.Style.Font.Bold = True
        Me.tbNotasH7.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasH7.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.tbNotasH7.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasH7.Value = "Prova"
        '
        'tbNotasC7
        '
        Me.tbNotasC7.Name = "tbNotasC7"
        Me.tbNotasC7.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.0R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.tbNotasC7.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasC7.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasC7.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasC7.Value = "= Fields.TipoProva2"
        '
        'tbNotasH8
        '
        Me.tbNotasH8.Name = "tbNotasH8"
        Me.tbNotasH8.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1R), Telerik.Reporting.Drawing.Unit.Cm(0.6R))
        Me.tbNotasH8.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasH8.Style.Font.Bold = True
        Me.tbNotasH8.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasH8.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.tbNotasH8.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasH8.Value = "Nota"
        '
        'tbNotasC8
        '
        Me.tbNotasC8.Name = "tbNotasC8"
        Me.tbNotasC8.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.1R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.tbNotasC8.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasC8.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasC8.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasC8.Value = "= Fields.NotaProva2"
        '
        'tbNotasH9
        '
        Me.tbNotasH9.Name = "tbNotasH9"
        Me.tbNotasH9.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.0R), Telerik.Reporting.Drawing.Unit.Cm(0.6R))
        Me.tbNotasH9.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasH9.Style.Font.Bold = True
        Me.tbNotasH9.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasH9.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.tbNotasH9.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasH9.Value = "CF"
        '
        'tbNotasC9
        '
        Me.tbNotasC9.Name = "tbNotasC9"
        Me.tbNotasC9.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.0R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.tbNotasC9.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasC9.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasC9.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasC9.Value = "= Fields.CFNota"
        '
        'tbNotasH10
        '
        Me.tbNotasH10.Name = "tbNotasH10"
        Me.tbNotasH10.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.0R), Telerik.Reporting.Drawing.Unit.Cm(0.6R))
        Me.tbNotasH10.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasH10.Style.Font.Bold = True
        Me.tbNotasH10.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasH10.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.tbNotasH10.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasH10.Value = "Por extenso"
        '
        'tbNotasC10
        '
        Me.tbNotasC10.Name = "tbNotasC10"
        Me.tbNotasC10.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.0R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.tbNotasC10.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasC10.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasC10.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasC10.Value = "= Fields.CFDescricao"
        '
        'tbNotasH11
        '
        Me.tbNotasH11.Name = "tbNotasH11"
        Me.tbNotasH11.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.4R), Telerik.Reporting.Drawing.Unit.Cm(0.6R))
        Me.tbNotasH11.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasH11.Style.Font.Bold = True
        Me.tbNotasH11.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasH11.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.tbNotasH11.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasH11.Value = "Situação Final"
        '
        'tbNotasC11
        '
        Me.tbNotasC11.Name = "tbNotasC11"
        Me.tbNotasC11.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.4R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.tbNotasC11.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.tbNotasC11.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.tbNotasC11.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.tbNotasC11.Value = "= Fields.SituacaoFinal"
        '
        'txtObservacoes
        '
        Me.txtObservacoes.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(0.2R))
        Me.txtObservacoes.Name = "txtObservacoes"
        Me.txtObservacoes.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(19.0R), Telerik.Reporting.Drawing.Unit.Cm(0.8R))
        Me.txtObservacoes.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(9.0R)
        Me.txtObservacoes.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtObservacoes.Value = "Observações: {Fields.Observacoes}"
        '
        'txtConferido
        '
        Me.txtConferido.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.0R), Telerik.Reporting.Drawing.Unit.Cm(1.1R))
        Me.txtConferido.Name = "txtConferido"
        Me.txtConferido.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(9.0R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.txtConferido.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(9.0R)
        Me.txtConferido.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtConferido.Value = "Conferido em {Fields.DataConferido}"
        '
        'txtDataImpressao
        '
        Me.txtDataImpressao.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(9.5R), Telerik.Reporting.Drawing.Unit.Cm(1.1R))
        Me.txtDataImpressao.Name = "txtDataImpressao"
        Me.txtDataImpressao.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(9.5R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.txtDataImpressao.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(9.0R)
        Me.txtDataImpressao.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtDataImpressao.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtDataImpressao.Value = "= Fields.DataImpressao"
        '
        'txtTipoOrgaoGestao
        '
        Me.txtTipoOrgaoGestao.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(9.5R), Telerik.Reporting.Drawing.Unit.Cm(1.8R))
        Me.txtTipoOrgaoGestao.Name = "txtTipoOrgaoGestao"
        Me.txtTipoOrgaoGestao.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(9.5R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.txtTipoOrgaoGestao.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(9.0R)
        Me.txtTipoOrgaoGestao.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtTipoOrgaoGestao.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtTipoOrgaoGestao.Value = "= Fields.TipoOrgaoGestao"
        '
        'txtNomeOrgaoGestao
        '
        Me.txtNomeOrgaoGestao.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(9.5R), Telerik.Reporting.Drawing.Unit.Cm(2.6R))
        Me.txtNomeOrgaoGestao.Name = "txtNomeOrgaoGestao"
        Me.txtNomeOrgaoGestao.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(9.5R), Telerik.Reporting.Drawing.Unit.Cm(0.5R))
        Me.txtNomeOrgaoGestao.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(9.0R)
        Me.txtNomeOrgaoGestao.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtNomeOrgaoGestao.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtNomeOrgaoGestao.Value = "= Fields.NomeOrgaoGestao"
        '
        'ObjectDataSource1
        '
        Me.ObjectDataSource1.DataSource = GetType(Global.Relatorios.Recorrente.R100.Formula)
        Me.ObjectDataSource1.Name = "ObjectDataSource1"
        '
        'R100
        '
        Me.DataSource = Me.ObjectDataSource1
        Me.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.pageHeaderSection1, Me.detail, Me.reportFooterSection1})
        Me.Name = "R100"
        Me.PageSettings.Landscape = False
        Me.PageSettings.Margins = New Telerik.Reporting.Drawing.MarginsU(Telerik.Reporting.Drawing.Unit.Mm(10R), Telerik.Reporting.Drawing.Unit.Mm(10R), Telerik.Reporting.Drawing.Unit.Mm(10R), Telerik.Reporting.Drawing.Unit.Mm(10R))
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        StyleRule1.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.TypeSelector(GetType(Telerik.Reporting.TextItemBase)), New Telerik.Reporting.Drawing.TypeSelector(GetType(Telerik.Reporting.HtmlTextBox))})
        StyleRule1.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(2R)
        StyleRule1.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(2R)
        Me.StyleSheet.AddRange(New Telerik.Reporting.Drawing.StyleRule() {StyleRule1})
        Me.Width = Telerik.Reporting.Drawing.Unit.Cm(19.0R)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
    Friend WithEvents pageHeaderSection1 As Telerik.Reporting.PageHeaderSection
    Friend WithEvents detail As Telerik.Reporting.DetailSection
    Friend WithEvents reportFooterSection1 As Telerik.Reporting.ReportFooterSection
    Friend WithEvents pbLogoEscola As Telerik.Reporting.PictureBox
    Friend WithEvents txtNomeEscola As Telerik.Reporting.TextBox
    Friend WithEvents txtTitulo As Telerik.Reporting.TextBox
    Friend WithEvents txtDisciplina As Telerik.Reporting.TextBox
    Friend WithEvents txtModulos As Telerik.Reporting.TextBox
    Friend WithEvents txtProvas As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasH1 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasC1 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasH2 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasC2 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasH3 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasC3 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasH4 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasC4 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasH5 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasC5 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasH6 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasC6 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasH7 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasC7 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasH8 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasC8 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasH9 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasC9 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasH10 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasC10 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasH11 As Telerik.Reporting.TextBox
    Friend WithEvents tbNotasC11 As Telerik.Reporting.TextBox
    Friend WithEvents txtObservacoes As Telerik.Reporting.TextBox
    Friend WithEvents txtConferido As Telerik.Reporting.TextBox
    Friend WithEvents txtDataImpressao As Telerik.Reporting.TextBox
    Friend WithEvents txtTipoOrgaoGestao As Telerik.Reporting.TextBox
    Friend WithEvents txtNomeOrgaoGestao As Telerik.Reporting.TextBox
    Friend WithEvents tbNotas As Telerik.Reporting.Table
    Friend WithEvents ObjectDataSource1 As Telerik.Reporting.ObjectDataSource
End Class
