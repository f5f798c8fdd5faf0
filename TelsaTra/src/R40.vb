' Builds a grade sheet for the discipline and module currently selected in ReportingHelper and
' sends it to the user as a PDF or Word file. A click on the print button, or a call to the public
' Print, opens a dialog. When the dialog raises its chosen-regime event, the private Print
' overload loads the evaluation records, student identities and enrolment situations. It then
' filters the students by regime, fills the report data, sorts the rows and downloads the file.
' School-wide names, logos and ordering flags come from UserHelper.
Imports Relatorios.Recorrente
Imports GalmelioMais.Core.Shared
Imports GalmelioMais.Core.Extensions
Imports Gizmox.WebGUI.Common
Imports Gizmox.WebGUI.Forms
Imports SubSonic
Imports TelsaTraDAL.DAL
Imports GalmelioMais.Core.Web
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services
Imports RecorrenteService
Imports GalmelioMais.Reporting
Imports GalmelioMais.Core.Extensions.Data

Partial Public Class R40
    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IAmReportButton


#Region " My Properties "

    ''' <summary>
    ''' Holds the flag given to the public Print, set before the click is simulated.
    ''' </summary>
    Private _send As Boolean = True

    Private _pdf As Byte()
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property


#End Region


#Region " Constructor "

    Public Sub New()

        ' This call is required by the Web Form Designer.
        InitializeComponent()

    End Sub

#End Region


#Region " IAmReportButton Properties "

    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            ' The long report name is the print button's tooltip text, so editing the tooltip
            ' changes what the interface reports.
            Return Me.ToolTip1.GetToolTip(btPrint)
        End Get
    End Property
    Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            ' The button caption also becomes the download file name, with the chosen extension
            ' appended.
            Return btPrint.Text
        End Get
    End Property

#End Region

#Region " IAmReportButton Methods "

    ''' <summary>
    ''' Lets a host start the report without a user click; it goes through the same click handler,
    ''' so the dialog still appears.
    ''' </summary>
    Public Sub Print(ByVal send As Boolean) Implements IAmReportButton.Print
        _send = send
        btPrint.PerformClick()
    End Sub

    Private Sub btPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPrint.Click

        Dim g = New JEscolhaRegimeEAverbamentoEDataImpressao
        ' The report is built only when the dialog raises RegimeEscolhido; the private Print
        ' overload receives the user's choices as that event's arguments.
        AddHandler g.RegimeEscolhido, AddressOf Print
        g.ShowDialog()
    End Sub
    Private Sub Print(ByVal regime As String, ByVal tipo As DownloadContentType, ByVal extensao As String, ByVal idObs As String, sitFaltas As Boolean, data As Date)

        Dim obs As String = ""
        ' An empty id leaves the observations blank and skips the lookup.
        If idObs <> "" Then
            obs = (New GestorDeObservacoes).GetDescricaoObservacao(idObs)
        End If

        Dim r = New R100
        Dim disciplinaRelatorio = New Disciplina(ReportingHelper.Reporting_FK_Disciplina)
        Dim dadosRelatorio = New R100.Formula
        With dadosRelatorio
            ' The day is written unpadded, the month as the name from Utils.DaNomeMes and the year
            ' in full, joined with " de ".
            .DataImpressao = data.Day & " de " & Utils.DaNomeMes(data.Month, False) & " de " & data.Year

            .DataProva1 = ""
            .DataProva2 = ""

            .Disciplina = disciplinaRelatorio.NomeExtenso

            .Modulos = ReportingHelper.Reporting_ModuloAvaliacoes.ToString
            .NomeOrgaoGestao = UserHelper.EscolaNomePresidente
            .Observacoes = obs
            .TipoOrgaoGestao = UserHelper.EscolaNomeCargoOrgaoGestao
            .TipoProva1 = "escrita"
            .TipoProva2 = ""
            .DataConferido = data.To_ddmmyyyy_ZeroPadded
            .NomeEscola = UserHelper.EscolaNomeEscolaImpressao
            'Logotipos
            Try
                ' An empty logo array leaves LogoEscola unset; any error reading or converting the
                ' logo is swallowed, so the report still prints without it.
                If UserHelper.LogotiposRelatoriosProfissional.Logotipo_Escola.Length > 0 Then
                    .LogoEscola = UserHelper.LogotiposRelatoriosProfissional.Logotipo_Escola.ToImage
                End If

            Catch ex As Exception

            End Try


            .TabelaNotas = New List(Of R100.Formula.DadosPauta)


            'descobrir avaliação aprovado - nao aprovado pela situação de matricula das disciplinas (disciplinas)

            Dim f As String = disciplinaRelatorio.NomeExtenso
            Dim idGrupoOpcaoDisciplinar As Integer = 0
            ' A suffix on the discipline name selects the group id passed to SituacaoModuloService
            ' and is stripped from f. For example, "X (Esp. 12)" gives id 43 and f = "X". The
            ' checks run in sequence, so the last matching suffix wins, and a name with no suffix
            ' keeps id 0.
            If f.Contains(" (Geral 10/11)") Then
                idGrupoOpcaoDisciplinar = 21
                f = f.Replace(" (Geral 10/11)", "")
            End If
            If f.Contains(" (Esp. 10/11)") Then
                idGrupoOpcaoDisciplinar = 24
                f = f.Replace(" (Esp. 10/11)", "")

            End If
            If f.Contains(" (Esp. 12)") Then
                idGrupoOpcaoDisciplinar = 43
                f = f.Replace(" (Esp. 12)", "")

            End If

            ' LT holds one record per student evaluation for the current turn offering and module;
            ' every later step is driven by it.
            Dim LT = (New AvaliacaoServiceNew).DaRegistoParaAvaliacao(ReportingHelper.Reporting_FK_OfertaTurno, ReportingHelper.Reporting_ModuloAvaliacoes)
            Dim lista = (From X In LT Select X.Fk_Aluno).Distinct

            ' Every student id in LT must have an entry here, because the loop indexes dic
            ' directly.
            Dim dic As Dictionary(Of Integer, GalmelioDal.DALIDENT.IdentAluno) = ImpressoesServicesNew.DaIdentAlunos(lista.ToList)

            ' All situations are loaded once, so abbreviations can be resolved in memory for each
            ' student.
            Dim lstSituacoes As List(Of SituacaoMatricula) = (New SituacaoMatriculaCollection).Load.GetList

            ' Fetches the situation, class name and year for each listed student in this school
            ' year and discipline, excluding situations 2, 3 and 5. The aliases Fk_Aluno and
            ' Designacao let the loop filter and read rows by those names.
            Dim dt As DataTable = DB.Select(
                    "DISTINCT " & Matricula.Columns.Fk_Aluno & " Fk_Aluno",
                    LinhaMatricula.Columns.Fk_SituacaoMatricula,
                     Turma.Columns.Designacao & " Designacao",
                     Turma.Columns.Fk_Ano
                    ).
                    From(Matricula.Schema).
                    InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn).
                    InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn).
                    InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).
                    InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).
                    InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn).
                    Where(Turma.Columns.AnoLectivo).IsEqualTo(UserHelper.AnoLectivoInteiro).
                    And(LinhaMatricula.Columns.Fk_SituacaoMatricula).NotIn(2, 3, 5). 'exceto Anulado
                    And(MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(disciplinaRelatorio.Pk_Disciplina).
                    And(Matricula.Columns.Fk_Aluno).In(lista).ExecuteDataSet.Tables(0)

            Dim util = New UtilService

            For Each reg In LT

                Dim FK_Aluno As Integer = reg.Fk_Aluno

                Dim i As GalmelioDal.DALIDENT.IdentAluno = dic(FK_Aluno)
                ' Only the first matching row is used. With no row, the situation stays 0, the
                ' class name empty and the year 0.
                Dim rows = dt.Select("Fk_Aluno = " & FK_Aluno)
                Dim sm = 0
                Dim designacaoTurma As String = ""
                Dim ano As Integer = 0
                If rows.Length > 0 Then
                    sm = rows(0).Try(LinhaMatricula.Columns.Fk_SituacaoMatricula, 0)
                    designacaoTurma = rows(0).Try("Designacao", "")
                    ano = rows(0).Try(Turma.Columns.Fk_Ano, 0)
                End If

                Dim situacaoFinalAbreviatura As String = ""

                ' The module situation takes priority. A nonzero id counts as True, and zero falls
                ' back to the enrolment situation sm. If both are zero, the abbreviation stays
                ' empty.
                Dim SM1 As Integer = SituacaoModuloService.GetSitacao(FK_Aluno, disciplinaRelatorio.Pk_Disciplina, idGrupoOpcaoDisciplinar, ano, UserHelper.AnoLectivoPeriodoActivo)
                If SM1 Then
                    ' The id must exist in lstSituacoes, since Abreviatura is read from the found
                    ' item directly.
                    situacaoFinalAbreviatura = lstSituacoes.Find(Function(x) x.Pk_SituacaoMatricula = SM1).Abreviatura
                Else
                    If sm Then
                        'situação da matricula
                        situacaoFinalAbreviatura = lstSituacoes.Find(Function(x) x.Pk_SituacaoMatricula = sm).Abreviatura
                    End If
                End If

                Dim Z = False
                ' Regime "P" keeps only students whose abbreviation is "P", and "NP" keeps only
                ' "NP". Any other regime value keeps every student.
                If regime = "P" Then
                    If situacaoFinalAbreviatura = "P" Then Z = True
                ElseIf regime = "NP" Then
                    If situacaoFinalAbreviatura = "NP" Then Z = True
                Else
                    Z = True
                End If


                If Z Then

                    Dim situacaoFinal = "Não Aprovado"
                    ' A grade of 10 or more counts as approved; 9 gives "Não Aprovado".
                    If reg.Nota > 9 Then
                        situacaoFinal = "Aprovado"
                    End If
                    Dim notaProva1 = ""
                    Dim notaProva2 = ""
                    Dim nota As Integer = reg.Nota
                    Dim cf = New R100.Formula.DadosPauta
                    With cf
                        ' nota is an Integer, so IsNumeric holds and rounding leaves it unchanged;
                        ' the words come from util.PorExtenso2.
                        .CFDescricao = If(IsNumeric(nota), util.PorExtenso2(Math.Round(nota, 0, MidpointRounding.AwayFromZero)), "")
                        .CFNota = nota.ToString
                        .Nome = i.Nome
                        .NotaProva1 = notaProva2
                        .NotaProva2 = notaProva1
                        .Nr = i.NumeroProcesso
                        .SituacaoFinal = situacaoFinal
                        .TipoRegime = situacaoFinalAbreviatura
                        ' Every row gets the same fixed test types, "E" and "O".
                        .TipoProva1 = "E"
                        .TipoProva2 = "O"
                        .Turma = designacaoTurma
                    End With
                    dadosRelatorio.TabelaNotas.Add(cf)

                End If
            Next

            'filtrar nomes se tiver flag ativo ordem alfab
            If UserHelper.OrdemPautaAlfabetica Then

                ' The alphabetical flag wins over the process-number flag; when neither is set,
                ' rows are still sorted by name.
                dadosRelatorio.TabelaNotas = dadosRelatorio.TabelaNotas.OrderBy(Function(x) x.Nome).ToList
            ElseIf UserHelper.NumPautaTurmaProcesso Then

                dadosRelatorio.TabelaNotas = dadosRelatorio.TabelaNotas.OrderBy(Function(x) x.Nr).ToList
            Else
                dadosRelatorio.TabelaNotas = dadosRelatorio.TabelaNotas.OrderBy(Function(x) x.Nome).ToList
            End If


        End With
        ' The data is handed to the report only after sorting, so the printed row order follows
        ' the sorted list.
        r.SetToReport(dadosRelatorio)

        ' Only the PDF type produces PDF bytes; any other type produces a Word 2007 document, sent
        ' under the same file name pattern.
        If tipo = DownloadContentType.PDF Then
            Me.SendFile(r.ToPDF, Me.NomeReduzidoRelatorio & extensao, tipo)
        Else
            Me.SendFile(r.ToWord2007, Me.NomeReduzidoRelatorio & extensao, tipo)
        End If


    End Sub

#End Region

End Class
