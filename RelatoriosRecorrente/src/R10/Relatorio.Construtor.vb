' Fills a report's text boxes once, in the constructor, from the properties of a Construtor
' object, and builds two HTML headings by joining those values with fixed markup text. Data
' binding is kept separate: SetToReport attaches a Formula object as the data source,
' independently of the values copied in the constructor.
Imports Telerik.Reporting
Imports Telerik.Reporting.Drawing
Imports Fast.Utils
Namespace R10
Partial Public Class Relatorio
    Inherits Telerik.Reporting.Report
    Private WithEvents txtNomeCurso As Telerik.Reporting.TextBox
    Private WithEvents TextBox1 As Telerik.Reporting.TextBox
    Private WithEvents txtAnoInicioFim As Telerik.Reporting.TextBox
    Private WithEvents pbLogoRodape As Telerik.Reporting.PictureBox
    Private WithEvents txtEscolaLicenciada As Telerik.Reporting.TextBox
    Private WithEvents txtEmpresa As Telerik.Reporting.TextBox
    Private WithEvents txtNomeMod As Telerik.Reporting.TextBox

    ''' <summary>
    ''' Every value below is read from d through the With block, so passing Nothing raises a
    ''' NullReferenceException at the first property read, after InitializeComponent and
    ''' SetDadosComuns have already run.
    ''' </summary>
    Public Sub New(ByVal d As Construtor)
        InitializeComponent()
        'passar os parâmetros
        Utils.SetDadosComuns(Me)
      
        With d
            ' Each property is copied one-to-one into the text box with the matching suffix. The
            ' four numbered groups each run from 1 to 15 in parallel, so adding a sixteenth entry
            ' means adding a property and a text box in every group.
            txtNomeCurso.Value = .NomeCurso
            txtAnoInicioFim.Value = .AnoInicioFim
            txtAnoLetivo.Value = .AnoLetivo
            txtNomeMod.Value = .NomeMod
            txtDisc1.Value = .Disc1
            txtDisc2.Value = .Disc2
            txtDisc3.Value = .Disc3
            txtDisc4.Value = .Disc4
            txtDisc5.Value = .Disc5
            txtDisc6.Value = .Disc6
            txtDisc7.Value = .Disc7
            txtDisc8.Value = .Disc8
            txtDisc9.Value = .Disc9
            txtDisc10.Value = .Disc10
            txtDisc11.Value = .Disc11
            txtDisc12.Value = .Disc12
            txtDisc13.Value = .Disc13
            txtDisc14.Value = .Disc14
            txtDisc15.Value = .Disc15
            txtDezPorCentoFJFI_1.Value = .DezPorCentoFJFI_1
            txtDezPorCentoFJFI_2.Value = .DezPorCentoFJFI_2
            txtDezPorCentoFJFI_3.Value = .DezPorCentoFJFI_3
            txtDezPorCentoFJFI_4.Value = .DezPorCentoFJFI_4
            txtDezPorCentoFJFI_5.Value = .DezPorCentoFJFI_5
            txtDezPorCentoFJFI_6.Value = .DezPorCentoFJFI_6
            txtDezPorCentoFJFI_7.Value = .DezPorCentoFJFI_7
            txtDezPorCentoFJFI_8.Value = .DezPorCentoFJFI_8
            txtDezPorCentoFJFI_9.Value = .DezPorCentoFJFI_9
            txtDezPorCentoFJFI_10.Value = .DezPorCentoFJFI_10
            txtDezPorCentoFJFI_11.Value = .DezPorCentoFJFI_11
            txtDezPorCentoFJFI_12.Value = .DezPorCentoFJFI_12
            txtDezPorCentoFJFI_13.Value = .DezPorCentoFJFI_13
            txtDezPorCentoFJFI_14.Value = .DezPorCentoFJFI_14
            txtDezPorCentoFJFI_15.Value = .DezPorCentoFJFI_15
            txtSetePorCentoFI_1.Value = .SetePorCentoFI_1
            txtSetePorCentoFI_2.Value = .SetePorCentoFI_2
            txtSetePorCentoFI_3.Value = .SetePorCentoFI_3
            txtSetePorCentoFI_4.Value = .SetePorCentoFI_4
            txtSetePorCentoFI_5.Value = .SetePorCentoFI_5
            txtSetePorCentoFI_6.Value = .SetePorCentoFI_6
            txtSetePorCentoFI_7.Value = .SetePorCentoFI_7
            txtSetePorCentoFI_8.Value = .SetePorCentoFI_8
            txtSetePorCentoFI_9.Value = .SetePorCentoFI_9
            txtSetePorCentoFI_10.Value = .SetePorCentoFI_10
            txtSetePorCentoFI_11.Value = .SetePorCentoFI_11
            txtSetePorCentoFI_12.Value = .SetePorCentoFI_12
            txtSetePorCentoFI_13.Value = .SetePorCentoFI_13
            txtSetePorCentoFI_14.Value = .SetePorCentoFI_14
            txtSetePorCentoFI_15.Value = .SetePorCentoFI_15
            txtTTempos1.Value = .TTempos1
            txtTTempos2.Value = .TTempos2
            txtTTempos3.Value = .TTempos3
            txtTTempos4.Value = .TTempos4
            txtTTempos5.Value = .TTempos5
            txtTTempos6.Value = .TTempos6
            txtTTempos7.Value = .TTempos7
            txtTTempos8.Value = .TTempos8
            txtTTempos9.Value = .TTempos9
            txtTTempos10.Value = .TTempos10
            txtTTempos11.Value = .TTempos11
            txtTTempos12.Value = .TTempos12
            txtTTempos13.Value = .TTempos13
            txtTTempos14.Value = .TTempos14
            txtTTempos15.Value = .TTempos15

            ' The date range is joined into the heading unchanged. For example, with DataDeXaY set
            ' to X the heading reads "Mapa de Faltas X - Medidas Correctivas", and the i element
            ' around the last two words renders them in italics.
            HtmlTextBox2.Value = "Mapa de Faltas " & .DataDeXaY & " -<i> Medidas Correctivas</i> "

            ' Chr(34) provides the double quotes around the style attribute value. Only the class
            ' name inside the span is shown in #000080, while the "Nome Turma: " label keeps the
            ' default text color.
            txtTurma.Value = "Nome Turma: " & "<span style=" & Chr(34) & "color:#000080" & Chr(34) & ">" & .NomeTurma & "</span>"

        End With
    End Sub

    Public Sub SetToReport(ByVal item As Formula)
        ' Assigning DataSource binds the report to the Formula object for data processing. The
        ' text-box values set in the constructor do not depend on this call.
        DataSource = item
    End Sub


End Class
End Namespace
