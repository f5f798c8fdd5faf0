Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Shared
Imports GalmelioMais.Core.Web

Partial Public Class R01
    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IAmReportButton

    ''' <summary>
    ''' Shared by PrintReport, which asks for the subject list, and Imprime, which asks for each
    ''' page's data table.
    ''' </summary>
    Private ServicoImpressoes As New RecorrenteService.Services.ImpressoesServicesNew

#Region "Imprimir Relação de Turma"

    Private Sub btP004_Click(sender As Object, e As EventArgs) Handles btRpt.Click
        ' The Yes callback prints with reduced names and the No callback with full names; both end
        ' in PrintReport.
        MyMsg.YN("Deseja imprimir com os nomes reduzidos?", AddressOf PrintNomeReduzido, AddressOf PrintNomeCompleto)
    End Sub

    Private Sub PrintNomeCompleto()
        PrintReport(False)
    End Sub

    Private Sub PrintNomeReduzido()
        PrintReport(True)
    End Sub

    Private ServicoTurma As New RecorrenteService.Services.TurmaService
    ''' <summary>
    ''' Splits the class's subjects into pages of 14 report columns, renders one PDF per page
    ''' through Imprime, merges them into _pdf and sends the result as a single download.
    ''' </summary>
    Private Sub PrintReport(nomeReduzido As Boolean)
        Dim IDTurma As Integer = ReportingHelper.Reporting_FK_Turma
        Dim NomeTurma As String = ServicoTurma.DaNomeDaTurma(IDTurma)
        Me.Cursor = Cursors.WaitCursor

        Dim ListaDisciplinas = ServicoImpressoes.DaListaDisciplinasEmUsoTurma(IDTurma, False)
        ' This is a ceiling division: 30 subjects give 30/14 ≈ 2.14, CInt gives 2, so the count
        ' becomes 3; for 22 subjects (≈ 1.57) CInt already rounds up to 2, so the fractional value
        ' stays and the loop bound rounds it to 2 when converted to Integer.
        Dim NoPaginas As Double = ListaDisciplinas.Count / 14
        If NoPaginas > CInt(NoPaginas) Then
            NoPaginas = CInt(NoPaginas) + 1
        End If

        If NoPaginas = 0 And ListaDisciplinas.Count > 0 Then
            NoPaginas = 1
        End If

        Dim ListaPdfs As New List(Of IO.Stream)

        For i As Integer = 1 To NoPaginas
            ' Takes the next 14 subjects, or fewer on the last page, from the front of the working
            ' list.
            Dim NovaLista = ListaDisciplinas.Take(Math.Min(14, ListaDisciplinas.Count)).ToList

            ' Removing the taken entries makes the next iteration start after them, so each
            ' subject lands on one page.
            ListaDisciplinas.RemoveAll(Function(x) NovaLista.Contains(x))
            ' Pads the page to exactly 14 entries with blank subjects; the last of 3 pages for 30
            ' subjects holds 2 real entries and 12 blanks.
            Dim nCounter As Integer = 14 - NovaLista.Count
            If nCounter > 0 Then
                For j = 1 To nCounter
                    NovaLista.Add(New RecorrenteService.DALDTOs.DTODisciplinasDaTurma(0, 0, 0, "", 0, 0, 0, 0, 0, "", 0))
                Next
            End If

            Dim ms = Imprime(NovaLista, NomeTurma, IDTurma, nomeReduzido)

            ' Only streams that were produced are merged; if none were, the user is warned and
            ' nothing is sent.
            If Not ms Is Nothing Then ListaPdfs.Add(ms)
        Next

        If ListaPdfs.Count = 0 Then
            MyMsg.W("Não existem dados a imprimir.")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The merged bytes are kept in _pdf so the PDF property can hand them to callers that
        ' print every report at once.
        _pdf = JuntarVariosPDFsNumSo(Me, ListaPdfs)
        SendFile(_pdf, "Relacao_Turma.pdf", DownloadContentType.Pdf)

        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Fills one page of the class report: the main table comes from the print service for this
    ''' page's subjects, subreport 0 gets the school and course names, and subreport 1 gets the
    ''' model code and licensing fields.
    ''' </summary>
    Private Function Imprime(ListaDisciplinas As List(Of RecorrenteService.DALDTOs.DTODisciplinasDaTurma), NomeTurma As String, IDTurma As Integer, nomeReduzido As Boolean) As IO.Stream
        Dim ms As IO.Stream = Nothing

        Dim dt As DataTable = ServicoImpressoes.ImprimirRelacaodeTurma2(ListaDisciplinas, IDTurma, UserHelper.NumPautaTurmaProcesso, UserHelper.OrdemPautaAlfabetica, nomeReduzido, UserHelper.AnoLectivoPeriodoActivo)
        Dim CursoServicos As New RecorrenteService.Services.CursoServiceNew
        Dim Curso As String = CursoServicos.DaCursoDaTurma(IDTurma).Nome
        Using rpt As New Reports.R01_RelacaoTurma

            rpt.Database.Tables(0).SetDataSource(dt)
            rpt.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            rpt.Subreports(1).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            rpt.Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text = "'" & FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"
            rpt.Subreports(0).DataDefinition.FormulaFields("NomeCurso").Text = "'" & FazTexto(Curso) & "'"
            rpt.DataDefinition.FormulaFields("NomeTurma").Text = "'" & FazTexto(NomeTurma) & "'"
            rpt.DataDefinition.FormulaFields("AnoLectivo").Text = "'" & UserHelper.AnoLectivoTexto & "'"

            ' Fills the fixed formulas Disc1 to Disc14 in list order; any position beyond the list
            ' gets an empty string.
            For i = 1 To 14
                If i <= ListaDisciplinas.Count Then
                    rpt.DataDefinition.FormulaFields("Disc" & i).Text = "'" & FazTexto(ListaDisciplinas(i - 1).NomeDisciplina) & "'"
                Else
                    rpt.DataDefinition.FormulaFields("Disc" & i).Text = "''"
                End If
            Next
            ' The model code is "Mod. " plus the button text, the same text NomeReduzidoRelatorio
            ' returns.
            rpt.Subreports(1).DataDefinition.FormulaFields("NomeMod").Text = "'Mod. " & btRpt.Text & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("EscolaLicenciada").Text = "'" & UserHelper.LicenciadoNosRelatorios & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("Empresa").Text = "'" & UserHelper.NomeEmpresaNosRelatorios & "'"
            ' Unlike the other values, this one is not quoted, so the report receives it as a raw
            ' formula value.
            rpt.Subreports(1).DataDefinition.FormulaFields("MostraLicenciamento").Text = UserHelper.MostraLicencaNosRelatorios & ""

            ms = rpt.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat)
        End Using
        Return ms
    End Function


#End Region


#Region "Propriedades implementadas para saber o nome deste relatório - para poder imprimir TODOS de uma só vez"

    ''' <summary>
    ''' The report's full name is whatever tooltip is set on the button.
    ''' </summary>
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

    Private _pdf As Byte()

    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    ''' <summary>
    ''' Replays the button click, so the same reduced-name prompt appears; _pdf is only filled after
    ''' that choice leads PrintReport to finish.
    ''' </summary>
    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        btRpt.PerformClick()
    End Sub

#End Region

End Class
