' Builds a landscape A3 map of absences and corrective measures for the selected class over a
' chosen date range, with one report per group of up to 15 subjects. The button checks for a class
' and opens a date-range picker prefilled with the school year, and the picker's PodeImprimir
' event calls ImprimeMapa. That method lists the class's subjects and splits them into groups of
' 15. For each group it queries the rows and fills a Crystal report with subject names, total
' lesson times and the 10% and 7% thresholds. Each report is exported to a stream, and the streams
' are merged into one PDF download at the end.
Imports System.IO
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Reporting


Public Class R10
    Inherits UserControlBase
    Implements IAmReportButton

    Private ServicoTurma As New RecorrenteService.Services.TurmaService
    Private ServicoImpressoes As New RecorrenteService.Services.ImpressoesServicesNew
    Private ServicoCurso As New RecorrenteService.Services.CursoServiceNew

    Private Sub btP071_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRpt.Click
        If ReportingHelper.Reporting_FK_Turma = 0 Then
            MyMsg.W("Não indicou a Turma.")
            Exit Sub
        Else
            Dim F As New EscolherIntervaloDatas
            ' The default range runs from 1 September of AnoLectivoInteiro to 31 August of the
            ' following year, built as day-month-year strings.
            F.PopulateForm(Utils.CDateMinha("01-09-" & UserHelper.AnoLectivoInteiro), Utils.CDateMinha("31-08-" & UserHelper.AnoLectivoInteiro + 1),
                           False, False)
            AddHandler F.PodeImprimir, AddressOf ImprimeMapa
            F.ShowDialog()
        End If
    End Sub


    Private Sub ImprimeMapa(DataDe As Date, DataAte As Date)
        Me.Cursor = Cursors.WaitCursor

        'id e nome da turma
        Dim IDTurma As Integer = ReportingHelper.Reporting_FK_Turma
        Dim NomeTurma As String = ReportingHelper.Reporting_Nome_Turma


        Dim ListaPDFs As New List(Of System.IO.Stream)

        Dim ListaDisciplinas As New List(Of String)

        For Each R As RecorrenteService.DALDTOs.DTODisciplinasDaTurma In ServicoImpressoes.DaListaDisciplinasEmUsoTurma(IDTurma, False)
            ' Each subject is packed as ID#name#component so that it can be split on # when the
            ' report fields are filled.
            ListaDisciplinas.Add(R.FK_Disciplina & "#" & R.NomeDisciplina & "#" & R.FK_Componente)
        Next

        ' Visual Basic evaluates the For bound only once, so reducing MaxIn inside the loop does
        ' not shorten it, and MaxIn+1 keeps track of how many subjects remain. With 20 subjects,
        ' I=0 takes 15 and leaves MaxIn at 4, then I=15 takes the last 5. With no subjects MaxIn
        ' is -1 and the loop never runs.
        Dim MaxIn As Integer = ListaDisciplinas.Count - 1

        For I = 0 To MaxIn Step 15
            Dim ListaTemp As List(Of String) = ListaDisciplinas.GetRange(I, Enumerable.Min(New Integer() {15, MaxIn + 1}))

            If ListaTemp.Count = 0 Then
                Exit For
            Else

                MaxIn -= ListaTemp.Count

            End If

            ' Pads the group with placeholder entries that split into ID 0 and an empty name, so
            ' the field loop below can always read indices 0 to 14.
            For DX = ListaTemp.Count To 15
                ListaTemp.Add("0##0")
            Next


            'obter os dados para impressao

            Dim dt = ServicoImpressoes.ImprimirMapa071(UserHelper.IDDaEscola, ListaTemp, IDTurma, DataDe.ToShortDateString, DataAte.ToShortDateString)

            ' A page with no rows is skipped, and the other pages are still exported and sent.
            If dt.Rows.Count = 0 Then
                Continue For
            End If

            ' The course name is looked up again for every group that has rows.
            Dim NomeCurso As String = ServicoCurso.DaCursoDaTurma(IDTurma).Nome

            Using myReportDocument As New Reports.R10_MapaFaltasMedidasCorrectivas

                With myReportDocument

                    .PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA3
                    .PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape

                    .Database.Tables(0).SetDataSource(dt)

                    'Passo o logotipo da escola
                    .Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)

                    .Subreports(1).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)

                    'passar os parametros nas formulas
                    .Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text = "'" & Utils.FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"   'nome da escola
                    .Subreports(0).DataDefinition.FormulaFields("NomeCurso").Text = "'" & Utils.FazTexto(NomeCurso) & "'" 'nome do curso que está no subreport
                    .DataDefinition.FormulaFields("NomeTurma").Text = "'" & Utils.FazTexto(NomeTurma) & "'" 'nome da turma

                    .DataDefinition.FormulaFields("AnoLectivo").Text = "'" & UserHelper.AnoLectivoTexto & "'" 'ano lectivo
                    .DataDefinition.FormulaFields("DataDeXaY").Text = "'" & "de " & DataDe.ToShortDateString & " até " & DataAte.ToShortDateString & "'" 'intervalo de dataas


                    ' Column n gets Disc n, TTempos_n and the two percentage fields; placeholder
                    ' columns get an empty name and a total looked up for ID 0.
                    For T As Integer = 0 To 14
                        Dim Campos() = Split(ListaTemp.Item(T), "#")
                        .DataDefinition.FormulaFields("Disc" & (T + 1) & "").Text = "'" & Utils.FazTexto(Campos(1)) & "'"

                        Dim TT As Double = ServicoCurso.DaTotalTemposDisciplinaTurma(IDTurma, Campos(0), UserHelper.ValorFormulaParaMinutosTempoLectivo,
                                                                                     UserHelper.ConfigTotalFaltasPorAnoLectivo, UserHelper.IDDaEscola)

                        ' The total is converted to text and any decimal comma is replaced by a
                        ' dot, so the value always shows a dot as its decimal separator.
                        .DataDefinition.FormulaFields("TTempos_" & (T + 1) & "").Text = "'" & Replace(TT, ",", ".") & "'"


                        ' Both thresholds round up. A total of 37 gives 3.7, so 4 at 10%, and
                        ' 2.59, so 3 at 7%.
                        Dim D10 As Integer = CInt(Math.Ceiling(CDec(TT) * 0.1D))
                        .DataDefinition.FormulaFields("10PorcentoFJFI_" & (T + 1) & "").Text = "'" & D10 & "'" '10% total

                        Dim D7 As Integer = CInt(Math.Ceiling(CDec(TT) * 0.07D))
                        .DataDefinition.FormulaFields("7PorcentoFI_" & (T + 1) & "").Text = "'" & D7 & "'" '7% total
                    Next

                    .Subreports(1).DataDefinition.FormulaFields("NomeMod").Text = "'Mod. " & btRpt.Text & "'"
                    .Subreports(1).DataDefinition.FormulaFields("EscolaLicenciada").Text = "'" & UserHelper.LicenciadoNosRelatorios & "'"
                    .Subreports(1).DataDefinition.FormulaFields("Empresa").Text = "'" & UserHelper.NomeEmpresaNosRelatorios & "'"
                    .Subreports(1).DataDefinition.FormulaFields("MostraLicenciamento").Text = UserHelper.MostraLicencaNosRelatorios & ""

                    ' Each group's export stream is collected, and the streams are merged only
                    ' after every group has been processed.
                    ListaPDFs.Add(.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat))

                End With
            End Using
        Next

        ' The list is empty when the class has no subjects or when the query returned no rows for
        ' every group.
        If ListaPDFs.Count = 0 Then
            Me.Cursor = Cursors.Default
            MyMsg.W("Não existem faltas para Imprimir.")
            Exit Sub
        End If

        ' Utils.JuntarVariosPDFsNumSo combines the collected streams into the single file that is
        ' sent to the browser.
        SendFile(Utils.JuntarVariosPDFsNumSo(Me, ListaPDFs), "Mapa_Faltas_Medidas_Correctivas.pdf", GalmelioMais.Core.Shared.DownloadContentType.PDF)
        Me.Cursor = Cursors.Default
    End Sub

    'Este é um botão de impressão de relatório
    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            Return ToolTip1.GetToolTip(Me.btRpt)

        End Get
    End Property

    Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return Me.btRpt.Text
        End Get
    End Property

    Private _pdf As Byte()

    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    Public Overloads Sub Print(send As Boolean) Implements IAmReportButton.Print
        ' Triggers the same click path, so the class check and the date picker still run.
        Me.btRpt.PerformClick()
    End Sub
End Class
