' Builds landscape A3 Crystal Reports sheets for the selected class and period, with at most ten
' subjects per sheet, and delivers them as one merged PDF or a zip of Word documents. A button
' click opens an options dialog, and its SelecionouOpcoes event calls GeraRelatorio. GeraRelatorio
' copies the choices and the user and reporting context into fields, then starts ImprimeMapa as an
' async task. ImprimeMapa reads those fields, exports one stream per sheet into lReports, and
' marks the task finished so AbreDoc can send the result. The fields are shared state across these
' steps, so GeraRelatorio must run before each export.
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Web.Extensions
Imports GalmelioMais.Core.Shared
Imports TelsaTraDAL.DAL
Imports RecorrenteService
Imports RecorrenteService.DTOs
Imports RecorrenteService.DALDTOs
Imports System.Linq
Imports RecorrenteService.Services
Imports GalmelioDestaques
Imports Reports

Public Class R18
    Inherits UserControlBase
    Implements IAmReportButton

    Private sImp As New ImpressoesServicesNew
    Private _pdf As Byte()

    Private _AnoLectivo As Int32
    Private _IDCurso As Int32
    Private _IDTurma As Int32
    Private _Inicio As DateTime
    Private _Fim As DateTime
    Private _NPeriodo As Int32
    Private _OrdemTurma As Boolean
    Private _acumulado As Boolean
    Private dtLogos As DataTable
    Private nomeEscola As String
    Private nomePeriodo As String
    Private nomeAnoLectivo As String
    Private EscolaNomeCargoOrgaoGestao As String
    Private _erro As String

    Private _tipo As DownloadContentType
    Private _extension As String
    Private _imprimePs As Boolean
    Private _presenciais As Boolean
    Private _semEquivalencias As Boolean
    Private _obs As String
    Private _comFaltas As Boolean

    Private Sub btRpt_Click(sender As Object, e As System.EventArgs) Handles btRpt.Click
        Dim fr As New JEscolhe_PDFouDOCeFaltasAcumuladas
        ' A fresh dialog is created on every click, so the handler is attached exactly once per
        ' dialog instance.
        AddHandler fr.SelecionouOpcoes, AddressOf GeraRelatorio
        fr.ShowDialog()
    End Sub

    Private Sub GeraRelatorio(tipo As DownloadContentType, extensao As String, acumuladas As Boolean, periodo As Integer, presenciais As Boolean, nImprimirEquivalencias As Boolean, idObs As String, comFaltas As Boolean)
        _tipo = tipo
        _extension = extensao
        _acumulado = acumuladas
        _presenciais = presenciais
        _comFaltas = comFaltas
        _obs = ""

        ' The observation text is looked up only when an id was chosen; otherwise the Observacoes
        ' formula receives an empty string.
        If idObs <> "" Then _obs = New GestorDeObservacoes().GetDescricaoObservacao(idObs)

        _AnoLectivo = UserHelper.AnoLectivoInteiro
        _IDCurso = ReportingHelper.Reporting_FK_Curso
        _IDTurma = ReportingHelper.Reporting_FK_Turma
        _NPeriodo = periodo
        _OrdemTurma = UserHelper.UsaOrdemNaTurma
        _semEquivalencias = nImprimirEquivalencias


        EscolaNomeCargoOrgaoGestao = UserHelper.EscolaNomeCargoOrgaoGestao

        ' The stream list is recreated on each request so that sheets from an earlier run are not
        ' merged or zipped again.
        lReports = New List(Of System.IO.Stream)
        dtLogos = UserHelper.LogotiposRelatoriosDataTable
        nomeEscola = UserHelper.EscolaNomeEscolaImpressao
        nomeAnoLectivo = UserHelper.AnoLectivoTexto

        ' For example, periodo 2 gives "2º Período".
        nomePeriodo = periodo & "º Período"

        ' Only periods 1 to 3 set the date range; any other value leaves _Inicio and _Fim holding
        ' whatever they held before.
        Select Case _NPeriodo
            Case 1
                _Inicio = UserHelper.AnoLectivoInicio1Periodo
                _Fim = UserHelper.AnoLectivoFim1Periodo
            Case 2
                _Inicio = UserHelper.AnoLectivoInicio2Periodo
                _Fim = UserHelper.AnoLectivoFim2Periodo
            Case 3
                _Inicio = UserHelper.AnoLectivoInicio3Periodo
                _Fim = UserHelper.AnoLectivoFim3Periodo
        End Select

        ' ImprimeMapa does the work and AbreDoc runs as the completion step, reading the same
        ' fields.
        StartAsyncTask(AddressOf ImprimeMapa, AddressOf AbreDoc, 300, "", Nothing)
    End Sub

    Private lReports As New List(Of System.IO.Stream)
    Private Sub ImprimeMapa()
        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.WaitCursor
        Dim curso As New TelsaTraDAL.DAL.Curso(_IDCurso)
        Dim nomeCurso As String = curso.Nome

        Dim turma As New Turma(_IDTurma)
        Dim config As New Configuracao(Configuracao.Columns.Fk_Escola, 1)


        Dim listaDisciplinas As List(Of DTODisciplinasDaTurma) = sImp.DaListaDisciplinasEmUsoTurma(_IDTurma, False)




        ' Caso tenha mais de 10 disciplinas provoca que se crie uma segunda pauta 
        Dim noDis As Double = Math.Ceiling(listaDisciplinas.Count / 10)
        If noDis = 0 And listaDisciplinas.Count <> 0 Then noDis = 1

        For numeroDePautas As Double = 1 To noDis


            Dim lMinhaLista As New List(Of DTODisciplinasDaTurma)

            lMinhaLista = listaDisciplinas.Take(Math.Min(10, listaDisciplinas.Count)).ToList

            listaDisciplinas.RemoveAll(Function(x) lMinhaLista.Contains(x))

            Dim noDisEmFalta As Int32 = 10 - lMinhaLista.Count

            ' Padding always brings the list to ten entries, so the Disc1..Disc10 loop below can
            ' index 0 to 9 without going out of range. A last sheet with 3 subjects gets 7 blank
            ' entries.
            If noDisEmFalta > 0 Then
                For i As Integer = 1 To noDisEmFalta
                    lMinhaLista.Add(New DTODisciplinasDaTurma(0, 0, 0, "", 0, 0, 0, 0, 0, "", 0))
                Next
            End If


            Dim dt2 As DataTable

            dt2 = New PautaR18Service().DaCenas(lMinhaLista, _IDTurma, _NPeriodo, _AnoLectivo, _Inicio, _Fim, _OrdemTurma, _acumulado, _semEquivalencias, config.LancamentoAvaliacoesNegativas, _presenciais)

            ' A chunk that yields no rows adds no stream. If every chunk is skipped, AbreDoc
            ' reports that there is nothing to print.
            If dt2.Rows.Count = 0 Then Continue For

            If _comFaltas = False Then
                For Each r As DataRow In dt2.Rows
                    For Each c As DataColumn In dt2.Columns
                        If c.ColumnName.StartsWith("FI") OrElse c.ColumnName.StartsWith("FJ") Then r.Item(c) = "                  ." '< - pontos adicionais para apagar com corretor quando imprime para o interior
                    Next
                Next
            End If

            Dim sAlineas As String
            ' Reading row 0 is safe here because empty tables were skipped above; the legend comes
            ' from the first row only.
            sAlineas = CStr(dt2.Rows(0)("Legenda"))
            ' The report object is disposed at the end of each pass. The exported stream has
            ' already been added to lReports by then.
            Using report As New R18_PautaFrequencia
                report.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA3
                report.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape

                report.Database.Tables(0).SetDataSource(dt2)
                report.Subreports(0).Database.Tables(0).SetDataSource(dtLogos)

                report.Subreports(0).SetFormula("NomeEscola", nomeEscola)

                report.SetFormula("comFaltas", _comFaltas)
                report.SetFormula("Observacoes", _obs)

                report.SetFormula("Alineas", sAlineas)
                report.SetFormula("AnoLectivo", nomeAnoLectivo)
                report.SetFormula("Periodo", nomePeriodo)
                report.SetFormula("NomeCurso", nomeCurso)
                ' The year label is Fk_Ano minus 4, so an Fk_Ano of 14 prints "10º".
                report.SetFormula("Ano", CStr(turma.Fk_Ano - 4) & "º")
                report.SetFormula("Turma", turma.Designacao)
                report.SetFormula("Escola", nomeEscola)
                report.SetFormula("OrgaoGestao", EscolaNomeCargoOrgaoGestao)

                For d As Int32 = 1 To 10
                    report.SetFormula("Disc" & d, lMinhaLista(d - 1).NomeDisciplina)
                    Dim sDescTipoFormacao As String = ""
                    ' Components 1 and 2 get a label. Any other value, including padded entries,
                    ' leaves TipoFormacao empty.
                    Select Case lMinhaLista(d - 1).FK_Componente
                        Case 1 : sDescTipoFormacao = "Geral"
                        Case 2 : sDescTipoFormacao = "Especifica"
                    End Select
                    report.SetFormula("TipoFormacao" & d, sDescTipoFormacao)
                Next
                report.SetFormula("NomeMod", "Mod. " & btRpt.Text)

                ' The export format must match _tipo, because AbreDoc picks PDF merge or zip
                ' from the same field.
                If _tipo = DownloadContentType.PDF Then
                    lReports.Add(report.ExportToStream(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat))
                Else
                    lReports.Add(report.ExportToStream(CrystalDecisions.Shared.ExportFormatType.WordForWindows))
                End If
            End Using
        Next


        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.Default
        ' This signals the end of the task started in GeraRelatorio, which lets AbreDoc run with
        ' the filled lReports.
        SetAsyncTaskAsFinished()

    End Sub

    Private Sub AbreDoc()
        ' The error message takes priority over the empty-data warning, and either one stops
        ' delivery.
        If _erro <> "" Then
            MyMsg.ProgressErrors(_erro)
            Exit Sub
        End If
        If lReports.Count = 0 Then
            MyMsg.W("Não existem dados a imprimir.")
            Exit Sub
        End If

        If _tipo = DownloadContentType.PDF Then
            ' All PDF streams are merged into a single file, one sheet after another in the order
            ' they were exported.
            SendFile(Utils.JuntarVariosPDFsNumSo(Me, lReports), "PautaDeAvaliacao.pdf", DownloadContentType.PDF)
            Exit Sub
        End If
        ' Word exports cannot be merged, so each stream becomes a .doc entry inside one zip
        ' archive.
        SendFile(Zip.CompressStreamsToByteArray(lReports, ".doc"),
                 "PautaDeAvaliacao.zip",
                 DownloadContentType.ZIP)

    End Sub

    ''' <summary>
    ''' The long report name comes from the button's tooltip, and the short name from its caption,
    ''' which also feeds the NomeMod formula.
    ''' </summary>
    Public ReadOnly Property NomeExtensoRelatorio() As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            Return Me.ToolTip1.GetToolTip(btRpt)
        End Get
    End Property

    Public ReadOnly Property NomeReduzidoRelatorio() As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return Me.btRpt.Text
        End Get
    End Property

    Public ReadOnly Property PDF() As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    ''' <summary>
    ''' Printing replays the button click, so it goes through the same options dialog and async
    ''' export.
    ''' </summary>
    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        Me.btRpt.PerformClick()
    End Sub


End Class
