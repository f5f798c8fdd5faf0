' Builds a course diploma for the current student and chosen habilitation and sends it as a PDF or
' Word download. The button, or Print, opens a dialog seeded with the student and habilitation
' from ReportingHelper; its SelecionouOpcoes event calls GeraMapa with the content type, the file
' extension and the habilitation id. GeraMapa gathers identity data for the student and course
' data for the matching habilitation into local strings, then writes them into the formula fields
' of R34_Diploma and exports it. Printing stops with a warning when no student is set or the
' course average is zero.
Imports System.Web
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Gizmox.WebGUI.Forms
Imports GalmelioDal
Imports GalmelioDal.DALIDENT
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Shared
Imports GalmelioMais.Core.Web
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports Reports
Imports RecorrenteService
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services
Imports GalmelioMais.Core.Web.Extensions
Public Class R35
    Inherits UserControlBase
    Implements IAmReportButton

    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            Return ToolTip1.GetToolTip(cmdReport)
        End Get
    End Property

    Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return cmdReport.Text
        End Get
    End Property

    Private Sub cmdReport_Click(sender As Object, e As EventArgs) Handles cmdReport.Click
        Dim myform As New JEscolhe_PDFouDOCComHabilitacao
        myform.PopulateForm(ReportingHelper.Reporting_FK_Aluno, ReportingHelper.Reporting_PK_Habilitacao)
        AddHandler myform.SelecionouOpcoes, AddressOf GeraMapa
        myform.ShowDialog()
    End Sub

    Private Sub GeraMapa(tipo As GalmelioMais.Core.Shared.DownloadContentType, extensao As String, idHabilitacao As Integer)
        Dim aluno As String = ""
        Dim bi As String = ""
        Dim arquivoBI As String = ""
        Dim IDTipoBi As String = ""
        Dim dataEmissao As String = ""
        Dim termoLivro As String = ""
        Dim termoFolha As String = ""
        Dim validadeBi As String = ""
        Dim classificcao As String = ""
        Dim anoConclusao As String = ""
        Dim curso As String = ""
        Dim portariaCurso As String = ""
        Dim idAluno As Integer = ReportingHelper.Reporting_FK_Aluno
        ' Zero means no student is selected in ReportingHelper; the check comes before the wait
        ' cursor is set, so no cursor reset is needed here.
        If idAluno = 0 Then
            MyMsg.W("Não indicou o aluno para imprimir.", "Impressões")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' Find returns Nothing when the id is not in the student's list; in that case no report is
        ' made and no message is shown, only the cursor is reset at the end.
        Dim dtHab As DTOHabilitacaoDoAluno = (New HabilitacoesServiceNew).DaListaHabilitacoesDoAluno(idAluno).Find(Function(h) h.PK_HabilitacoesRecorrente = idHabilitacao)

        If dtHab IsNot Nothing Then

            curso = dtHab.NomeCurso
            portariaCurso = "Decreto-Lei nº 139/2012 de 5 de Julho"
            Dim identificacaoAluno As New IdentAluno(idAluno)
            aluno = identificacaoAluno.Nome
            ' Each optional identity field is copied only when its HasValue flag is set; otherwise
            ' the local string stays empty and the matching formula prints blank.
            If identificacaoAluno.Id_TipoDocIdentHasValue Then
                IDTipoBi = UtilService.DaTipoIdentificacao(identificacaoAluno.Id_TipoDocIdent, False)
            End If
            If (identificacaoAluno.OutroDocIdent IsNot DBNull.Value) Then
                bi = identificacaoAluno.OutroDocIdent
            End If
            If identificacaoAluno.Data_BiHasValue Then
                Dim dataBi As Date = identificacaoAluno.Data_Bi
                dataEmissao = dataBi.To_ddmmyyyy_ZeroPadded
            End If
            If identificacaoAluno.ValidadeDocIdentHasValue Then
                ' The phrase ends with a comma so it fits inside the diploma sentence; with no
                ' validity it stays empty and nothing is inserted.
                validadeBi = String.Concat("com a data de validade de ", identificacaoAluno.ValidadeDocIdent.ToShortDateString(), ",")
            End If
            If identificacaoAluno.Id_ArquivoHasValue Then
                Dim arqu As New ArquivoIdentificacao(identificacaoAluno.Id_Arquivo)
                arquivoBI = arqu.Descr
            End If
            Dim podeSeguir As Boolean = True

            ' Default wording, used when both the term book and the sheet number are zero.
            Dim termo As String = "Consta dos respetivos termos"


            If dtHab IsNot Nothing Then
                ' A zero average blocks printing. Otherwise the classification is the number
                ' followed by PorExtenso2 of its value rounded half up in brackets. If the average
                ' has decimals, the bracketed part is rounded (14.5 gives 15) while the number keeps
                ' its decimals.
                If dtHab.MediaCurso <> 0 Then
                    If dtHab.MediaCurso = 0 Then
                        podeSeguir = False
                    End If
                    classificcao = dtHab.MediaCurso & " (" & (New UtilService).PorExtenso2(CInt(Math.Round(dtHab.MediaCurso, MidpointRounding.AwayFromZero))) & ")"

                Else
                    podeSeguir = False
                End If
                termoLivro = dtHab.TermoLivro
                termoFolha = dtHab.TermoFolha

                ' Either number being non-zero is enough; for book 3 and sheet 12 the text becomes
                ' "Consta do Livro de Termos n.º 3, fls. 12.".
                If dtHab.TermoFolha <> 0 Or dtHab.TermoLivro <> 0 Then
                    termo = "Consta do Livro de Termos n.º " & termoLivro & ", fls. " & termoFolha & "."
                End If


                If dtHab.AnoLectivoConclusao <> "" Then

                    ' The conclusion year must be numeric for CInt; "2012" gives "2012/2013". An
                    ' empty value leaves Ano_Conclusao blank.
                    anoConclusao = dtHab.AnoLectivoConclusao & "/" & CInt(dtHab.AnoLectivoConclusao) + 1

                End If

                If IsDate(dtHab.DataCartaCurso) _
                    AndAlso dtHab.DataCartaCurso <> New DateTime(1900, 1, 1) Then

                    Dim dia2 As Integer = dtHab.DataCartaCurso.Day
                    Dim mes2 As Integer = dtHab.DataCartaCurso.Month
                    Dim ano2 As Integer = dtHab.DataCartaCurso.Year

                End If
            Else
                podeSeguir = False
            End If

            ' The cursor is reset here because Exit Sub skips the reset at the end of the method.
            If podeSeguir = False Then
                Me.Cursor = Cursors.Default
                MyMsg.W("Não é possível imprimir o Diploma para este(a) aluno(a).", "Impressões")

                Exit Sub
            End If

            Using Diploma As New R34_Diploma
                ' Only the logo table is bound as data; everything else reaches the report through
                ' formula fields.
                Diploma.Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
                ' Formula text is read by Crystal as an expression, so plain values are wrapped in
                ' single quotes to make string literals; some fields use ToCrystal instead.
                Diploma.DataDefinition.FormulaFields("Escola").Text = "'" & Utils.FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"
                Diploma.DataDefinition.FormulaFields("Titular_Orgao_Admn").Text = UserHelper.EscolaNomePresidente.ToCrystal
                Diploma.DataDefinition.FormulaFields("Cargo_Titular_Orgao_Admn").Text = "'" & UserHelper.EscolaNomeCargoOrgaoGestao & "'"
                Diploma.DataDefinition.FormulaFields("Aluno").Text = aluno.ToCrystal
                Diploma.DataDefinition.FormulaFields("Doc_Aluno").Text = "'" & IDTipoBi & "'"
                Diploma.DataDefinition.FormulaFields("Num_Doc_Aluno").Text = bi.ToCrystal
                Diploma.DataDefinition.FormulaFields("ValidadeBI").Text = "'" & validadeBi & "'"
                Diploma.DataDefinition.FormulaFields("Ano_Conclusao").Text = "'" & anoConclusao & "'"
                Diploma.DataDefinition.FormulaFields("Curso").Text = (curso & " - Recorrente").ToCrystal
                Diploma.DataDefinition.FormulaFields("PortariaCurso").Text = "'" & portariaCurso & "'"
                Diploma.DataDefinition.FormulaFields("Classif_Final").Text = "'" & classificcao & "'"
                Diploma.DataDefinition.FormulaFields("Localidade").Text = "'" & UserHelper.EscolaConcelhoFreguesiaImprimir & "'"
                ' Day, month and year of the diploma come from the current clock at export time,
                ' not from any stored date.
                Diploma.DataDefinition.FormulaFields("Dia").Text = "'" & Now.Day & "'"
                Diploma.DataDefinition.FormulaFields("Mes").Text = "'" & Utils.DaNomeMes(Now.Month, False) & "'"
                Diploma.DataDefinition.FormulaFields("Ano").Text = "'" & Now.Year & "'"
                Diploma.DataDefinition.FormulaFields("termo").Text = "'" & termo & "'"

                Diploma.DataDefinition.FormulaFields("CargoDireccao").Text = "'" & UserHelper.EscolaNomeCargoOrgaoGestao & "'"
                Diploma.DataDefinition.FormulaFields("CargoServicosAdministrativos").Text = "'" & UserHelper.EscolaNomeCargoChefeServicos & "'"
                ' Only the pdf content type exports as PDF; any other choice exports as Word, and
                ' the file name is "Diploma" plus the extension supplied by the dialog.
                If tipo = DownloadContentType.pdf Then
                    SendFile(Diploma.ExportToStream(ExportFormatType.PortableDocFormat), "Diploma" & extensao, tipo)
                Else
                    SendFile(Diploma.ExportToStream(ExportFormatType.WordForWindows), "Diploma" & extensao, tipo)
                End If

            End Using


        End If
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' No bytes are kept; the diploma reaches the user only through SendFile in GeraMapa.
    ''' </summary>
    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Runs the same dialog-driven path as a user click.
    ''' </summary>
    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        cmdReport.PerformClick()
    End Sub
End Class
