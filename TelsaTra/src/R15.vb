' Produces an enrolment certificate for the matricula currently set in ReportingHelper. Clicking
' btRpt opens a JEscolhe_PDFouDOC dialog, whose SelecionouOpcoes event calls Imprime with the
' chosen content type and file extension. Imprime loads the matricula, its student and its turma,
' and turns the turma's year key into a grade label. It then fills the Crystal certificate with
' school, student and class data and sends it as a PDF or Word download. The IAmReportButton
' members expose the button's tooltip and text as report names, and Print runs the same click
' path.
Imports GalmelioMais.Core.Shared
Imports GalmelioMais.Core.Web.Extensions

Public Class R15
    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IAmReportButton

    Dim sImpressoes As New RecorrenteService.Services.ImpressoesServicesNew
    Dim ServicoTurma As New RecorrenteService.Services.TurmaService

    ''' <summary>
    ''' A fresh dialog is created on each click with the handler attached to it, and Imprime runs
    ''' when that dialog raises SelecionouOpcoes.
    ''' </summary>
    Private Sub btRpt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRpt.Click
        Dim Form As New JEscolhe_PDFouDOC
        AddHandler Form.SelecionouOpcoes, AddressOf Imprime
        Form.ShowDialog()
    End Sub

    Private Sub Imprime(ByVal tipo As DownloadContentType, ByVal extensao As String)
        Dim streams As New List(Of IO.Stream)

        Dim idM As Integer = ReportingHelper.Reporting_FK_Matricula
        Dim mat As New TelsaTraDAL.DAL.Matricula(idM)
        ' The student record is loaded through mat.Fk_Aluno, so the matricula has to be loaded
        ' first.
        Dim al As New GalmelioDal.DALIDENT.IdentAluno(mat.Fk_Aluno)

        ' The turma is reached by joining Turma to OfertaCurricular, OfertaTurno and
        ' LinhaMatricula and filtering LinhaMatricula by this matricula id. ExecuteSingle maps the
        ' result to one Turma.
        Dim Turma As TelsaTraDAL.DAL.Turma = TelsaTraDAL.DAL.DB.Select().From(TelsaTraDAL.DAL.Turma.Schema).
            InnerJoin(TelsaTraDAL.DAL.OfertaCurricular.Fk_TurmaColumn, TelsaTraDAL.DAL.Turma.Pk_TurmaColumn).
            InnerJoin(TelsaTraDAL.DAL.OfertaTurno.Fk_OfertaCurricularColumn, TelsaTraDAL.DAL.OfertaCurricular.Pk_OfertaCurricularColumn).
            InnerJoin(TelsaTraDAL.DAL.LinhaMatricula.Fk_OfertaTurnoColumn, TelsaTraDAL.DAL.OfertaTurno.Pk_OfertaTurnoColumn).
            Where(TelsaTraDAL.DAL.LinhaMatricula.Columns.Fk_Matricula).IsEqualTo(idM).
            ExecuteSingle(Of TelsaTraDAL.DAL.Turma)
        Dim Ano As String = ""
        ' Fk_Ano values map to grade labels; for example, 15 gives "11º". Any other value leaves
        ' Ano empty, so the Ano field prints blank.
        Select Case Turma.Fk_Ano
            Case 14
                Ano = "10º"
            Case 15
                Ano = "11º"
            Case 16
                Ano = "12º"
        End Select
        Using report As New Reports.R15_CertidaoMatricula()

            report.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            report.Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text = "'" & Utils.FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"
            report.DataDefinition.FormulaFields("AnoLectivoCorrente").Text = "'" & UserHelper.AnoLectivoTexto & "'"
            report.DataDefinition.FormulaFields("Ano").Text = "'" & Ano & "'"
            report.DataDefinition.FormulaFields("Turma").Text = "'" & Utils.FazTexto(Turma.Designacao) & "'"
            report.DataDefinition.FormulaFields("Numero").Text = "'" & mat.NumeroOrdemTurma & "'"
            ' TextoSituacao gets an empty string literal, so the certificate shows no situation
            ' text.
            report.DataDefinition.FormulaFields("TextoSituacao").Text = "''"
            report.DataDefinition.FormulaFields("NumProcesso").Text = "'" & al.NumeroProcesso & "'"
            report.DataDefinition.FormulaFields("ConcelhoEscola").Text = "'" & Utils.FazTexto(UserHelper.EscolaConcelhoFreguesiaImprimir) & "'"
            ' The certificate date is the current date in the current culture's short date format.
            report.DataDefinition.FormulaFields("DataCertidao").Text = "'" & Now.ToShortDateString & "'"
            report.DataDefinition.FormulaFields("NomeChefeSA").Text = "'" & Utils.FazTexto(UserHelper.EscolaNomeChefeServicos) & "'"
            report.DataDefinition.FormulaFields("ServicoAdmin").Text = "'" & Utils.FazTexto(UserHelper.EscolaNomeCargoChefeServicos) & "'"

            report.DataDefinition.FormulaFields("NomeEscola").Text = "'" & Utils.FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"
            report.DataDefinition.FormulaFields("NomeAluno").Text = "'" & Utils.FazTexto(al.Nome) & "'"
            report.DataDefinition.FormulaFields("NomePai").Text = "'" & Utils.FazTexto(al.Pai) & "'"
            report.DataDefinition.FormulaFields("NomeMae").Text = "'" & Utils.FazTexto(al.Mae) & "'"
            report.DataDefinition.FormulaFields("DataNascimento").Text = "'" & al.Nascimento.ToShortDateString & "'"


            report.DataDefinition.FormulaFields("NISS").Text = "'" & al.SubsidioNumero & "'"
            report.DataDefinition.FormulaFields("NumeroIdentificacao").Text = "'" & al.OutroDocIdent & "'"


            ' The header subreport is filled through SetFormula(Of String) instead of by assigning
            ' quoted Text as the fields above do.
            report.Subreports(1).SetFormula(Of String)("EmailEscola", UserHelper.EscolaEmailEscola)
            report.Subreports(1).SetFormula(Of String)("FaxEscola", UserHelper.EscolaFaxEscola)
            report.Subreports(1).SetFormula(Of String)("MoradaEscola", UserHelper.EscolaMoradaEscola)
            report.Subreports(1).SetFormula(Of String)("TelEscola", UserHelper.EscolaTelefoneEscola)
            report.Subreports(1).SetFormula(Of String)("NomeMod", btRpt.Text)

            ' Any content type other than PDF produces a Word export. The file name is "Certidao"
            ' plus the extension the dialog supplied.
            If tipo = DownloadContentType.PDF Then
                SendFile(report.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat), "Certidao" & extensao, DownloadContentType.PDF)
            Else
                SendFile(report.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.WordForWindows), "Certidao" & extensao, DownloadContentType.Word)
            End If
        End Using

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

    ''' <summary>
    ''' Print reuses the click handler, so it opens the same dialog as a user click.
    ''' </summary>
    Public Sub Print(ByVal send As Boolean) Implements IAmReportButton.Print
        btRpt.PerformClick()
    End Sub

End Class
