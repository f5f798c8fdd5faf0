' Builds the habilitation certificate for the student currently selected in ReportingHelper and
' sends it as PDF or Word from a report button control. A click opens a choice dialog filled with
' the student and habilitation keys, and the dialog's SelecionouOpcoes event calls Imprime with
' the output type, file extension and habilitation id. Imprime loads the student, finds that
' habilitation, formats the birthplace, builds a per-discipline table and derives the attendance
' status. It then fills the R33_CertificadoHabilitacoes formulas and subreports and exports the
' result through SendFile. The interface members expose the button texts as report names and let
' callers start the same click path.
Imports Gizmox.WebGUI.Forms
Imports GalmelioDal
Imports TelsaTraDAL.DAL
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services
Imports Reports
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Web.Extensions
Imports GalmelioMais.Reporting
Imports Telerik.Reporting
Imports Telerik.Reporting.Processing
Imports GalmelioMais.Core.Shared

Public Class R33

    Inherits UserControlBase
    Implements IAmReportButton

    ''' <summary>
    ''' Backing field for the PDF property.
    ''' </summary>
    Private _pdf As Byte()

    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click
        Dim x As New JEscolhe_PDFouDOCComHabilitacao

        x.PopulateForm(ReportingHelper.Reporting_FK_Aluno, ReportingHelper.Reporting_PK_Habilitacao)
        ' The handler is attached before ShowDialog, so the options chosen in the dialog reach
        ' Imprime as its three arguments.
        AddHandler x.SelecionouOpcoes, AddressOf Imprime
        x.ShowDialog()
    End Sub

    Private Sub Imprime(tipo As DownloadContentType, extensao As String, idHabilitacao As Integer)

        ' Every early exit below resets the cursor to Default before leaving, so the wait cursor
        ' does not stay on after a warning.
        Me.Cursor = Cursors.WaitCursor

        Dim idAluno As Integer = ReportingHelper.Reporting_FK_Aluno
        Dim aluno As GalmelioDal.DALIDENT.IdentAluno = New DALIDENT.IdentAluno(idAluno)
        If aluno Is Nothing Then
            MyMsg.W("Não existem dados para serem impressos.")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' ID correspondente ao TipoIdentificação
        Dim TipoIdentificacao As String = UtilService.DaTipoIdentificacao(aluno.Id_TipoDocIdent, False)

        ' An empty list warns and stops; otherwise the habilitation chosen in the dialog is looked
        ' up in it.
        Dim ListaHabilitacoes As List(Of DTOHabilitacaoDoAluno) = New HabilitacoesServiceNew().DaListaHabilitacoesDoAluno(idAluno)

        If (ListaHabilitacoes.Count = 0) Then
            MyMsg.W("O aluno não tem habilitações.")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim h As DTOHabilitacaoDoAluno
        ' When the chosen id is not in the list, Find returns Nothing, the whole block below is
        ' skipped and only the cursor is reset, with no message.
        h = ListaHabilitacoes.Find(Function(x) x.PK_HabilitacoesRecorrente = idHabilitacao)

        If h IsNot Nothing Then

            Dim c As New TelsaTraDAL.DAL.Curso(h.FK_Curso)
            Dim NomeCurso As String
            If c IsNot Nothing Then
                NomeCurso = c.Nome
            End If

            ' NAO TOCAR
            Dim utilServ As New UtilService
            ' Id_Naturalidade goes through VerificaCampoNuloVemDaBaseDados with "0" as the
            ' fallback before being turned into a parish code.
            Dim NaturalidadeAluno As String = utilServ.DaCodFreguesia(VerificaCampoNuloVemDaBaseDados(aluno.Id_Naturalidade, "0"))
            ' The first four characters of the parish code are the key for the county lookup
            ' below; a code such as "123456" gives "1234".
            Dim p1 As String = Mid(NaturalidadeAluno, 1, 4)
            Dim NatTexto As String = "na freguesia de {0}, concelho de {1}"
            ' Exactly this code switches the text to the country form, built from
            ' Id_NaturalidadePais; any other code fills the parish and county template.
            If NaturalidadeAluno = "990101" Then
                Dim nacionalidade As String = New GalmelioDal.DALMISI.Nacionalidade_Misi(aluno.Id_NaturalidadePais).Nacionalidade
                NatTexto = "no país " & nacionalidade
            Else
                Dim NatFreg As New DALMISI.Freguesias_Misi(aluno.Id_Naturalidade)
                Dim NatConc As New DALMISI.Concelhos_Misi(DALMISI.Concelhos_Misi.Columns.CodConc, p1)
                NatTexto = String.Format(NatTexto, NatFreg.Freguesia, NatConc.Concelho)
            End If

            Dim ListaDisciplinas As DataTable
            ListaDisciplinas = New DataTable


            ' All four columns are strings, so numeric counts are stored as text; these names are
            ' what the report's table sees once the DataTable is set as its data source.
            ListaDisciplinas.Columns.Add("Disciplina", GetType(String))
            ListaDisciplinas.Columns.Add("ModulosConcluidos", GetType(String))
            ListaDisciplinas.Columns.Add("TotalModulos", GetType(String))
            ListaDisciplinas.Columns.Add("ClssificacaoFinal", GetType(String))
            ListaDisciplinas.AcceptChanges()

            Dim nn As Integer
            Dim ClassificacaoFinal As String
            ' Disciplines are sorted by Ordem, so certificate rows follow that order rather than
            ' the list order.
            For Each d As DTOHabilitacaoDisciplina In (From x In h.ListaDisciplinasHabilitacao Order By x.Ordem)

                nn = d.ListaModulos.Count
                ' Counts modules graded above 9 that lack administrative approval, then adds the
                ' administratively approved ones; with grades 12, 8 and 10 plus one approved
                ' module, the result is 2 + 1 = 3 of nn = 4.
                Dim ModulosConcluidos As Integer = d.ListaModulos.FindAll(Function(x) x.Nota > 9 And x.AprovacaoAdm = 0).Count

                ModulosConcluidos += d.ListaModulos.FindAll(Function(x) x.AprovacaoAdm = True).Count

                ' A zero final classification prints "--"; a value such as 14 prints "14 ("
                ' followed by PorExtenso2's text and ")".
                ClassificacaoFinal = "--"
                If d.ClassificacaoFinal <> 0 Then
                    ClassificacaoFinal = d.ClassificacaoFinal & " (" & utilServ.PorExtenso2(d.ClassificacaoFinal) & ")"
                End If

                ListaDisciplinas.Rows.Add(
                                        d.NomeDisciplina,
                                        ModulosConcluidos,
                                    nn,
                                ClassificacaoFinal)

            Next
            ListaDisciplinas.AcceptChanges()

            ' A habilitation with no disciplines produces no table rows, so nothing is printed.
            If (ListaDisciplinas.Rows.Count = 0) Then
                MyMsg.W("Não existem dados para serem impressos.")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Finds the student's enrolments joined through the class offer chain down to Turma,
            ' keeping classes whose school year is at least the current
            ' UserHelper.AnoLectivoInteiro.
            Dim dt As DataTable = DB.Select().
                              From(Matricula.Schema).
                              InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn).
                              InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn).
                              InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).
                              InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn).
                              Where(Matricula.Columns.Fk_Aluno).IsEqualTo(idAluno).
                              And(Turma.Columns.AnoLectivo).IsGreaterThanOrEqualTo(UserHelper.AnoLectivoInteiro).
                              ExecuteDataSet.Tables(0)

            ' Status defaults to "Frequenta", becomes "Frequentou" when no current or later
            ' enrolment exists, and a course average above 0 overrides both with "Concluiu".
            Dim ConcluiuFrequenta As String = "Frequenta"

            If (dt.Rows.Count = 0) Then
                ConcluiuFrequenta = "Frequentou"
            End If

            If (h.MediaCurso > 0) Then
                ConcluiuFrequenta = "Concluiu"
            End If

            Dim db1 As New UtilService
            Dim NomeCurso1 As String = c.Nome
            ' For courses with internal code "NP", the printed name comes from the course that
            ' shares the same Cod_Me.
            If c.CodigoInterno = "NP" Then
                NomeCurso1 = New TelsaTraDAL.DAL.Curso(TelsaTraDAL.DAL.Curso.Columns.Cod_Me, c.Cod_Me).Nome
            End If

            ' The Using block disposes the report once the export stream has been handed to
            ' SendFile.
            Using reportR33 = New R33_CertificadoHabilitacoes
                ' Subreport 0 holds the logos and the school name; subreport 1, filled further
                ' down, holds the school contacts and the "R33" module tag.
                reportR33.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)

                reportR33.Subreports(0).SetFormula("NomeEscola", UserHelper.EscolaNomeEscolaImpressao)
                reportR33.SetFormula("CargoServicosAdministrativos", UserHelper.EscolaNomeCargoChefeServicos)
                reportR33.SetFormula("ChefeSAE", UserHelper.EscolaNomeChefeServicos)
                reportR33.SetFormula("Ciclo", "Curso " & NomeCurso1 & " - Recorrente")
                reportR33.SetFormula("ConcelhoEscola", UserHelper.EscolaConcelhoFreguesiaImprimir)
                reportR33.SetFormula("Concluiu_Frequenta", ConcluiuFrequenta)
                reportR33.SetFormula("Curso", NomeCurso1)
                reportR33.SetFormula("DadosDocIdentificacao", " com a data de validade de " & aluno.ValidadeDocIdent.ToShortDateString())
                ' A conclusion date equal to 1 January 1900 is treated as unset and printed as a
                ' blank date line.
                reportR33.SetFormula("DataConclusao", If(h.DataConclusao = New Date(1900, 1, 1), "___/___/______", h.DataConclusao.ToShortDateString()))
                reportR33.SetFormula("DataNascimento", aluno.Nascimento.ToShortDateString())
                reportR33.SetFormula("DocIdentificacao", TipoIdentificacao)
                reportR33.SetFormula("Freguesia", NatTexto)
                ' Averages are shown as the number followed by its PorExtenso2 text, with
                ' "valores" for the course average and "pontos" for the access average.
                reportR33.SetFormula("MediaFinal", h.MediaCurso & " (" & db1.PorExtenso2(h.MediaCurso) & ") valores")
                reportR33.SetFormula("NomeAluno", aluno.Nome)
                reportR33.SetFormula("NomeMae", aluno.Mae)
                reportR33.SetFormula("NomePai", aluno.Pai)
                reportR33.SetFormula("NumDocIdentificacao", aluno.OutroDocIdent)
                reportR33.SetFormula("NumProcAluno", aluno.NumeroProcesso.ToString)
                reportR33.SetFormula("MediaAcesso", h.MediaAcessoES.ToString & " (" & db1.PorExtenso2(h.MediaAcessoES) & ") pontos")

                reportR33.Database.Tables(0).SetDataSource(ListaDisciplinas)

                reportR33.Subreports(1).SetFormula("EmailEscola", UserHelper.EscolaEmailEscola)
                reportR33.Subreports(1).SetFormula("FaxEscola", UserHelper.EscolaFaxEscola)
                reportR33.Subreports(1).SetFormula("MoradaEscola", UserHelper.EscolaMoradaEscola)
                reportR33.Subreports(1).SetFormula("TelEscola", UserHelper.EscolaTelefoneEscola)
                reportR33.Subreports(1).SetFormula("NomeMod", "R33")

                ' Pdf exports PDF and any other type exports Word. The file extension comes
                ' from the choice made in the dialog.
                If tipo = DownloadContentType.Pdf Then
                    SendFile(reportR33.ExportToStream(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat), "CertificadoDeHabilitacoes" & extensao, tipo)
                Else
                    SendFile(reportR33.ExportToStream(CrystalDecisions.Shared.ExportFormatType.WordForWindows), "CertificadoDeHabilitacoes" & extensao, tipo)
                End If

            End Using
            ' The discipline table is disposed only after the report built from it has been
            ' exported and disposed.
            ListaDisciplinas.Dispose()

        End If

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The long report name is the tooltip text attached to the print button.
    ''' </summary>
    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            Return Me.ToolTip1.GetToolTip(Me.btPrint)
        End Get
    End Property

    ''' <summary>
    ''' The short report name is the print button's caption.
    ''' </summary>
    Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return Me.btPrint.Text
        End Get
    End Property

    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    ''' <summary>
    ''' Clicks the print button in code, so callers go through the same option dialog and Imprime
    ''' path as a user click.
    ''' </summary>
    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        Me.btPrint.PerformClick()
    End Sub
End Class
