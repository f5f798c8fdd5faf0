' Produces a list of every student in the current school year together with their class, as one
' PDF download. The click handler shows a wait cursor around Imprime. Imprime fetches the rows in
' the order UserHelper.OrdemPautaAlfabetica selects, fills a Crystal report and its two subreports
' with school and licensing data, exports the report and sends the file. Print only simulates a
' click.
Imports RecorrenteService.DALDTOs
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Shared
Imports Faturacao
Imports RecorrenteService.Services
Imports TelsaTraDAL
Imports RecorrenteService

Public Class R12
    Inherits UserControlBase
    Implements IAmReportButton

    Dim ServicoImpressoes As New ImpressoesServicesNew
    Dim ServicoTurma As New TurmaService
    Private _pdf As Byte()
    Private Sub btRpt_Click(sender As Object, e As EventArgs) Handles btRpt.Click
        ' The cursor is restored after Imprime returns, including after its early exit when there
        ' is no data.
        Me.Cursor = Cursors.WaitCursor
        Imprime()
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub Imprime()


        Dim DT As DataTable = ServicoImpressoes.DaListaAlunosAnoLectivoComTurma(UserHelper.AnoLectivoInteiro, UserHelper.OrdemPautaAlfabetica)


        ' With no rows the user is warned, and no report is built or sent.
        If DT.Rows.Count = 0 Then
            MyMsg.W("Não existem dados a imprimir.")
            Exit Sub
        End If

        Using R As New Reports.R12_List_Alunos
            R.Database.Tables(0).SetDataSource(DT)
            ' Both subreports are bound to the same logo table.
            R.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            R.Subreports(1).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            R.Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text = "'" & Utils.FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"

            R.DataDefinition.FormulaFields("AnoLectivo").Text = "'" & UserHelper.AnoLectivoTexto & "'"

            ' The footer label is the button's text prefixed with "Mod.".
            R.Subreports(1).DataDefinition.FormulaFields("NomeMod").Text = "'Mod. " & btRpt.Text & "'"
            R.Subreports(1).DataDefinition.FormulaFields("EscolaLicenciada").Text = "'" & UserHelper.LicenciadoNosRelatorios & "'"
            R.Subreports(1).DataDefinition.FormulaFields("Empresa").Text = "'" & UserHelper.NomeEmpresaNosRelatorios & "'"
            ' The flag is inserted without quotes, so the formula receives True or False as a
            ' boolean value rather than a quoted string.
            R.Subreports(1).DataDefinition.FormulaFields("MostraLicenciamento").Text = CStr(UserHelper.MostraLicencaNosRelatorios)

            ' The export happens inside the Using block, so the PDF is produced before the report
            ' object is disposed.
            Dim S As IO.Stream = R.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat)
            SendFile(S, "Listagem_Alunos.pdf", DownloadContentType.Pdf)

        End Using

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
