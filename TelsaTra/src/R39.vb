' Prints the grade sheet for a make-up exam. The report button click opens a dialog, and that
' dialog's RegimeEscolhido event calls the private Print overload with the chosen regime, output
' type, extension, observation id, absence handling and print date. That overload checks the
' active make-up period and the exam chosen elsewhere through ReportingHelper. It then finds the
' matching exam row, builds one sheet line per enrolled student and sends an R100 report as PDF or
' Word.
Imports System.ComponentModel
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Shared
Imports GalmelioMais.Recaptcha.WebGui
Imports TelsaTraDAL.DAL
Imports Gizmox.WebGUI.Forms
Imports Relatorios.Recorrente
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Reporting
Imports GalmelioMais.Core.Web
''' <summary>
''' Pauta de Classif.Exames(com classif.e dat.discrimin.portCompon.,bem como sitfinal
''' </summary>
Public Class R39
    Inherits UserControlBase

    Implements IAmReportButton

    Private _send As Boolean = True
    Private _pdf As Byte()

    <Browsable(False)>
    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    ''' <summary>
    ''' The long report name is the tooltip text attached to the print button.
    ''' </summary>
    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            Return ToolTip1.GetToolTip(btPrint)
        End Get
    End Property

    ''' <summary>
    ''' The short name is the button caption, which also becomes the base of the downloaded file
    ''' name.
    ''' </summary>
    Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return btPrint.Text
        End Get
    End Property

    ''' <summary>
    ''' Simulates a click, so external callers go through the same choice dialog as a user would.
    ''' </summary>
    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        _send = send
        btPrint.PerformClick()
    End Sub

    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click
        Dim dlg As New JEscolhaRegimeEAverbamentoEDataImpressao
        ' The dialog's RegimeEscolhido event is what triggers the private Print overload below.
        AddHandler dlg.RegimeEscolhido, AddressOf Print
        dlg.ShowDialog()
    End Sub

    Private Sub Print(regime As String, tipo As DownloadContentType, extensao As String, idObs As String, sitFaltas As Boolean, data As Date)
        ' The exam must already have been selected elsewhere in the screen through
        ' ReportingHelper. It is only checked for Nothing after the period and discipline checks.
        Dim exrec As RecorrenteService.DALDTOs.DTOExamesRecuperacaoDisciplina = ReportingHelper.Reporting_ExameRecuperacaoParaImpressao


        Dim OBS As String = ""
        If idObs <> "" Then
            OBS = (New RecorrenteService.GestorDeObservacoes).GetDescricaoObservacao(idObs)
        End If


        ' Takes the first make-up period of the current school year whose Activo is not zero. None
        ' found, or a zero key, stops with a warning.
        Dim epoca = DB.Select() _
                        .From(EpocaRecuperacao.Schema) _
                        .Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(UserHelper.AnoLectivoInteiro) _
                        .And(EpocaRecuperacao.Columns.Activo).IsNotEqualTo(0).ExecuteAsCollection(Of EpocaRecuperacaoCollection)().FirstOrDefault

        If epoca Is Nothing OrElse epoca.Pk_EpocaRecuperacao = 0 Then
            MyMsg.W("Não há uma epoca ativa!")
            Exit Sub
        End If

        If ReportingHelper.Reporting_NomeDisciplinaExame = "" Then
            MyMsg.W("Não selecionou uma disciplina!")
            Exit Sub
        End If

        If exrec Is Nothing Then
            MyMsg.W("Não selecionou um exame!")
            Exit Sub
        End If

        Dim report As New Relatorios.Recorrente.R100
        Dim formula As New R100.Formula
        formula.DataImpressao = data.Day & " de " & Utils.DaNomeMes(data.Month, False) & " de " & data.Year
        formula.DataProva1 = exrec.DataExEscrito.To_ddmmyyyy_ZeroPadded
        ' The oral date is shown only for exams with an oral part. A 1 January 1900 value is
        ' treated as no date and leaves the field empty.
        formula.DataProva2 = If(exrec.SujeitoExameOral = True AndAlso IsDate(exrec.DataExOral) AndAlso exrec.DataExOral <> New Date(1900, 1, 1), exrec.DataExOral.To_ddmmyyyy_ZeroPadded, "")
        formula.Disciplina = ReportingHelper.Reporting_NomeDisciplinaExame
        formula.Modulos = exrec.Modulos
        formula.NomeOrgaoGestao = UserHelper.EscolaNomePresidente
        formula.Observacoes = OBS
        formula.TipoOrgaoGestao = UserHelper.EscolaNomeCargoOrgaoGestao
        formula.TipoProva1 = "escrita"
        formula.TipoProva2 = If(exrec.SujeitoExameOral = True, "oral", "")
        formula.DataConferido = data.To_ddmmyyyy_ZeroPadded
        formula.NomeEscola = UserHelper.EscolaNomeEscolaImpressao

        ' Any exception while reading or converting the school logo is swallowed, so the report
        ' still prints without a logo.
        Try
            If UserHelper.LogotiposRelatoriosProfissional.Logotipo_Escola.Length > 0 Then
                formula.LogoEscola = Images.ToImage(UserHelper.LogotiposRelatoriosProfissional.Logotipo_Escola)
            End If
        Catch ex As Exception

        End Try


        formula.TabelaNotas = New List(Of R100.Formula.DadosPauta)

        ' Strips a known option suffix from the displayed discipline name and records a group id
        ' for it. For example, "X (Esp. 12)" becomes "X" with id 43. A name with no suffix keeps
        ' id 0. If several suffixes appear, the last check wins.
        Dim nome As String = ReportingHelper.Reporting_NomeDisciplinaExame
        Dim idGrupoOpcaoDisciplinar As Integer = 0
        If nome.Contains(" (Geral 10/11)") Then
            idGrupoOpcaoDisciplinar = 21
            nome = nome.Replace(" (Geral 10/11)", "")
        End If
        If nome.Contains(" (Esp. 10/11)") Then
            idGrupoOpcaoDisciplinar = 24
            nome = nome.Replace(" (Esp. 10/11)", "")
        End If
        If nome.Contains(" (Esp. 12)") Then
            idGrupoOpcaoDisciplinar = 43
            nome = nome.Replace(" (Esp. 12)", "")
        End If

        ' Loads the discipline by its full name, which only matches after the suffix has been
        ' removed.
        Dim disc As New Disciplina(Disciplina.Columns.NomeExtenso, nome)

        ' Matches the stored exam on period, discipline, module id string and option group. All
        ' four must agree with the selection.
        Dim exrecDb = DB.Select() _
            .From(ExameRecuperacao.Schema) _
            .Where(ExameRecuperacao.Columns.Fk_EpocaRecuperacao).IsEqualTo(epoca.Pk_EpocaRecuperacao) _
            .And(ExameRecuperacao.Columns.Fk_Disciplina).IsEqualTo(disc.Pk_Disciplina) _
            .And(ExameRecuperacao.Columns.IDsModulos).IsEqualTo(exrec.Modulos) _
            .And(ExameRecuperacao.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(idGrupoOpcaoDisciplinar) _
            .ExecuteAsCollection(Of ExameRecuperacaoCollection)().FirstOrDefault


        ' When no matching exam row exists, nothing is sent and no message is shown.
        If Not exrecDb Is Nothing AndAlso exrecDb.Pk_ExameRecuperacao <> 0 Then

            Dim dtInscricoes As DataTable = DB.Select().From(InscricaoExame.Schema).Where(InscricaoExame.Columns.Fk_ExameRecuperacao).IsEqualTo(exrecDb.Pk_ExameRecuperacao).ExecuteDataSet.Tables(0)
            ' Distinct student ids from the enrolments drive both the identity lookup and the IN
            ' filter of the enrolment query.
            Dim lstAlunos As List(Of Integer) = DataTables.Distinct(dtInscricoes, InscricaoExame.Columns.Fk_Aluno)

            Dim dictAlunos As Dictionary(Of Integer, GalmelioDal.DALIDENT.IdentAluno) = RecorrenteService.Services.ImpressoesServicesNew.DaIdentAlunos(lstAlunos.ToList)

            Dim lstSit As List(Of SituacaoMatricula) = (New SituacaoMatriculaCollection).Load.GetList

            ' One row per distinct student, situation, class and year for this discipline in the
            ' current school year. Situation ids 2, 3 and 5 are excluded.
            Dim dtSM As DataTable = DB.Select("DISTINCT " & Matricula.Columns.Fk_Aluno & " Fk_Aluno", LinhaMatricula.Columns.Fk_SituacaoMatricula, Turma.Columns.Designacao & " Designacao", Turma.Columns.Fk_Ano) _
                          .From(Matricula.Schema).InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn).InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn).InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                          .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
                          .Where(Turma.Columns.AnoLectivo).IsEqualTo(UserHelper.AnoLectivoInteiro) _
                          .And(LinhaMatricula.Columns.Fk_SituacaoMatricula).NotIn(New Object() {2, 3, 5}) _
                          .And(MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(disc.Pk_Disciplina) _
                          .And(Matricula.Columns.Fk_Aluno).In(lstAlunos) _
                          .ExecuteDataSet.Tables(0)


            Dim uts As New RecorrenteService.Services.UtilService
            For Each drel As DataRow In dtInscricoes.Rows
                Dim fk_aluno As Integer = drel.Try("Fk_Aluno", 0)
                Dim aluno As GalmelioDal.DALIDENT.IdentAluno = dictAlunos(fk_aluno)
                ' A student with several matching rows gets the first one. A student with none
                ' keeps situation 0, an empty class and year 0.
                Dim rows() As DataRow = dtSM.Select("Fk_Aluno = " & fk_aluno)
                Dim fk_SM As Integer = 0
                Dim turmaDesignacao As String = ""
                Dim fk_ano As Integer = 0
                If rows.Length > 0 Then
                    fk_SM = rows(0).Try(LinhaMatricula.Columns.Fk_SituacaoMatricula, 0)
                    turmaDesignacao = rows(0).Try(Of String)("Designacao", "")
                    fk_ano = rows(0).Try(Turma.Columns.Fk_Ano, 0)
                End If

                Dim sit As String = ""
                ' A discipline-level situation, when non-zero, takes priority over the enrolment
                ' situation. If both are 0, sit stays empty.
                Dim Comsitdisc As Integer = RecorrenteService.SituacaoModuloService.GetSitacao(fk_aluno, disc.Pk_Disciplina, idGrupoOpcaoDisciplinar, fk_ano, UserHelper.AnoLectivoPeriodoActivo)

                If Comsitdisc <> 0 Then
                    sit = lstSit.Find(Function(x As SituacaoMatricula) x.Pk_SituacaoMatricula = Comsitdisc).Abreviatura
                ElseIf fk_SM <> 0 Then
                    sit = lstSit.Find(Function(x As SituacaoMatricula) x.Pk_SituacaoMatricula = fk_SM).Abreviatura
                End If

                ' And binds tighter than OrElse, so this reads as (P and not P) or (NP and not
                ' NP). With regime "P", a student whose sit is "NP" or empty is skipped. Any other
                ' regime value keeps every student.
                If regime = "P" And sit <> "P" OrElse regime = "NP" And sit <> "NP" Then
                    Continue For
                End If

                Dim situacaofinal As String = "Não Aprovado"
                ' The grade is rounded half away from zero before the pass test. So 9.5 becomes 10
                ' and passes, while 9.4 becomes 9 and fails.
                If Math.Round(drel.Try(Of Double)("Nota", 0), 0, MidpointRounding.AwayFromZero) > 9 Then situacaofinal = "Aprovado"

                Dim notaOral As String = drel.Try(Of String)("NotaOral", "--")
                Dim notaEscrita As String = drel.Try(Of String)("NotaEscrita", "--")
                Dim nota As String = drel.Try(Of String)("Nota", "")
                ' Exams without an oral part show an empty oral grade instead of the "--" default.
                If exrec.SujeitoExameOral = False Then
                    notaOral = ""
                End If
                ' A written absence overrides the grades and the pass result. sitFaltas decides
                ' whether the result reads "Faltou" or "Não Aprovado".
                If drel.Try(Of Boolean)("Faltou", False) Then
                    notaOral = "--"
                    notaEscrita = "F"
                    nota = "--"
                    situacaofinal = If(sitFaltas = True, "Faltou", "Não Aprovado")
                End If
                ' The oral absence check runs after the written one and only for oral exams. When
                ' both flags are set, the oral column ends as "F".
                If drel.Try(Of Boolean)("FaltouOral", False) And exrec.SujeitoExameOral = True Then
                    notaOral = "F"
                    nota = "--"
                    situacaofinal = If(sitFaltas = True, "Faltou", "Não Aprovado")
                End If
                Dim dadosPauta As New R100.Formula.DadosPauta
                ' Only a numeric grade gets a written-out form, rounded half away from zero first.
                ' A grade of "--" or an empty one gives an empty description.
                dadosPauta.CFDescricao = If(IsNumeric(nota), uts.PorExtenso2(CInt(Math.Round(CDec(nota), 0, MidpointRounding.AwayFromZero))), "")
                dadosPauta.CFNota = nota
                dadosPauta.Nome = aluno.Nome
                dadosPauta.NotaProva1 = notaEscrita
                dadosPauta.NotaProva2 = notaOral
                dadosPauta.Nr = aluno.NumeroProcesso
                dadosPauta.SituacaoFinal = situacaofinal
                dadosPauta.TipoRegime = sit
                dadosPauta.TipoProva1 = "E"
                dadosPauta.TipoProva2 = If(exrec.SujeitoExameOral = True, "O", "")
                dadosPauta.Turma = turmaDesignacao

                formula.TabelaNotas.Add(dadosPauta)
            Next

            ' Alphabetical order and the default both sort by name. Only the process-number
            ' setting sorts by Nr, and the alphabetical setting wins when both are on.
            If UserHelper.OrdemPautaAlfabetica = True Then
                formula.TabelaNotas = formula.TabelaNotas.OrderBy(Function(x) x.Nome).ToList
            ElseIf UserHelper.NumPautaTurmaProcesso = True Then
                formula.TabelaNotas = formula.TabelaNotas.OrderBy(Function(x) x.Nr).ToList
            Else
                formula.TabelaNotas = formula.TabelaNotas.OrderBy(Function(x) x.Nome).ToList
            End If

            report.SetToReport(formula)
            ' PDF output exits early. Every other content type is rendered as a Word 2007 document
            ' with the same file name pattern.
            If tipo = DownloadContentType.PDF Then
                SendFile(report.ToPDF, NomeReduzidoRelatorio & extensao, tipo)
                Exit Sub
            End If
            SendFile(report.ToWord2007, NomeReduzidoRelatorio & extensao, tipo)
        End If
    End Sub

End Class
