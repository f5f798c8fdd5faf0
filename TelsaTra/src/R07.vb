' Builds the yearly absence map for a class as an A3 landscape PDF. The click handler collects the
' class's subjects as "id#name" strings and pads the list. It passes the list to the print service
' to get the absence rows, then fills the main report, fifteen subject heading formulas and two
' subreports before exporting. The exported bytes are kept in _pdf, which the PDF property returns
' after a click or a call to Print.
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Ext
Imports GalmelioMais.Core.Shared
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports RecorrenteService.Services
Imports RecorrenteService.DALDTOs
Imports Gizmox.WebGUI.Forms
Public Class R07
    Inherits UserControlBase
    Implements IAmReportButton
    Private ServicoImpressoes As New ImpressoesServicesNew


#Region "Action"

    Private Sub btP037_Click(sender As System.Object, e As System.EventArgs) Handles btRpt.Click
        Me.Cursor = Cursors.WaitCursor
        '
        Dim IdTurma = ReportingHelper.Reporting_FK_Turma
        Dim TurmaNome = ReportingHelper.Reporting_Nome_Turma
        Dim DisciplinasNaTurma As New List(Of String)
        ' Each entry is the id, then '#', then the name. The later Split on '#' depends on this
        ' format.
        For Each disc In ServicoImpressoes.DaListaDisciplinasEmUsoTurma(IdTurma, False)
            DisciplinasNaTurma.Add(disc.FK_Disciplina & "#" & disc.NomeDisciplina)
        Next
        ' Pads through index 20, so the list holds 21 entries whenever the class has 21 subjects
        ' or fewer. With 6 subjects, index runs from 6 to 20 and adds 15 entries. With more than
        ' 21 subjects the loop does not run.
        For index = DisciplinasNaTurma.Count To 20
            DisciplinasNaTurma.Add("0#") 'não será usado
        Next

        ' The padded list is passed to the query as is, so the service also receives the padding
        ' entries.
        Dim dt As DataTable = ServicoImpressoes.ImprimirMapaFaltasAnual(DisciplinasNaTurma, IdTurma)
        If dt.Rows.Count = 0 Then
            Me.Cursor = Cursors.Default
            MyMsg.W("Não existem faltas para Imprimir")
            Exit Sub
        End If
        Dim NomeCurso As String = New CursoServiceNew().DaCursoDaTurma(IdTurma).Nome
        Using rpt As New Reports.R07_MapaFaltasAnual()
            ' The paper settings are applied before export, so the PDF is laid out on A3
            ' landscape.
            rpt.PrintOptions.PaperSize = PaperSize.PaperA3
            rpt.PrintOptions.PaperOrientation = PaperOrientation.Landscape

            rpt.Database.Tables(0).SetDataSource(dt)
            rpt.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            rpt.Subreports(1).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            rpt.Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text = "'" + FazTexto(UserHelper.EscolaNomeEscolaImpressao) + "'"
            rpt.Subreports(0).DataDefinition.FormulaFields("NomeCurso").Text = "'" + FazTexto(NomeCurso) + "'"
            rpt.DataDefinition.FormulaFields("NomeTurma").Text = "'" + FazTexto(TurmaNome) + "'"
            rpt.DataDefinition.FormulaFields("AnoLectivo").Text = "'" + UserHelper.AnoLectivoTexto + "'"
            ' Only the first 15 entries are read, filling Disc1 to Disc15, and the padding
            ' guarantees these indexes exist. Every entry contains '#', so lll(1) is present for
            ' each one.
            For index = 0 To 14
                Dim lll = Split(DisciplinasNaTurma(index), "#")
                rpt.DataDefinition.FormulaFields("Disc" & index + 1).Text = "'" & FazTexto(lll(1)) & "'"
            Next
            rpt.Subreports(1).DataDefinition.FormulaFields("NomeMod").Text = "'Mod. " & btRpt.Text & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("EscolaLicenciada").Text = "'" & UserHelper.LicenciadoNosRelatorios & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("Empresa").Text = "'" & UserHelper.NomeEmpresaNosRelatorios & "'"
            rpt.Subreports(1).DataDefinition.FormulaFields("MostraLicenciamento").Text = "" & UserHelper.MostraLicencaNosRelatorios & ""

            ' The bytes are stored in _pdf before sending, so the PDF property returns this latest
            ' export.
            _pdf = rpt.ExportToStream(ExportFormatType.PortableDocFormat).AsByteArray
            SendFile(_pdf, "Mapa_Faltas_Anual.pdf", DownloadContentType.Pdf)
        End Using
        '
        Me.Cursor = Cursors.Default
    End Sub


#End Region

#Region "IAmReportButton implementation"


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

    Private _pdf As Byte()
    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property


    Public Sub Print(send As Boolean) Implements IAmReportButton.Print

        Me.btRpt.PerformClick()

    End Sub


#End Region


End Class
