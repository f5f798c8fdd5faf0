' Prints a final evaluation sheet. Clicking btRpt opens a JConfiguraImpAvalicao dialog filled with
' the reporting turma and professor, and the dialog's EscolhaFeita event calls Imprime with the
' chosen discipline, module, date and two flags. Imprime maps the module to a period start date,
' loads the evaluation rows, fills one of two Crystal report classes, exports it to PDF and sends
' it as a download. The IAmReportButton members expose the button's tooltip and text as report
' names, and Print runs the same click path.
Imports GalmelioMais.Core
Imports GalmelioMais.Auxilio.Validate

Public Class R14
    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IAmReportButton


    Dim sImpressoes As New RecorrenteService.Services.ImpressoesServicesNew
    Dim ServicoTurma As New RecorrenteService.Services.TurmaService

    ''' <summary>
    ''' Each click creates a new dialog, so the handler is attached to that instance only.
    ''' ShowDialog blocks while the dialog is open, and Imprime runs when the dialog raises
    ''' EscolhaFeita.
    ''' </summary>
    Private Sub btRpt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRpt.Click
        Dim Form As New JConfiguraImpAvalicao
        Form.PopulateForm(ReportingHelper.Reporting_FK_Turma, ReportingHelper.Reporting_FK_Professor)
        AddHandler Form.EscolhaFeita, AddressOf Imprime
        Form.ShowDialog()
    End Sub

    Private Sub Imprime(idDisciplina As Integer, idMod As Integer, data As Date, nomeDisciplina As String, faltaDaTurma As Boolean, comFaltas As Boolean)
        Dim streams As New List(Of IO.Stream)

        ' The module number selects the period start. For example, idMod 5 falls in the 2, 5, 8
        ' case and uses the second period start. Any module outside 1 to 9 keeps the 1900-01-01
        ' default.
        Dim DataPeriodo As New Date(1900, 1, 1)
        Select Case idMod
            Case 1, 4, 7
                DataPeriodo = UserHelper.AnoLectivoInicio1Periodo
            Case 2, 5, 8
                DataPeriodo = UserHelper.AnoLectivoInicio2Periodo
            Case 3, 6, 9
                DataPeriodo = UserHelper.AnoLectivoInicio3Periodo
        End Select

        Dim idCurso As Integer = New RecorrenteService.Services.CursoService().DaIDCursoPelaTurma(ReportingHelper.Reporting_FK_Turma)
        Dim Curso As New TelsaTraDAL.DAL.Curso(idCurso)

        ' When faltaDaTurma is false, the query receives 0 instead of the reporting turma id.
        Dim idTurmaFalta As Integer = 0
        If faltaDaTurma Then
            idTurmaFalta = ReportingHelper.Reporting_FK_Turma
        End If

        Dim DT As DataTable = sImpressoes.ListaAvaliacoesParaImpresso(idDisciplina, idMod, data, DataPeriodo, idTurmaFalta)
        ' Stopping on an empty table also guards the Rows(0) read below, which would fail if there
        ' were no rows.
        If DT.Rows.Count = 0 Then
            MyMsg.W("Não existem dados para imprimir.")
            Exit Sub
        End If

        Dim PLegenda As String = DT.Rows(0)("Legenda")

        ' comFaltas chooses which of the two report classes is filled. Both receive the same data
        ' source and formula values below.
        Dim report As CrystalDecisions.CrystalReports.Engine.ReportDocument
        If comFaltas Then
            report = New Reports.R14_PautaAvaliacaoFinal
        Else
            report = New Reports.R14_PautaAvaliacaoFinalSemFaltas
        End If

        Using report
            report.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            ' Formula text is wrapped in single quotes so Crystal reads each value as a string
            ' literal.
            report.Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text = "'" & Utils.FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"
            report.Database.Tables(0).SetDataSource(DT)
            report.DataDefinition.FormulaFields("AnoLectivo").Text = "'" & UserHelper.AnoLectivoTexto & "'"
            report.DataDefinition.FormulaFields("Curso").Text = "'" & Curso.Nome & "'"
            report.DataDefinition.FormulaFields("Disciplina").Text = "'" & nomeDisciplina & "'"
            report.DataDefinition.FormulaFields("Periodo").Text = "'" & UserHelper.AnoLectivoPeriodoActivo & "º Período'"
            report.DataDefinition.FormulaFields("Legenda").Text = "'" & PLegenda & "'"
            report.DataDefinition.FormulaFields("modulo").Text = "'" & idMod & "'"
            report.Subreports(1).DataDefinition.FormulaFields("NomeMod").Text = "'" & btRpt.Text & "'"
            report.Subreports(1).DataDefinition.FormulaFields("MoradaEscola").Text = "'" & Utils.FazTexto(UserHelper.EscolaMoradaEscola & " - " & UserHelper.EscolaCodigoPostalEscola) & "'"
            report.Subreports(1).DataDefinition.FormulaFields("TelEscola").Text = "'" & UserHelper.EscolaTelefoneEscola & "'"
            report.Subreports(1).DataDefinition.FormulaFields("FaxEscola").Text = "'" & UserHelper.EscolaFaxEscola & "'"
            report.Subreports(1).DataDefinition.FormulaFields("EmailEscola").Text = "'" & UserHelper.EscolaEmailEscola & "'"

            streams.Add(report.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat))
        End Using

        ' The list holds the one exported PDF stream. It is passed to Utils.JuntarVariosPDFsNumSo,
        ' and the result is sent as the PDF download.
        SendFile(Utils.JuntarVariosPDFsNumSo(Me, streams), "ListagemAlunosPorRegime.pdf", GalmelioMais.Core.Shared.DownloadContentType.PDF)
    End Sub

    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            Return Me.ToolTip1.GetToolTip(Me.btRpt)
        End Get
    End Property

    Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return Me.btRpt.Text
        End Get
    End Property

    Dim _pdf As Byte()
    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    Public Sub Print(ByVal send As Boolean) Implements IAmReportButton.Print
        btRpt.PerformClick()
    End Sub

End Class
