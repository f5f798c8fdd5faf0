' Produces a PDF listing a class's unjustified absences per day for one chosen month. Clicking the
' button checks that a class is selected and opens a month picker, whose PodeImprimir event calls
' ImprimeMapa069. That method works out the calendar year, fetches the day list and rows from the
' services, fills a Crystal report and its two subreports, keeps the export in _pdf and sends it
' as a download. The class ID and name come from shared ReportingHelper state, and Print replays
' the same click path.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Reporting

Public Class R09
    Inherits UserControlBase
    Implements IAmReportButton

    Private ServicoUtil As New RecorrenteService.Services.UtilService
    Private ServicoImpressoes As New RecorrenteService.Services.ImpressoesServicesNew
    Private ServicoCurso As New RecorrenteService.Services.CursoServiceNew
    Private ServicoTurma As New RecorrenteService.Services.TurmaService

    Private Sub btP069_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRpt.Click
        ' A class ID of 0 means no class is selected, so the month picker is never opened.
        If ReportingHelper.Reporting_FK_Turma = 0 Then
            MyMsg.W("Não indicou a Turma.")
            Exit Sub
        Else
            Dim dtMeses As DataTable = ServicoUtil.DaTabelaMesesLectivos()

            Dim F As New EscolherMes
            F.PopulateForm(dtMeses)
            ' The handler is attached before ShowDialog so that the month the user picks reaches
            ' ImprimeMapa069 as its ID and display name.
            AddHandler F.PodeImprimir, AddressOf ImprimeMapa069
            F.ShowDialog()

        End If
    End Sub

    Private Sub ImprimeMapa069(IDMes As Integer, NomeMes As String)
        Dim DS As New DataSet
        Me.Cursor = Cursors.WaitCursor

        Dim IDTurma As Integer = ReportingHelper.Reporting_FK_Turma
        Dim NomeTurma As String = ReportingHelper.Reporting_Nome_Turma
        Dim MT As New TelsaTraDAL.DAL.Turma(IDTurma)
        Dim AnoLectivo As Integer = MT.AnoLectivo
        Dim Ano As Integer = 0

        ' Months 9 to 12 fall in the first calendar year of the school year and the others in the
        ' next one: with AnoLectivo A, IDMes 10 gives Ano A and IDMes 3 gives A+1.
        Select Case IDMes
            Case 9, 10, 11, 12
                Ano = AnoLectivo
            Case Else
                Ano = AnoLectivo + 1
        End Select

        'contruir a lista dos dias do MÊS SELECIONADO
        Dim ListaDias As List(Of String) = ServicoUtil.ConstroiListaDiasMes(IDMes, Ano)

        Dim dt = ServicoImpressoes.ImprimirMapa069(IDTurma, IDMes, ListaDias, Ano)

        If dt.Rows.Count = 0 Then
            ' The cursor is restored here because the early return skips the reset at the end of
            ' the method.
            Me.Cursor = Cursors.Default
            MyMsg.W("Não existem Alunos para imprimir.")
            Exit Sub
        End If

        Dim NomeCurso As String = ServicoCurso.DaCursoDaTurma(IDTurma).Nome

        Using myReportDocument As New Reports.R09_RelacaoFaltasInjustificadasPorDia

            With myReportDocument

                .Database.Tables(0).SetDataSource(dt)

                'Passo o logotipo da escola
                .Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)

                .Subreports(1).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)

                'passar os parametros nas formulas
                .Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text = "'" & Utils.FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"   'nome da escola
                .Subreports(0).DataDefinition.FormulaFields("NomeCurso").Text = "'" & Utils.FazTexto(NomeCurso) & "'" 'nome do curso que está no subreport
                ' Formula texts are wrapped in single quotes so Crystal reads them as string
                ' literals; MostraLicenciamento below is passed without quotes.
                .DataDefinition.FormulaFields("AnoLectivo").Text = "'" & UserHelper.AnoLectivoTexto & "'" 'ano lectivo
                .DataDefinition.FormulaFields("NomeTurma").Text = "'" & Utils.FazTexto(NomeTurma) & "'" 'nome da turma
                .DataDefinition.FormulaFields("Mes").Text = "'" & NomeMes & "'" 'nome do Mês
                'preencher as colunas dos dias
                Dim C As Integer
                ' Each day string fills Dia1, Dia2 and so on in order, so the report needs one Dia
                ' field for every entry that ConstroiListaDiasMes returns.
                For I As Integer = 0 To ListaDias.Count - 1
                    C = I + 1
                    .DataDefinition.FormulaFields("Dia" & C).Text = "'" & ListaDias.Item(I) & "'" 'dia da semana
                Next

                .Subreports(1).DataDefinition.FormulaFields("NomeMod").Text = "'Mod. " & btRpt.Text & "'"
                .Subreports(1).DataDefinition.FormulaFields("EscolaLicenciada").Text = "'" & UserHelper.LicenciadoNosRelatorios & "'"
                .Subreports(1).DataDefinition.FormulaFields("Empresa").Text = "'" & UserHelper.NomeEmpresaNosRelatorios & "'"
                .Subreports(1).DataDefinition.FormulaFields("MostraLicenciamento").Text = UserHelper.MostraLicencaNosRelatorios & ""


                ' The exported bytes stay in _pdf, so the PDF property returns the last generated
                ' report after the download has been sent.
                _pdf = .ExportToStream(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat).AsByteArray
                MyBase.SendFile(_pdf,
                              "Relacao_Faltas_Injustificadas.pdf", GalmelioMais.Core.Shared.DownloadContentType.PDF)
            End With
        End Using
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
    ''' <summary>
    ''' Returns Nothing until this control has generated a report.
    ''' </summary>
    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property
    Public Overloads Sub Print(send As Boolean) Implements IAmReportButton.Print
        ' Runs the same path as a user click, including the class check and the month picker.
        Me.btRpt.PerformClick()
    End Sub
End Class
