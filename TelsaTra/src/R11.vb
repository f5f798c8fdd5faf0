' Builds an absence report for the class set in ReportingHelper, over a date range the user picks,
' and sends it as one PDF. The button click checks that a class is set and opens
' EscolherIntervaloDatas pre-filled with the school year. The dialog's PodeImprimir event calls
' ImprimeMapa with the chosen dates. ImprimeMapa splits the class's subjects into blocks of
' twelve, renders one Crystal report per block, collects the exported streams and merges them into
' a single download. Print only simulates a click on the report button.
Imports RecorrenteService.DALDTOs
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Shared
Imports Faturacao
Imports TelsaTraDAL

Public Class R11
    Inherits UserControlBase
    Implements IAmReportButton

    Dim ServicoTurma As New RecorrenteService.Services.TurmaService
    Dim ServicoImpressoes As New RecorrenteService.Services.ImpressoesServicesNew
    Dim ServicoCurso As New RecorrenteService.Services.CursoServiceNew
    Private _pdf As Byte()
    Private Sub btRpt_Click(sender As Object, e As EventArgs) Handles btRpt.Click

        ' A zero class key means no class was chosen, so the date dialog is not opened.
        If ReportingHelper.Reporting_FK_Turma = 0 Then
            MyMsg.W("Não indicou a Turma.")
            Exit Sub
        End If


        Dim Escolher As New EscolherIntervaloDatas
        ' The range runs from 1 September of AnoLectivoInteiro to 31 August of the following year;
        ' + binds tighter than &, so the year is incremented as a number before it is appended to
        ' the text.
        Escolher.PopulateForm(Utils.CDateMinha("01-09-" & UserHelper.AnoLectivoInteiro), Utils.CDateMinha("31-08-" & UserHelper.AnoLectivoInteiro + 1), False, False)
        ' ImprimeMapa runs only when the dialog raises PodeImprimir, and it receives the chosen
        ' start and end dates.
        AddHandler Escolher.PodeImprimir, AddressOf ImprimeMapa
        Escolher.ShowDialog()


    End Sub

    Private Sub ImprimeMapa(DataDe As Date, DataAte As Date)
        ' The wait cursor is reset on both exits below: after the empty-data warning and after the
        ' download is sent.
        Me.Cursor = Cursors.WaitCursor
        Dim Fk_Turma As Integer = ReportingHelper.Reporting_FK_Turma
        Dim NomeTurma As String = ReportingHelper.Reporting_Nome_Turma

        Dim TodosStreams As New List(Of IO.Stream)

        ''
        '' Para cada doze disciplinas da turma que tenha registos de faltas
        ''


        Dim ListaDisciplinas As List(Of DTODisciplinasDaTurma) = ServicoImpressoes.DaListaDisciplinasEmUsoTurma(Fk_Turma, False)
        ' The upper bound is read once, so the loop runs once for each block of twelve in the
        ' original list, while each pass takes and removes the first twelve or fewer. With 15
        ' subjects, the first pass takes 12 and the second takes the remaining 3.
        For i As Integer = 0 To ListaDisciplinas.Count - 1 Step 12
            Dim DozeDisciplinas As List(Of DTODisciplinasDaTurma) = ListaDisciplinas.GetRange(0, {12, ListaDisciplinas.Count}.Min())
            If DozeDisciplinas.Count = 0 Then Exit For
            ListaDisciplinas.RemoveRange(0, {12, ListaDisciplinas.Count}.Min())

            ''
            '' Se tivermos menos de 12 disciplinas para imprimir, então preenchemos com 12
            ''
            If DozeDisciplinas.Count <> 12 Then
                ' The report has twelve subject columns, so a short block is padded with blank
                ' DTOs up to twelve; the 3-subject block above gets 9 blanks whose names print as
                ' empty.
                For i2 As Integer = DozeDisciplinas.Count To 11
                    DozeDisciplinas.Add(New DTODisciplinasDaTurma(0, 0, 0, "", 0, 0, 0, 0, 0, "", 0))
                Next
            End If

            ' Absence data is fetched once for each block, so each PDF holds only the figures for
            ' its own twelve columns.
            Dim DT As DataTable = ServicoImpressoes.DaListaFaltasAlunoTurma(DozeDisciplinas, Fk_Turma, DataDe, DataAte)
            Dim NomeCurso As String = ServicoCurso.DaCursoDaTurma(Fk_Turma).Nome
            Dim Turm As New TelsaTraDAL.DAL.Turma(Fk_Turma)
            Dim nomeano As String = "10º"
            ' Fk_Ano 15 maps to 11º and 16 maps to 12º; any other value keeps 10º.
            Select Case Turm.Fk_Ano
                Case 15
                    nomeano = "11º"
                Case 16
                    nomeano = "12º"
            End Select

            Using R As New Reports.R11_RelacaoFaltasPorTurma
                R.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
                ' Formula texts are wrapped in single quotes so that Crystal reads them as string
                ' literals.
                R.Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text = "'" & Utils.FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"
                R.Database.Tables(0).SetDataSource(DT)
                R.DataDefinition.FormulaFields("Escola").Text = "'" & Utils.FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"
                R.DataDefinition.FormulaFields("Turma").Text = "'" & Utils.FazTexto(Turm.Designacao) & "'"
                R.DataDefinition.FormulaFields("Ano").Text = "'" & nomeano & "'"
                R.DataDefinition.FormulaFields("DataInicio").Text = "'" & DataDe.ToShortDateString & "'"
                R.DataDefinition.FormulaFields("DataTermo").Text = "'" & DataAte.ToShortDateString & "'"
                R.DataDefinition.FormulaFields("OrgaoGestao").Text = "'" & UserHelper.EscolaNomeCargoOrgaoGestao & ":'"
                ' Disc1 to Disc12 follow the order of the block, with the padding at the end.
                For i3 As Integer = 1 To DozeDisciplinas.Count
                    R.DataDefinition.FormulaFields("Disc" & i3).Text = "'" & Utils.FazTexto(DozeDisciplinas(i3 - 1).NomeDisciplina) & "'"
                Next
                R.DataDefinition.FormulaFields("LocalidadeEscola").Text = "'" & Utils.FazTexto(UserHelper.EscolaConcelhoFreguesiaImprimir) & "'"

                R.Subreports(1).DataDefinition.FormulaFields("NomeMod").Text = "'" & btRpt.Text & "'"
                R.Subreports(1).DataDefinition.FormulaFields("MoradaEscola").Text = "'" & Utils.FazTexto(UserHelper.EscolaMoradaEscola & " - " & UserHelper.EscolaCodigoPostalEscola) & "'"
                R.Subreports(1).DataDefinition.FormulaFields("TelEscola").Text = "'" & UserHelper.EscolaTelefoneEscola & "'"
                R.Subreports(1).DataDefinition.FormulaFields("FaxEscola").Text = "'" & UserHelper.EscolaFaxEscola & "'"
                R.Subreports(1).DataDefinition.FormulaFields("EmailEscola").Text = "'" & UserHelper.EscolaEmailEscola & "'"

                ' One exported stream is added per block, and the merge below combines them in
                ' order.
                TodosStreams.Add(R.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat))
            End Using
        Next


        ' The list stays empty only when the class has no subjects in use, because the loop then
        ' never runs.
        If TodosStreams.Count = 0 Then
            Me.Cursor = Cursors.Default
            MyMsg.W("Não existem dados para imprimir.")
            Exit Sub
        End If


        ' All blocks are merged into one PDF and sent as a single download.
        SendFile(Utils.JuntarVariosPDFsNumSo(Me, TodosStreams), "Mapa_Faltas_Medidas_Correctivas.pdf", DownloadContentType.Pdf)
        Me.Cursor = Cursors.Default

    End Sub

    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            Return ToolTip1.GetToolTip(btRpt)
        End Get
    End Property

    Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return btRpt.Text
        End Get
    End Property

    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        btRpt.PerformClick()
    End Sub
End Class
