' Builds a class acta as a Word or PDF download. The button click asks whether to export to Word,
' which sets ImprimirEmWord. It then asks whether the acta text goes on a new page, which picks
' the report layout passed to ImprimeActa. ImprimeActa reads the selected class and acta from
' ReportingHelper and loads the agenda and acta rows. It then resolves chair, secretary, date and
' time text from one of two acta types, and fills a Crystal report before sending it.
Imports Reports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService
Imports RecorrenteService.Services
Imports TelsaTraDAL.DAL
Imports GalmelioDal.DALIDENT
Imports GalmelioMais.Core.Web.Extensions

Public Class R22
  Inherits GalmelioMais.Core.Web.UserControlBase
  Implements IAmReportButton

  ' PDF do relatório gerado
  Private _pdf As Byte()

  ''' <summary>
  ''' Set by the answer to the first question and read at export time. The first question always
  ''' runs before ImprimeActa, so the value is current when the file is sent.
  ''' </summary>
  Private ImprimirEmWord As Boolean

  Private Sub btRpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRpt.Click

     ' Yes leads to Word export and No to PDF. Both answers continue to the layout question.
     MyMsg.YN("Gerar a Acta em Word?", AddressOf GeraActaEmWord, AddressOf GeraActaEmPDF)

  End Sub

  Private Sub GeraActaEmWord()
    ImprimirEmWord = True
    VerificaTipoReport()
  End Sub
  Private Sub GeraActaEmPDF()
    ImprimirEmWord = False
    VerificaTipoReport()
  End Sub

  Private Sub VerificaTipoReport()
    ' Yes passes True to ImprimeActa, which selects R22_Acta_Com_Pagina_Ass_Prof. No passes False,
    ' which selects R22_Acta.
    MyMsg.YN("Texto da Ata em nova folha?", AddressOf AssinaturaSeparada, AddressOf AssinaturaJunto)
  End Sub
  Private Sub AssinaturaSeparada()
    ImprimeActa(True)
  End Sub
  Private Sub AssinaturaJunto()
    ImprimeActa(False)
  End Sub
  Private Sub ImprimeActa(AssinaturasNoutraFolha As Boolean)
    Me.Cursor = Cursors.WaitCursor

    Dim utilSirvice As New UtilService
    Dim impService As New ImpressoesServicesNew

    Dim idTurma As Integer = ReportingHelper.Reporting_FK_Turma

    Dim objTurma As New Turma(idTurma)
    Dim nomeTurma As String = ""

    ' Only Fk_Ano values 14, 15 and 16 get a year prefix; for example, 15 with Designacao B gives
    ' "11º B". Any other value leaves nomeTurma empty.
    Select Case objTurma.Fk_Ano
      Case 14
        nomeTurma = "10º " & objTurma.Designacao
      Case 15
        nomeTurma = "11º " & objTurma.Designacao
      Case 16
        nomeTurma = "12º " & objTurma.Designacao
    End Select

    Dim idActa As Integer = ReportingHelper.Reporting_Actas_IDActaSeleccionadaDT
    ' idActa is an Integer, so Nothing compares as zero. A missing selection stops here after the
    ' cursor is restored.
    If idActa = Nothing Then
      Me.Cursor = Cursors.Default
      MyMsg.W("Não seleccionou a acta para impressão.")
      Exit Sub
    End If

    ' The two calls differ only in the third argument: True fills tableOrdemTrabalhos and False
    ' fills tableActa.
    Dim tableOrdemTrabalhos As DataTable = impService.ImprimirActas(idActa, idTurma, True, ReportingHelper.Reporting_Actas_ActaDireccaoTurma, True)
    Dim tableActa As DataTable = impService.ImprimirActas(idActa, idTurma, False, ReportingHelper.Reporting_Actas_ActaDireccaoTurma, True)

    If tableActa.Rows.Count = 0 Then
      Me.Cursor = Cursors.Default
      MyMsg.W("Não existem Dados para imprimir.")
      Exit Sub
    End If

    ' Builds a one-row table whose single column carries AssuntosDeliberacoes from the first acta
    ' row, used as the data source of the CR_AsuntosTratadosDeliberados subreport.
    Dim tableAssuntos As New DataTable
    tableAssuntos.Columns.Add("AssuntosTratadosActa", GetType(String))
    tableAssuntos.AcceptChanges()
    tableAssuntos.Rows.Add(New Object() {tableActa.Rows(0).Item("AssuntosDeliberacoes")})
    tableAssuntos.AcceptChanges()

    Dim cursoNome As String = (New CursoServiceNew).DaCursoDaTurma(idTurma).Nome
    Dim NomePresidente As String = ""
    Dim NomeSecretario As String = ""

    Dim Dia As String = ""
    Dim Mes As String = ""
    Dim Ano As String = ""
    Dim Hora As String = ""
    ' The flag picks the entity that idActa is loaded from, EquipaPedagogicaActa or
    ' ActasDireccaoCurso. Both branches derive the same values.
    If ReportingHelper.Reporting_Actas_ActaDireccaoTurma Then

      Dim oActa As New EquipaPedagogicaActa(idActa)

      NomePresidente = (New Professor(oActa.Fk_Presidente)).Nome
      NomeSecretario = (New Professor(oActa.Fk_Secretario)).Nome
      Dia = utilSirvice.PorExtenso2(oActa.Data.Day)
      Mes = Utils.DaNomeMes(oActa.Data.Month, False)
      Ano = utilSirvice.PorExtenso2(oActa.Data.Year)
      ' Hora is read as an hour at characters 1-2 and minutes at characters 4-5; for example,
      ' "09:05" gives 9 and 5. Each part is passed to PorExtenso2, and the results are joined with
      ' " horas e " and " minutos". A shorter or non-numeric value makes CInt throw.
      Hora = utilSirvice.PorExtenso2(CInt(Mid(oActa.Hora, 1, 2))) & " horas e " & utilSirvice.PorExtenso2(CInt(Mid(oActa.Hora, 4, 2))) & " minutos"
    Else

      Dim oActa As New ActasDireccaoCurso(idActa)

      NomePresidente = (New Professor(oActa.Fk_Presidente)).Nome
      NomeSecretario = (New Professor(oActa.Fk_Secretario)).Nome
      Dia = utilSirvice.PorExtenso2(oActa.Data.Day)
      Mes = Utils.DaNomeMes(oActa.Data.Month, False)
      Ano = utilSirvice.PorExtenso2(oActa.Data.Year)
      Hora = utilSirvice.PorExtenso2(CInt(Mid(oActa.Hora, 1, 2))) & " horas e " & utilSirvice.PorExtenso2(CInt(Mid(oActa.Hora, 4, 2))) & " minutos"
    End If

    ' The layout flag from the second question chooses between the two report classes.
    Dim rel As ReportDocument = Nothing
    If AssinaturasNoutraFolha Then
      rel = New Reports.R22_Acta_Com_Pagina_Ass_Prof
    Else
      rel = New Reports.R22_Acta
    End If

    Using rel
      ' Agenda and matters subreports are reached by name, and the logo subreports by positions 2
      ' and 3, so both depend on the report definition.
      rel.Subreports("CR_OrdemTrabalhos.rpt").Database.Tables(0).SetDataSource(tableOrdemTrabalhos)
      rel.Subreports("CR_AsuntosTratadosDeliberados.rpt").Database.Tables(0).SetDataSource(tableAssuntos)
      rel.Database.Tables(0).SetDataSource(tableActa)
      rel.Subreports(2).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
      rel.Subreports(3).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
      rel.Subreports(2).SetFormula("NomeEscola", UserHelper.EscolaNomeEscolaImpressao)
      rel.SetFormula("AnoLectivo", UserHelper.AnoLectivoTexto)
      rel.SetFormula("NomeCurso", cursoNome)
      ' The period number from DaPeriodoImpressaoActa is given the suffix "º Período".
      rel.SetFormula("Periodo", utilSirvice.DaPeriodoImpressaoActa(idTurma, UserHelper.AnoLectivoInteiro, True, idActa) & "º Período")
      rel.SetFormula("Turma", nomeTurma)
      rel.SetFormula("PresidenteEscola", NomePresidente)
      rel.SetFormula("Secretario", NomeSecretario)
      ' Day, year and time are lower-cased, and the month name is passed on as returned.
      rel.SetFormula("DiaDoMes", LCase(Dia))
      rel.SetFormula("Mes", Mes)
      rel.SetFormula("Ano", LCase(Ano))
      rel.SetFormula("HoraActa", LCase(Hora))
      rel.SetFormula("CargoDireccao", UserHelper.EscolaNomeCargoOrgaoGestao)
      rel.Subreports(3).SetFormula("NomeMod", btRpt.Text)
      ' The export format and file name follow the answer to the first question.
      If ImprimirEmWord Then
        Me.SendFile(rel.ExportToStream(ExportFormatType.WordForWindows), "Acta.doc", GalmelioMais.Core.Shared.DownloadContentType.Word)
      Else
        Me.SendFile(rel.ExportToStream(ExportFormatType.PortableDocFormat), "Acta.pdf", GalmelioMais.Core.Shared.DownloadContentType.Pdf)
      End If

    End Using

    Me.Cursor = Cursors.Default
  End Sub

  Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
    Get
      Return ToolTip1.GetToolTip(btRpt)
    End Get
  End Property
  Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
    Get
      ' Here the short name is the button's Text.
      Return btRpt.Text
    End Get
  End Property
  Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
    Get
      Return _pdf
    End Get
  End Property
  ''' <summary>
  ''' Ignores send and replays the click, so both questions are asked again.
  ''' </summary>
  Public Sub Print(send As Boolean) Implements IAmReportButton.Print
    btRpt.PerformClick()
  End Sub

End Class
