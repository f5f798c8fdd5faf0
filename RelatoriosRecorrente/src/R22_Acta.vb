Imports Telerik.Reporting
Imports Telerik.Reporting.Drawing
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
''' <summary>
''' Sections print in this order: the report header with school, title, term, class and course,
''' shown on the first page only; the group header with the opening paragraph and the agenda
''' subreport; one detail block per subject; and the report footer with the deliberations subreport
''' and three signature lines. The page header and page footer surround these on each page.
''' </summary>
Public Class R22_Acta
    Inherits Telerik.Reporting.Report
    Public Class Construtor
        ''' <summary>
        ''' Only the opening paragraph uses Ano, as the year of the meeting; the header shows
        ''' AnoLetivo instead.
        ''' </summary>
        Public Property Ano As String
        Public Property AnoLetivo As String
        Public Property CargoDireccao As String
        Public Property HoraActa As String
        Public Property Mes As String
        Public Property NomeCurso As String
        Public Property Periodo As String
        Public Property PresidenteEscola As String
        Public Property Secretario As String
        Public Property Turma As String
        Public Property DiaDoMes As String
        ''' <summary>
        ''' Printed at the left of every page footer.
        ''' </summary>
        Public Property NomeMod As String = "R22"
    End Class

    ''' <summary>
    ''' Header values are written twice because the report header prints only on the first page. The
    ''' page header repeats them on later pages but has PrintOnFirstPage set to False. Both copies
    ''' must be kept in step.
    ''' </summary>
    Public Sub New(ByVal dados As Construtor, Optional ByVal comAssinaturaProf As Boolean = False)

        InitializeComponent()
        ' This runs after InitializeComponent, so the report's items already exist when the report
        ' is passed in.
        Utils.SetDadosComuns(Me)
        ' Placeholders {0} to {5} follow the argument order: day, month, year, time, chair,
        ' secretary. Reordering the arguments changes the sentence.
        Me.htmlOrdemTrabalhos.Value = "Aos {0} dias do mês de {1} do ano de {2}, pelas {3}, reuniu-se a Equipa Pedagógica, presidida por {4} e secretariada por {5}, com a seguinte ordem de trabalhos:".FormatWith(dados.DiaDoMes, dados.Mes, dados.Ano, dados.HoraActa, dados.PresidenteEscola, dados.Secretario)

        Me.txtNomeTurma.Value = dados.Turma
        Me.txtNomeTurma2.Value = dados.Turma
        Me.txtNomeCurso.Value = dados.NomeCurso
        Me.txtNomeCurso2.Value = dados.NomeCurso
        ' The result is the school year and the term joined by " - ". If both are empty, only " -
        ' " is printed.
        Me.txtAnoLetivoCorrentePeriodo.Value = "{0} - {1}".FormatWith(dados.AnoLetivo, dados.Periodo)
        Me.txtAnoLetivoCorrentePeriodo2.Value = "{0} - {1}".FormatWith(dados.AnoLetivo, dados.Periodo)
        ' In the footer this title goes under the "Visto em" date line and over the right-hand
        ' signature line. "Presidente da Reunião" and "Secretário(a)" label the other two lines.
        Me.txtCargoDireccao.Value = dados.CargoDireccao

        Me.txtNomeMod.Value = dados.NomeMod

        ' When set, the items discussed and the signature lines start on a new page instead of
        ' following the subject list.
        If comAssinaturaProf Then
            ' ReportFooterSection1 has KeepTogether set to False, so a long deliberations list can
            ' still run on across later pages after this break.
            Me.ReportFooterSection1.PageBreak = PageBreak.Before
        End If
    End Sub

    ''' <summary>
    ''' One row per subject in the detail section. The property names must match the "=
    ''' Fields.Disciplina" and "= Fields.Docente" expressions in the layout.
    ''' </summary>
    Public Class Formula
        Public Property Disciplina As String
        Public Property Docente As String
    End Class

    ''' <summary>
    ''' Replaces the design-time ObjectDataSource. Each item prints one subject row, with a blank
    ''' space to initial.
    ''' </summary>
    Public Sub AddSource(ByVal items As IEnumerable(Of R22_Acta.Formula))
        Me.DataSource = items
    End Sub

    Public Sub AddSource(ByVal source As DataTable)
        ' The ToTypedList extension turns the table into Formula rows. The typed overload then
        ' assigns them, so a DataTable replaces DataSource exactly as a list does.
        Me.AddSource(source.ToTypedList(Of R22_Acta.Formula))
    End Sub

    ''' <summary>
    ''' Feeds the agenda subreport shown in the group header, below the opening paragraph.
    ''' </summary>
    Public Sub AddSourceToOrdemTrabalhos(ByVal source As IEnumerable(Of OrdemTrabalhos.Formula))
        ' OrdemTrabalhos1 is the document behind Sub_OrdemTrabalhos, through
        ' InstanceReportSource2. Rows given here appear inside this report rather than in a
        ' separate one.
        Me.OrdemTrabalhos1.AddSource(source)
    End Sub

    Public Sub AddSourceToOrdemTrabalhos(ByVal source As DataTable)
        ' Hands the table to the same subreport instance as the typed overload.
        Me.OrdemTrabalhos1.AddSource(source)
    End Sub

    ''' <summary>
    ''' Feeds the subreport in the report footer, placed above the signature lines.
    ''' </summary>
    Public Sub AddSourceToAssuntosDeliberados(source As IEnumerable(Of AssuntosTratadosDeliberados.Formula))
        ' AssuntosTratadosDeliberados1 is shown through InstanceReportSource3 in
        ' Sub_AssuntosTratadosDeliberados.
        Me.AssuntosTratadosDeliberados1.AddSource(source)
    End Sub

    Public Sub AddSourceToAssuntosDeliberados(source As DataTable)
        ' Hands the table to the same footer subreport instance as the typed overload.
        Me.AssuntosTratadosDeliberados1.AddSource(source)
    End Sub

    'NOTE: The following procedure is required by the telerik Reporting Designer
    'It can be modified using the telerik Reporting Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(R22_Acta))
        Dim InstanceReportSource2 As Telerik.Reporting.InstanceReportSource = New Telerik.Reporting.InstanceReportSource()
        Dim InstanceReportSource3 As Telerik.Reporting.InstanceReportSource = New Telerik.Reporting.InstanceReportSource()
        Dim group1 As Telerik.Reporting.Group = New Telerik.Reporting.Group()
        Dim StyleRule1 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule()
        Me.OrdemTrabalhos1 = New Relatorios.Recorrente.OrdemTrabalhos()
        Me.AssuntosTratadosDeliberados1 = New Relatorios.Recorrente.AssuntosTratadosDeliberados()
        Me.groupFooterSection = New Telerik.Reporting.GroupFooterSection()
        Me.groupHeaderSection = New Telerik.Reporting.GroupHeaderSection()
        Me.htmlOrdemTrabalhos = New Telerik.Reporting.HtmlTextBox()
        Me.Sub_OrdemTrabalhos = New Telerik.Reporting.SubReport()
        Me.Panel1 = New Telerik.Reporting.Panel()
        Me.TextBox2 = New Telerik.Reporting.TextBox()
        Me.txtNomeEscola = New Telerik.Reporting.TextBox()
        Me.Shape1 = New Telerik.Reporting.Shape()
        Me.Shape2 = New Telerik.Reporting.Shape()
        Me.TextBox1 = New Telerik.Reporting.TextBox()
        Me.txtAnoLetivoCorrentePeriodo = New Telerik.Reporting.TextBox()
        Me.txtNomeTurma = New Telerik.Reporting.TextBox()
        Me.TextBox29 = New Telerik.Reporting.TextBox()
        Me.txtNomeCurso = New Telerik.Reporting.TextBox()
        Me.detail = New Telerik.Reporting.DetailSection()
        Me.Panel2 = New Telerik.Reporting.Panel()
        Me.TextBox4 = New Telerik.Reporting.TextBox()
        Me.TextBox3 = New Telerik.Reporting.TextBox()
        Me.pageFooterSection1 = New Telerik.Reporting.PageFooterSection()
        Me.TextBox30 = New Telerik.Reporting.TextBox()
        Me.TextBox28 = New Telerik.Reporting.TextBox()
        Me.TextBox27 = New Telerik.Reporting.TextBox()
        Me.txtNomeMod = New Telerik.Reporting.TextBox()
        Me.TextBox7 = New Telerik.Reporting.TextBox()
        Me.txtCargoDireccao = New Telerik.Reporting.TextBox()
        Me.TextBox9 = New Telerik.Reporting.TextBox()
        Me.TextBox10 = New Telerik.Reporting.TextBox()
        Me.TextBox8 = New Telerik.Reporting.TextBox()
        Me.TextBox11 = New Telerik.Reporting.TextBox()
        Me.TextBox12 = New Telerik.Reporting.TextBox()
        Me.ReportHeaderSection1 = New Telerik.Reporting.ReportHeaderSection()
        Me.ReportFooterSection1 = New Telerik.Reporting.ReportFooterSection()
        Me.TextBox6 = New Telerik.Reporting.TextBox()
        Me.Sub_AssuntosTratadosDeliberados = New Telerik.Reporting.SubReport()
        Me.ObjectDataSource1 = New Telerik.Reporting.ObjectDataSource()
        Me.pageHeaderSection1 = New Telerik.Reporting.PageHeaderSection()
        Me.TextBox5 = New Telerik.Reporting.TextBox()
        Me.txtNomeTurma2 = New Telerik.Reporting.TextBox()
        Me.txtAnoLetivoCorrentePeriodo2 = New Telerik.Reporting.TextBox()
        Me.TextBox15 = New Telerik.Reporting.TextBox()
        Me.txtNomeCurso2 = New Telerik.Reporting.TextBox()
        CType(Me.OrdemTrabalhos1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AssuntosTratadosDeliberados1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'OrdemTrabalhos1
        '
        Me.OrdemTrabalhos1.Name = "RelatorioParametroAvaliacao"
        '
        'AssuntosTratadosDeliberados1
        '
        Me.AssuntosTratadosDeliberados1.Name = "RelatorioParametroAvaliacao"
        '
        'groupFooterSection
        '
        Me.groupFooterSection.Height = Telerik.Reporting.Drawing.Unit.Cm(0R)
        Me.groupFooterSection.Name = "groupFooterSection"
        '
        'groupHeaderSection
        '
        Me.groupHeaderSection.Height = Telerik.Reporting.Drawing.Unit.Cm(1.7999999523162842R)
        Me.groupHeaderSection.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.htmlOrdemTrabalhos, Me.Sub_OrdemTrabalhos})
        Me.groupHeaderSection.Name = "groupHeaderSection"
        '
        'htmlOrdemTrabalhos
        '
        Me.htmlOrdemTrabalhos.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0R), Telerik.Reporting.Drawing.Unit.Cm(0.2999994456768036R))
        Me.htmlOrdemTrabalhos.Name = "htmlOrdemTrabalhos"
        Me.htmlOrdemTrabalhos.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(18.999998092651367R), Telerik.Reporting.Drawing.Unit.Cm(0.5000001788139343R))
        Me.htmlOrdemTrabalhos.Value = ""
        '
        'Sub_OrdemTrabalhos
        '
        Me.Sub_OrdemTrabalhos.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0R), Telerik.Reporting.Drawing.Unit.Cm(1.199999451637268R))
        Me.Sub_OrdemTrabalhos.Name = "Sub_OrdemTrabalhos"
        InstanceReportSource2.ReportDocument = Me.OrdemTrabalhos1
        Me.Sub_OrdemTrabalhos.ReportSource = InstanceReportSource2
        Me.Sub_OrdemTrabalhos.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(19.0R), Telerik.Reporting.Drawing.Unit.Cm(0.6000005006790161R))
        '
        'Panel1
        '
        Me.Panel1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox2})
        Me.Panel1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.9999998807907104R), Telerik.Reporting.Drawing.Unit.Cm(0.19999960064888R))
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(17.000001907348633R), Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R))
        Me.Panel1.Style.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Panel1.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.Panel1.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.None
        Me.Panel1.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        '
        'TextBox2
        '
        Me.TextBox2.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.2000001072883606R), Telerik.Reporting.Drawing.Unit.Cm(0R))
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(16.79990005493164R), Telerik.Reporting.Drawing.Unit.Cm(0.6000000834465027R))
        Me.TextBox2.Style.Color = System.Drawing.Color.Navy
        Me.TextBox2.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(9.0R)
        Me.TextBox2.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox2.Value = "= Fields.Disciplina"
        '
        'txtNomeEscola
        '
        Me.txtNomeEscola.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(-8.213747390573012E-12R), Telerik.Reporting.Drawing.Unit.Cm(2.102719331986691E-09R))
        Me.txtNomeEscola.Name = "txtNomeEscola"
        Me.txtNomeEscola.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(18.999799728393555R), Telerik.Reporting.Drawing.Unit.Cm(0.39999979734420776R))
        Me.txtNomeEscola.Style.Color = System.Drawing.Color.Navy
        Me.txtNomeEscola.Style.Font.Bold = True
        Me.txtNomeEscola.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(10.0R)
        Me.txtNomeEscola.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtNomeEscola.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtNomeEscola.Value = ""
        '
        'Shape1
        '
        Me.Shape1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(-8.213747390573012E-12R), Telerik.Reporting.Drawing.Unit.Cm(0.47624996304512024R))
        Me.Shape1.Name = "Shape1"
        Me.Shape1.ShapeType = New Telerik.Reporting.Drawing.Shapes.LineShape(Telerik.Reporting.Drawing.Shapes.LineDirection.EW)
        Me.Shape1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(19.0R), Telerik.Reporting.Drawing.Unit.Cm(0.13229165971279144R))
        Me.Shape1.Style.BackgroundColor = System.Drawing.Color.Navy
        Me.Shape1.Style.BorderColor.Default = System.Drawing.Color.Blue
        Me.Shape1.Style.Color = System.Drawing.Color.Green
        Me.Shape1.Style.LineWidth = Telerik.Reporting.Drawing.Unit.Point(1.5R)
        '
        'Shape2
        '
        Me.Shape2.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(-8.213747390573012E-12R), Telerik.Reporting.Drawing.Unit.Cm(0.6085416078567505R))
        Me.Shape2.Name = "Shape2"
        Me.Shape2.ShapeType = New Telerik.Reporting.Drawing.Shapes.LineShape(Telerik.Reporting.Drawing.Shapes.LineDirection.EW)
        Me.Shape2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(19.0R), Telerik.Reporting.Drawing.Unit.Cm(0.13229165971279144R))
        Me.Shape2.Style.BackgroundColor = System.Drawing.Color.Silver
        Me.Shape2.Style.BorderColor.Default = System.Drawing.Color.Blue
        Me.Shape2.Style.Color = System.Drawing.Color.Navy
        Me.Shape2.Style.LineWidth = Telerik.Reporting.Drawing.Unit.Point(1.0R)
        '
        'TextBox1
        '
        Me.TextBox1.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(4.000000476837158R), Telerik.Reporting.Drawing.Unit.Cm(1.0999999046325684R))
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(11.0R), Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R))
        Me.TextBox1.Style.Color = System.Drawing.Color.Gray
        Me.TextBox1.Style.Font.Bold = True
        Me.TextBox1.Style.Font.Name = "Tahoma"
        Me.TextBox1.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(10.0R)
        Me.TextBox1.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox1.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox1.Value = "Ata da Reunião da Equipa Pedagógica"
        '
        'txtAnoLetivoCorrentePeriodo
        '
        Me.txtAnoLetivoCorrentePeriodo.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(-8.213747390573012E-12R), Telerik.Reporting.Drawing.Unit.Cm(1.0999999046325684R))
        Me.txtAnoLetivoCorrentePeriodo.Name = "txtAnoLetivoCorrentePeriodo"
        Me.txtAnoLetivoCorrentePeriodo.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.0R), Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R))
        Me.txtAnoLetivoCorrentePeriodo.Style.Font.Name = "Tahoma"
        Me.txtAnoLetivoCorrentePeriodo.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtAnoLetivoCorrentePeriodo.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtAnoLetivoCorrentePeriodo.Value = ""
        '
        'txtNomeTurma
        '
        Me.txtNomeTurma.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(16.596757888793945R), Telerik.Reporting.Drawing.Unit.Cm(1.104000449180603R))
        Me.txtNomeTurma.Name = "txtNomeTurma"
        Me.txtNomeTurma.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.3033437728881836R), Telerik.Reporting.Drawing.Unit.Cm(0.6000000834465027R))
        Me.txtNomeTurma.Style.Color = System.Drawing.Color.Navy
        Me.txtNomeTurma.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(9.0R)
        Me.txtNomeTurma.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        '
        'TextBox29
        '
        Me.TextBox29.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(15.300299644470215R), Telerik.Reporting.Drawing.Unit.Cm(1.104000449180603R))
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.296257495880127R), Telerik.Reporting.Drawing.Unit.Cm(0.6000001430511475R))
        Me.TextBox29.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(9.0R)
        Me.TextBox29.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox29.Value = "Turma:"
        '
        'txtNomeCurso
        '
        Me.txtNomeCurso.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(-8.213747390573012E-12R), Telerik.Reporting.Drawing.Unit.Cm(1.8000000715255737R))
        Me.txtNomeCurso.Name = "txtNomeCurso"
        Me.txtNomeCurso.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(18.999698638916016R), Telerik.Reporting.Drawing.Unit.Cm(0.6000000834465027R))
        Me.txtNomeCurso.Style.Color = System.Drawing.Color.Gray
        Me.txtNomeCurso.Style.Font.Bold = False
        Me.txtNomeCurso.Style.Font.Name = "Tahoma"
        Me.txtNomeCurso.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(10.0R)
        Me.txtNomeCurso.Style.Font.Underline = True
        Me.txtNomeCurso.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtNomeCurso.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtNomeCurso.Value = ""
        '
        'detail
        '
        Me.detail.Height = Telerik.Reporting.Drawing.Unit.Inch(0.59055131673812866R)
        Me.detail.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.Panel1, Me.Panel2})
        Me.detail.Name = "detail"
        '
        'Panel2
        '
        Me.Panel2.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox4, Me.TextBox3})
        Me.Panel2.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.9999997615814209R), Telerik.Reporting.Drawing.Unit.Cm(0.7999996542930603R))
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(16.99989891052246R), Telerik.Reporting.Drawing.Unit.Cm(0.7000004649162292R))
        Me.Panel2.Style.BackgroundColor = System.Drawing.Color.Lavender
        Me.Panel2.Style.BorderColor.Bottom = System.Drawing.Color.Silver
        Me.Panel2.Style.BorderColor.Left = System.Drawing.Color.Silver
        Me.Panel2.Style.BorderColor.Right = System.Drawing.Color.Silver
        Me.Panel2.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.Panel2.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.Panel2.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        '
        'TextBox4
        '
        Me.TextBox4.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(8.60010051727295R), Telerik.Reporting.Drawing.Unit.Cm(0R))
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(8.39989948272705R), Telerik.Reporting.Drawing.Unit.Cm(0.6000000834465027R))
        Me.TextBox4.Style.BackgroundColor = System.Drawing.Color.White
        Me.TextBox4.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox4.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox4.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox4.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox4.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox4.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox4.Style.Font.Name = "Tahoma"
        Me.TextBox4.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox4.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox4.Value = "Rubrica:"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(9.992122068069875E-05R), Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R))
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(8.499899864196777R), Telerik.Reporting.Drawing.Unit.Cm(0.5996986627578735R))
        Me.TextBox3.Style.BackgroundColor = System.Drawing.Color.White
        Me.TextBox3.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox3.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox3.Style.BorderStyle.Left = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox3.Style.BorderStyle.Right = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox3.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox3.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox3.Style.Font.Name = "Tahoma"
        Me.TextBox3.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.TextBox3.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(20.0R)
        Me.TextBox3.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox3.Value = "= Fields.Docente"
        '
        'pageFooterSection1
        '
        Me.pageFooterSection1.Height = Telerik.Reporting.Drawing.Unit.Cm(1.1000005006790161R)
        Me.pageFooterSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox30, Me.TextBox28, Me.TextBox27, Me.txtNomeMod})
        Me.pageFooterSection1.Name = "pageFooterSection1"
        Me.pageFooterSection1.Style.BorderStyle.Top = Telerik.Reporting.Drawing.BorderType.Solid
        '
        'TextBox30
        '
        Me.TextBox30.Format = "{0:t}"
        Me.TextBox30.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(16.856510162353516R), Telerik.Reporting.Drawing.Unit.Cm(0.49999985098838806R))
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.143190383911133R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.TextBox30.Style.Font.Name = "Tahoma"
        Me.TextBox30.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox30.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox30.Value = "= Now()"
        '
        'TextBox28
        '
        Me.TextBox28.Format = "{0:d}"
        Me.TextBox28.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(16.856510162353516R), Telerik.Reporting.Drawing.Unit.Cm(0.04437398165464401R))
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.143190383911133R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.TextBox28.Style.Font.Name = "Tahoma"
        Me.TextBox28.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.TextBox28.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox28.Value = "= Now()"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(14.399325370788574R), Telerik.Reporting.Drawing.Unit.Cm(0.044576246291399R))
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.4569826126098633R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.TextBox27.Style.Font.Name = "Tahoma"
        Me.TextBox27.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox27.Value = "Impresso em:"
        '
        'txtNomeMod
        '
        Me.txtNomeMod.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0R), Telerik.Reporting.Drawing.Unit.Cm(0.04437398165464401R))
        Me.txtNomeMod.Name = "txtNomeMod"
        Me.txtNomeMod.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(6.599899768829346R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.txtNomeMod.Style.Font.Name = "Tahoma"
        Me.txtNomeMod.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtNomeMod.Value = ""
        '
        'TextBox7
        '
        Me.TextBox7.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(13.299899101257324R), Telerik.Reporting.Drawing.Unit.Cm(1.9999990463256836R))
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.699999809265137R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.TextBox7.Style.Font.Name = "Tahoma"
        Me.TextBox7.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox7.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox7.Value = "Visto em ___/___/______"
        '
        'txtCargoDireccao
        '
        Me.txtCargoDireccao.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(13.299899101257324R), Telerik.Reporting.Drawing.Unit.Cm(2.699899196624756R))
        Me.txtCargoDireccao.Name = "txtCargoDireccao"
        Me.txtCargoDireccao.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.699999809265137R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.txtCargoDireccao.Style.Font.Name = "Tahoma"
        Me.txtCargoDireccao.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtCargoDireccao.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtCargoDireccao.Value = ""
        '
        'TextBox9
        '
        Me.TextBox9.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(6.6999006271362305R), Telerik.Reporting.Drawing.Unit.Cm(2.699899196624756R))
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.699999809265137R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.TextBox9.Style.Font.Name = "Tahoma"
        Me.TextBox9.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox9.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox9.Value = "Secretário(a)"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0R), Telerik.Reporting.Drawing.Unit.Cm(2.699899196624756R))
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.699999809265137R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.TextBox10.Style.Font.Name = "Tahoma"
        Me.TextBox10.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox10.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox10.Value = "Presidente da Reunião"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0R), Telerik.Reporting.Drawing.Unit.Cm(3.2998993396759033R))
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.699999809265137R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.TextBox8.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox8.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox8.Style.Font.Name = "Tahoma"
        Me.TextBox8.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox8.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox8.Value = " "
        '
        'TextBox11
        '
        Me.TextBox11.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(6.6999006271362305R), Telerik.Reporting.Drawing.Unit.Cm(3.2998993396759033R))
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.699999809265137R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.TextBox11.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox11.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox11.Style.Font.Name = "Tahoma"
        Me.TextBox11.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox11.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox11.Value = " "
        '
        'TextBox12
        '
        Me.TextBox12.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(13.299899101257324R), Telerik.Reporting.Drawing.Unit.Cm(3.2998993396759033R))
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(5.699999809265137R), Telerik.Reporting.Drawing.Unit.Cm(0.4000000059604645R))
        Me.TextBox12.Style.BorderStyle.Bottom = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox12.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox12.Style.Font.Name = "Tahoma"
        Me.TextBox12.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox12.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox12.Value = " "
        '
        'ReportHeaderSection1
        '
        Me.ReportHeaderSection1.Height = Telerik.Reporting.Drawing.Unit.Cm(2.6000003814697266R)
        Me.ReportHeaderSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.Shape1, Me.Shape2, Me.txtNomeEscola, Me.txtNomeCurso, Me.txtAnoLetivoCorrentePeriodo, Me.txtNomeTurma, Me.TextBox29, Me.TextBox1})
        Me.ReportHeaderSection1.Name = "ReportHeaderSection1"
        '
        'ReportFooterSection1
        '
        Me.ReportFooterSection1.Height = Telerik.Reporting.Drawing.Unit.Cm(3.7999987602233887R)
        Me.ReportFooterSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox6, Me.Sub_AssuntosTratadosDeliberados, Me.TextBox10, Me.txtCargoDireccao, Me.TextBox9, Me.TextBox7, Me.TextBox8, Me.TextBox11, Me.TextBox12})
        Me.ReportFooterSection1.KeepTogether = False
        Me.ReportFooterSection1.Name = "ReportFooterSection1"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R), Telerik.Reporting.Drawing.Unit.Cm(0.39979875087738037R))
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(18.99989891052246R), Telerik.Reporting.Drawing.Unit.Cm(0.4997994899749756R))
        Me.TextBox6.Style.BorderColor.Default = System.Drawing.Color.Silver
        Me.TextBox6.Style.BorderStyle.Default = Telerik.Reporting.Drawing.BorderType.Solid
        Me.TextBox6.Style.BorderWidth.Default = Telerik.Reporting.Drawing.Unit.Point(0.5R)
        Me.TextBox6.Style.Color = System.Drawing.Color.Navy
        Me.TextBox6.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(9.0R)
        Me.TextBox6.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox6.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox6.Value = "ASSUNTOS TRATADOS E DELIBERADOS"
        '
        'Sub_AssuntosTratadosDeliberados
        '
        Me.Sub_AssuntosTratadosDeliberados.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0.00010012308484874666R), Telerik.Reporting.Drawing.Unit.Cm(1.0997987985610962R))
        Me.Sub_AssuntosTratadosDeliberados.Name = "Sub_AssuntosTratadosDeliberados"
        InstanceReportSource3.ReportDocument = Me.AssuntosTratadosDeliberados1
        Me.Sub_AssuntosTratadosDeliberados.ReportSource = InstanceReportSource3
        Me.Sub_AssuntosTratadosDeliberados.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(18.99989891052246R), Telerik.Reporting.Drawing.Unit.Cm(0.599999725818634R))
        '
        'ObjectDataSource1
        '
        Me.ObjectDataSource1.DataSource = GetType(Relatorios.Recorrente.R22_Acta.Formula)
        Me.ObjectDataSource1.Name = "ObjectDataSource1"
        '
        'pageHeaderSection1
        '
        Me.pageHeaderSection1.Height = Telerik.Reporting.Drawing.Unit.Cm(1.7000001668930054R)
        Me.pageHeaderSection1.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.TextBox5, Me.txtNomeTurma2, Me.txtAnoLetivoCorrentePeriodo2, Me.TextBox15, Me.txtNomeCurso2})
        Me.pageHeaderSection1.Name = "pageHeaderSection1"
        Me.pageHeaderSection1.PrintOnFirstPage = False
        '
        'TextBox5
        '
        Me.TextBox5.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(15.300299644470215R), Telerik.Reporting.Drawing.Unit.Cm(0.2999999523162842R))
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(1.296257495880127R), Telerik.Reporting.Drawing.Unit.Cm(0.6000001430511475R))
        Me.TextBox5.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(9.0R)
        Me.TextBox5.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox5.Value = "Turma:"
        '
        'txtNomeTurma2
        '
        Me.txtNomeTurma2.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(16.596757888793945R), Telerik.Reporting.Drawing.Unit.Cm(0.2999999523162842R))
        Me.txtNomeTurma2.Name = "txtNomeTurma2"
        Me.txtNomeTurma2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(2.3033437728881836R), Telerik.Reporting.Drawing.Unit.Cm(0.6000000834465027R))
        Me.txtNomeTurma2.Style.Color = System.Drawing.Color.Navy
        Me.txtNomeTurma2.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(9.0R)
        Me.txtNomeTurma2.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        '
        'txtAnoLetivoCorrentePeriodo2
        '
        Me.txtAnoLetivoCorrentePeriodo2.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0R), Telerik.Reporting.Drawing.Unit.Cm(0.2999999523162842R))
        Me.txtAnoLetivoCorrentePeriodo2.Name = "txtAnoLetivoCorrentePeriodo2"
        Me.txtAnoLetivoCorrentePeriodo2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(4.0R), Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R))
        Me.txtAnoLetivoCorrentePeriodo2.Style.Font.Name = "Tahoma"
        Me.txtAnoLetivoCorrentePeriodo2.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(8.0R)
        Me.txtAnoLetivoCorrentePeriodo2.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtAnoLetivoCorrentePeriodo2.Value = ""
        '
        'TextBox15
        '
        Me.TextBox15.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(4.000200271606445R), Telerik.Reporting.Drawing.Unit.Cm(0.2999999523162842R))
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(11.0R), Telerik.Reporting.Drawing.Unit.Cm(0.6000000238418579R))
        Me.TextBox15.Style.Color = System.Drawing.Color.Gray
        Me.TextBox15.Style.Font.Bold = True
        Me.TextBox15.Style.Font.Name = "Tahoma"
        Me.TextBox15.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(10.0R)
        Me.TextBox15.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.TextBox15.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.TextBox15.Value = "Ata da Reunião da Equipa Pedagógica"
        '
        'txtNomeCurso2
        '
        Me.txtNomeCurso2.Location = New Telerik.Reporting.Drawing.PointU(Telerik.Reporting.Drawing.Unit.Cm(0R), Telerik.Reporting.Drawing.Unit.Cm(0.987916886806488R))
        Me.txtNomeCurso2.Name = "txtNomeCurso2"
        Me.txtNomeCurso2.Size = New Telerik.Reporting.Drawing.SizeU(Telerik.Reporting.Drawing.Unit.Cm(18.999698638916016R), Telerik.Reporting.Drawing.Unit.Cm(0.6000000834465027R))
        Me.txtNomeCurso2.Style.Color = System.Drawing.Color.Gray
        Me.txtNomeCurso2.Style.Font.Bold = False
        Me.txtNomeCurso2.Style.Font.Name = "Tahoma"
        Me.txtNomeCurso2.Style.Font.Size = Telerik.Reporting.Drawing.Unit.Point(10.0R)
        Me.txtNomeCurso2.Style.Font.Underline = True
        Me.txtNomeCurso2.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Center
        Me.txtNomeCurso2.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.txtNomeCurso2.Value = ""
        '
        'R22_Acta
        '
        Me.DataSource = Me.ObjectDataSource1
        group1.GroupFooter = Me.groupFooterSection
        group1.GroupHeader = Me.groupHeaderSection
        group1.Name = "group"
        Me.Groups.AddRange(New Telerik.Reporting.Group() {group1})
        Me.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.groupHeaderSection, Me.groupFooterSection, Me.pageHeaderSection1, Me.detail, Me.pageFooterSection1, Me.ReportHeaderSection1, Me.ReportFooterSection1})
        Me.Name = "R22_Acta"
        Me.PageSettings.Margins = New Telerik.Reporting.Drawing.MarginsU(Telerik.Reporting.Drawing.Unit.Mm(10.0R), Telerik.Reporting.Drawing.Unit.Mm(10.0R), Telerik.Reporting.Drawing.Unit.Mm(0R), Telerik.Reporting.Drawing.Unit.Mm(0R))
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        StyleRule1.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.TypeSelector(GetType(Telerik.Reporting.TextItemBase)), New Telerik.Reporting.Drawing.TypeSelector(GetType(Telerik.Reporting.HtmlTextBox))})
        StyleRule1.Style.Padding.Left = Telerik.Reporting.Drawing.Unit.Point(2.0R)
        StyleRule1.Style.Padding.Right = Telerik.Reporting.Drawing.Unit.Point(2.0R)
        Me.StyleSheet.AddRange(New Telerik.Reporting.Drawing.StyleRule() {StyleRule1})
        Me.Width = Telerik.Reporting.Drawing.Unit.Cm(19.0R)
        CType(Me.OrdemTrabalhos1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AssuntosTratadosDeliberados1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents detail As Telerik.Reporting.DetailSection
    Friend WithEvents pageFooterSection1 As Telerik.Reporting.PageFooterSection
    Private WithEvents txtNomeEscola As Telerik.Reporting.TextBox
    Friend WithEvents Shape1 As Telerik.Reporting.Shape
    Friend WithEvents Shape2 As Telerik.Reporting.Shape
    ''' <summary>
    ''' TextBox30 and TextBox28 both evaluate Now() when rendered. Their formats "{0:t}" and "{0:d}"
    ''' make one show the time and the other the date, under the "Impresso em:" label.
    ''' </summary>
    Friend WithEvents TextBox30 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox28 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox27 As Telerik.Reporting.TextBox
    Private WithEvents txtNomeMod As Telerik.Reporting.TextBox
    Friend WithEvents TextBox1 As Telerik.Reporting.TextBox
    Private WithEvents txtAnoLetivoCorrentePeriodo As Telerik.Reporting.TextBox
    Private WithEvents txtNomeTurma As Telerik.Reporting.TextBox
    Friend WithEvents TextBox29 As Telerik.Reporting.TextBox
    Private WithEvents txtNomeCurso As Telerik.Reporting.TextBox
    Friend WithEvents ReportHeaderSection1 As Telerik.Reporting.ReportHeaderSection
    Private WithEvents htmlOrdemTrabalhos As Telerik.Reporting.HtmlTextBox
    Private WithEvents Sub_OrdemTrabalhos As Telerik.Reporting.SubReport
    Friend WithEvents OrdemTrabalhos1 As Relatorios.Recorrente.OrdemTrabalhos
    Friend WithEvents Panel1 As Telerik.Reporting.Panel
    ''' <summary>
    ''' Bound to Fields.Docente, this box is indented by 20 points of left padding inside the detail
    ''' panel.
    ''' </summary>
    Private WithEvents TextBox3 As Telerik.Reporting.TextBox
    ''' <summary>
    ''' This box shows the "Rubrica:" label, with empty room beside it for the teacher to initial.
    ''' </summary>
    Private WithEvents TextBox4 As Telerik.Reporting.TextBox
    Private WithEvents TextBox2 As Telerik.Reporting.TextBox
    Friend WithEvents ReportFooterSection1 As Telerik.Reporting.ReportFooterSection
    ''' <summary>
    ''' This is the report's DataSource until AddSource replaces it. It only gives the designer the
    ''' Formula type for the field expressions.
    ''' </summary>
    Friend WithEvents ObjectDataSource1 As Telerik.Reporting.ObjectDataSource
    Private WithEvents TextBox6 As Telerik.Reporting.TextBox
    Private WithEvents Sub_AssuntosTratadosDeliberados As Telerik.Reporting.SubReport
    Friend WithEvents AssuntosTratadosDeliberados1 As Relatorios.Recorrente.AssuntosTratadosDeliberados
    Private WithEvents TextBox7 As Telerik.Reporting.TextBox
    Private WithEvents txtCargoDireccao As Telerik.Reporting.TextBox
    Private WithEvents TextBox9 As Telerik.Reporting.TextBox
    Private WithEvents TextBox10 As Telerik.Reporting.TextBox
    ''' <summary>
    ''' TextBox8, TextBox11 and TextBox12 hold a single space and show only their bottom border, so
    ''' they print as blank signature lines. They sit under the chair, secretary and direction
    ''' labels.
    ''' </summary>
    Private WithEvents TextBox8 As Telerik.Reporting.TextBox
    Private WithEvents TextBox11 As Telerik.Reporting.TextBox
    Private WithEvents TextBox12 As Telerik.Reporting.TextBox
    Friend WithEvents Panel2 As Telerik.Reporting.Panel
    Friend WithEvents groupHeaderSection As Telerik.Reporting.GroupHeaderSection
    Friend WithEvents groupFooterSection As Telerik.Reporting.GroupFooterSection
    Friend WithEvents pageHeaderSection1 As Telerik.Reporting.PageHeaderSection
    Friend WithEvents TextBox5 As Telerik.Reporting.TextBox
    ''' <summary>
    ''' Page header copies of the header boxes. The constructor fills them with the same values as
    ''' their first-page counterparts.
    ''' </summary>
    Private WithEvents txtNomeTurma2 As Telerik.Reporting.TextBox
    Private WithEvents txtAnoLetivoCorrentePeriodo2 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox15 As Telerik.Reporting.TextBox
    Private WithEvents txtNomeCurso2 As Telerik.Reporting.TextBox
End Class
