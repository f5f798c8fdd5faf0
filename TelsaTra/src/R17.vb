' Prints an evaluation sheet for one subject as an A3 landscape PDF. A click opens
' JConfiguraImpR17, whose ConfiguracoesEscolhidas event calls ImprimeMapa with the chosen options:
' whether to add the class to the title, the subject, a list of integer ids passed to the service,
' the period and two flags. ImprimeMapa builds the class and course titles and turns the period
' into start and end dates from UserHelper. It then picks the service query and report layout from
' the flags, fills the report, and sends the result through JuntarVariosPDFsNumSo.
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports RecorrenteService.Services
Imports RecorrenteService.DALDTOs
Imports CrystalDecisions.CrystalReports.Engine
Imports TelsaTraDAL.DAL
Imports CrystalDecisions.Shared
Imports Gizmox.WebGUI.Forms


Public Class R17

    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IAmReportButton

    Private Sub btRpt_Click(sender As Object, e As EventArgs) Handles btRpt.Click

        Dim form As JConfiguraImpR17 = New JConfiguraImpR17()
        form.PopulateForm()

        ' Subscribed before ShowDialog so the chosen settings reach ImprimeMapa.
        AddHandler form.ConfiguracoesEscolhidas, AddressOf ImprimeMapa

        form.ShowDialog()

    End Sub

    Private Sub ImprimeMapa(ByVal turma As Boolean, ByVal disciplina As DTODisciplinaParaImpressao, lSit As List(Of Integer), idPeriodo As Integer, comNegativas As Boolean, comFaltas As Boolean)

        Cursor = Cursors.WaitCursor

        ' Exactly one stream is ever added here. The list is the form JuntarVariosPDFsNumSo
        ' receives before the download.
        Dim streamList As New List(Of IO.Stream)

        Dim NomeTurma As String = ""

        Dim turmaDal = New Turma(ReportingHelper.Reporting_FK_Turma)

        ' Only Fk_Ano values 14, 15 and 16 get a year prefix, and any other value leaves NomeTurma
        ' empty. For example, Fk_Ano 15 with Designacao "B" gives "11º B".
        Select Case turmaDal.Fk_Ano
            Case 14
                NomeTurma = "10º " & turmaDal.Designacao
            Case 15
                NomeTurma = "11º " & turmaDal.Designacao
            Case 16
                NomeTurma = "12º " & turmaDal.Designacao
        End Select


        Dim NomeCurso As String = New Curso(ReportingHelper.Reporting_FK_Curso).Nome

        ' When turma is True the class is appended to the course title, so the example above
        ' becomes "<course> - 11º B". Otherwise the title is the course name alone.
        If turma = True Then
            NomeCurso = NomeCurso & " - " & NomeTurma
        End If

        Dim inicioPeriodo As Date
        Dim fimPeriodo As Date

        ' Each period ends where the next begins: period 2 runs from AnoLectivoInicio2Periodo to
        ' AnoLectivoInicio3Periodo, and only period 3 uses AnoLectivoFim3Periodo. Any other
        ' idPeriodo leaves both dates at the default Date value.
        Select Case idPeriodo

            Case 1
                inicioPeriodo = UserHelper.AnoLectivoInicio1Periodo
                fimPeriodo = UserHelper.AnoLectivoInicio2Periodo
            Case 2
                inicioPeriodo = UserHelper.AnoLectivoInicio2Periodo
                fimPeriodo = UserHelper.AnoLectivoInicio3Periodo
            Case 3
                inicioPeriodo = UserHelper.AnoLectivoInicio3Periodo
                fimPeriodo = UserHelper.AnoLectivoFim3Periodo

        End Select

        Dim dt As DataTable

        ' comNegativas chooses between the two service queries. Both receive the same arguments,
        ' including lSit and the class-ordering flag.
        If comNegativas = True Then
            dt = New ImpressoesServicesNew().DaListaAvaliacoesAlunosComNegativas(disciplina, ReportingHelper.Reporting_FK_Turma, turma, idPeriodo, UserHelper.AnoLectivoInteiro, inicioPeriodo, fimPeriodo, UserHelper.UsaOrdemNaTurma, lSit)
        Else
            dt = New ImpressoesServicesNew().DaListaAvaliacoesAlunos(disciplina, ReportingHelper.Reporting_FK_Turma, turma, idPeriodo, UserHelper.AnoLectivoInteiro, inicioPeriodo, fimPeriodo, UserHelper.UsaOrdemNaTurma, lSit)
        End If

        ' Restores the cursor before leaving, because the reset at the end is not reached.
        If dt.Rows.Count = 0 Then
            Cursor = Cursors.Default
            MyMsg.W("Não existem dados a imprimir.")
            Exit Sub
        End If

        '------------------------------------------------------------------------------------
        'LEGENDA----------------------------------------------------------------------------
        Dim Legendas As String = dt.Rows(0)("Legenda")
        '------------------------------------------------------------------------------------
        '------------------------------------------------------------------------------------

        Dim rpt As ReportDocument

        ' comFaltas only picks the report layout, and the data table is the same either way.
        If comFaltas = True Then
            rpt = New Reports.R17_PautaAvaliacao
        Else
            rpt = New Reports.R17_PautaAvaliacaoSemFaltas
        End If

        ' Using on an already assigned variable disposes whichever layout was chosen once the
        ' export is done.
        Using rpt

            ' Paper size and orientation are set on the report object before the export that
            ' follows.
            rpt.PrintOptions.PaperSize = PaperSize.PaperA3
            rpt.PrintOptions.PaperOrientation = PaperOrientation.Landscape
            rpt.Database.Tables(0).SetDataSource(dt)
            rpt.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)

            rpt.Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text = "'" & FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"

            rpt.DataDefinition.FormulaFields("AnoLectivo").Text = "'" & UserHelper.AnoLectivoTexto & "'"
            ' The period number is embedded in the literal, so idPeriodo 2 becomes '2º Período'.
            rpt.DataDefinition.FormulaFields("Periodo").Text = "'" & idPeriodo & "º Período'"
            rpt.DataDefinition.FormulaFields("Curso").Text = "'" & FazTexto(NomeCurso) & "'"
            rpt.DataDefinition.FormulaFields("Disciplina").Text = "'" & FazTexto(disciplina.Nome) & "'"

            rpt.DataDefinition.FormulaFields("OrgaoGestao").Text = "'" & UserHelper.EscolaNomeCargoOrgaoGestao & "'"

            ' Legendas and the module value come from the first row only, so differing values in
            ' later rows are not shown.
            rpt.DataDefinition.FormulaFields("Legenda").Text = "'" & Legendas & "'"

            rpt.DataDefinition.FormulaFields("modulo").Text = "'" & dt.Rows(0).Try("Modulo", 0) & "'"

            rpt.Subreports(1).DataDefinition.FormulaFields("NomeMod").Text = "'Mod. " & Me.btRpt.Text & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("MoradaEscola").Text = "'" & FazTexto(UserHelper.EscolaMoradaEscola) & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("TelEscola").Text = "'" & UserHelper.EscolaTelefoneEscola & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("FaxEscola").Text = "'" & UserHelper.EscolaFaxEscola & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("EmailEscola").Text = "'" & UserHelper.EscolaEmailEscola & "'"

            streamList.Add(rpt.ExportToStream(ExportFormatType.PortableDocFormat))

        End Using

        ' The merged PDF is sent as a single download named PautaDeAvaliacao.pdf.
        SendFile(JuntarVariosPDFsNumSo(Me, streamList), "PautaDeAvaliacao.pdf", GalmelioMais.Core.[Shared].DownloadContentType.Pdf)

        Cursor = Cursors.Default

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

    Private _pdf As Byte()
    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        ' Triggers the click, so the configuration dialog still opens before anything prints.
        btRpt.PerformClick()
    End Sub


End Class
