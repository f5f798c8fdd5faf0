' Builds a student's individual record report. A click opens a JConfigTermos options dialog,
' filled with the current student and qualification from ReportingHelper, and Imprime runs when
' the user confirms. Imprime loads the student, the qualification, its subjects and each subject's
' module grades. It turns those into one DataTable row per module, binds the table and the formula
' values to the Crystal report, and sends the result as a Word or PDF download. The
' IAmReportButton members expose the button's labels and let callers trigger the same click path.
Imports GalmelioMais.Core.Web.Extensions

Public Class R31
    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IAmReportButton
    Private _pdf As Byte()

    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click
        ' Imprime is attached before ShowDialog so the dialog's OpcoesEscolhidas event delivers
        ' the chosen options to it. Those include the qualification id that Imprime loads.
        Dim req As New JConfigTermos()
        req.PopulateForm(ReportingHelper.Reporting_FK_Aluno, ReportingHelper.Reporting_PK_Habilitacao)
        AddHandler req.OpcoesEscolhidas, AddressOf Imprime
        req.ShowDialog()
    End Sub

    ''' <summary>
    ''' The parameters come from the dialog: a date range used only when entreDatas is set, Word
    ''' versus PDF, the signer's title, an optional observation id, whether to mark equivalence
    ''' modules, and the qualification to print.
    ''' </summary>
    Private Sub Imprime(dataInicio As Date, dataFim As Date, word As Boolean, entreDatas As Boolean, assinante As String, idObs As String, modulosEq As Boolean, idHabilitacao As Integer)
        ' Each exit path below puts the cursor back to Default: a missing qualification, an empty
        ' table, or a finished export.
        Cursor = Gizmox.WebGUI.Forms.Cursors.WaitCursor
        Dim desc As String = ""
        ' An empty observation id skips the lookup, so the Obs formula receives an empty string.
        If idObs <> "" Then desc = New RecorrenteService.GestorDeObservacoes().GetDescricaoObservacao(idObs)
        Dim rec As New GalmelioDal.DALIDENT.IdentAluno(ReportingHelper.Reporting_FK_Aluno)
        Dim hab As New TelsaTraDAL.DAL.HabilitacoesRecorrente(idHabilitacao)
        ' If the qualification record does not exist, nothing is printed and only the cursor is
        ' reset.
        If hab.IsNew = False Then
            Dim reqDisciplinas As TelsaTraDAL.DAL.HabilitacoesRecorrenteDisciplinaCollection = (New TelsaTraDAL.DAL.HabilitacoesRecorrenteDisciplinaCollection).Where(TelsaTraDAL.DAL.HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente, hab.Pk_HabilitacoesRecorrente).Load
            Dim tipoIdent As String = RecorrenteService.Services.UtilService.DaTipoIdentificacao(rec.Id_TipoDocIdent, False)
            Dim curso As New TelsaTraDAL.DAL.Curso(hab.Fk_Curso)
            Dim StrFreg As String = ""
            Dim strConcelho As String = ""
            Dim codConcelho As String = ""
            ' Naturalidade 0 means no birthplace, and parish and municipality stay empty.
            ' Otherwise the first four characters of the parish code are the municipality code.
            ' That code is looked up in Concelhos_Misi, so CodFreg must be at least four
            ' characters long.
            If rec.Id_Naturalidade <> 0 Then
                Dim f_midn As New GalmelioDal.DALMISI.Freguesias_Misi(rec.Id_Naturalidade)
                If Not f_midn.IsNew Then
                    StrFreg = f_midn.Freguesia
                    codConcelho = f_midn.CodFreg.Substring(0, 4)
                    Dim f_mic As New GalmelioDal.DALMISI.Concelhos_Misi(GalmelioDal.DALMISI.Concelhos_Misi.Columns.CodConc, codConcelho)
                    strConcelho = f_mic.Concelho
                End If
            End If
            ' The column order matters because dt.Rows.Add below passes values by position.
            ' NumTermo and Alinea are always filled with empty strings.
            Dim dt As New DataTable
            dt.Columns.Add("NomeAluno", GetType(String))
            dt.Columns.Add("NumProcesso", GetType(String))
            dt.Columns.Add("Disciplina", GetType(String))
            dt.Columns.Add("DesignacaoModulo", GetType(String))
            dt.Columns.Add("ClassificacaoFinal", GetType(String))
            dt.Columns.Add("Data", GetType(String))
            dt.Columns.Add("NumTermo", GetType(String))
            dt.Columns.Add("NumModulos", GetType(String))
            dt.Columns.Add("Alinea", GetType(String))
            dt.Columns.Add("Situacao", GetType(String))
            dt.Columns.Add("ClassificacaoModulo", GetType(String))
            dt.AcceptChanges()
            Dim servicoUtil As New RecorrenteService.Services.UtilService()
            For Each d As TelsaTraDAL.DAL.HabilitacoesRecorrenteDisciplina In reqDisciplinas
                Dim moduloAtual As DataTable = New DataTable
                ' With entreDatas, raw SQL selects the subject's modules whose DataNota lies
                ' between dataInicio and dataFim, both ends inclusive. Without it, the query
                ' builder returns every module of the subject.
                If entreDatas Then
                    Dim sqlaux As String = TelsaTraDAL.DAL.DB.Select().From(TelsaTraDAL.DAL.HabilitacoesRecorrenteDisciplinasModulo.Schema).BuildSqlStatement
                    sqlaux = sqlaux & " WHERE " & TelsaTraDAL.DAL.HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas & " = " & d.Pk_HabilitacoesRecorrenteDisciplinas
                    sqlaux = sqlaux & " AND (" & TelsaTraDAL.DAL.HabilitacoesRecorrenteDisciplinasModulo.Columns.DataNota & " >= '" & GalmelioMais.Core.Extensions.Dates.ToSqlDate(dataInicio) & "' "
                    sqlaux = sqlaux & " AND " & TelsaTraDAL.DAL.HabilitacoesRecorrenteDisciplinasModulo.Columns.DataNota & " <= '" & GalmelioMais.Core.Extensions.Dates.ToSqlDate(dataFim) & "')"
                    moduloAtual = New RecorrenteService.Services.UtilService().GetDataSet(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, sqlaux).Tables(0)
                Else
                    moduloAtual = TelsaTraDAL.DAL.DB.Select().From(TelsaTraDAL.DAL.HabilitacoesRecorrenteDisciplinasModulo.Schema).Where(TelsaTraDAL.DAL.HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).IsEqualTo(d.Pk_HabilitacoesRecorrenteDisciplinas).ExecuteDataSet.Tables(0)
                End If
                Dim complemento As String = ""
                ' Only option groups 21, 24 and 43 get a suffix: 21 gives " Geral", and 24 or 43
                ' give " Específica". The module count then adds the year. For example, group 24
                ' with 6 rows yields "Name Específica (10º/11º)". The count is taken after any
                ' date filter, so a narrowed range can drop the year tag.
                If GalmelioMais.Core.Extensions.Collections.Lists.IsIn(d.Fk_GrupoOpcaoDisciplina, 21, 24, 43) Then
                    If d.Fk_GrupoOpcaoDisciplina = 21 Then complemento = " Geral"
                    If GalmelioMais.Core.Extensions.Collections.Lists.IsIn(d.Fk_GrupoOpcaoDisciplina, 24, 43) Then complemento = " Específica"
                    If moduloAtual.Rows.Count = 3 Then complemento &= " (12º)"
                    If moduloAtual.Rows.Count = 6 Then complemento &= " (10º/11º)"
                End If
                For Each r As DataRow In moduloAtual.Rows
                    ' DataRows.Try falls back to the given default when the value cannot be read.
                    ' 1900-01-01 marks a missing date, which leaves dataString empty.
                    Dim idMod As Integer = GalmelioMais.Core.Extensions.Data.DataRows.[Try](r, TelsaTraDAL.DAL.HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Modulo, 0)
                    Dim dataNota As Date = GalmelioMais.Core.Extensions.Data.DataRows.[Try](Of Date)(r, TelsaTraDAL.DAL.HabilitacoesRecorrenteDisciplinasModulo.Columns.DataNota, New Date(1900, 1, 1))
                    Dim classificacao As Integer = GalmelioMais.Core.Extensions.Data.DataRows.[Try](r, TelsaTraDAL.DAL.HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, 0)
                    Dim aprovacaoAdministrativa As Boolean = GalmelioMais.Core.Extensions.Data.DataRows.[Try](Of Boolean)(r, TelsaTraDAL.DAL.HabilitacoesRecorrenteDisciplinasModulo.Columns.AprovacaoAdministrativa, False)
                    Dim dataString As String = ""
                    If dataNota <> New Date(1900, 1, 1) Then dataString = GalmelioMais.Core.Extensions.Dates.To_ddmmyyyy_ZeroPadded(dataNota)
                    Dim modEq As String = ""
                    ' " (Equiv.)" is appended only when the row is flagged NotaEquivalencia and
                    ' the user asked for equivalence marking.
                    If GalmelioMais.Core.Extensions.Data.DataRows.[Try](Of Boolean)(r, TelsaTraDAL.DAL.HabilitacoesRecorrenteDisciplinasModulo.Columns.NotaEquivalencia, False) Then
                        If modulosEq Then modEq = " (Equiv.)"
                    End If
                    Dim media As String = ""
                    ' The subject's final grade is repeated on every module row, with PorExtenso2
                    ' of it in parentheses. For example, 14 becomes "14 (" & PorExtenso2(14) &
                    ' ")". A grade of zero or below leaves the column empty.
                    If d.ClassificacaoFinal > 0 Then media = d.ClassificacaoFinal & " (" & servicoUtil.PorExtenso2(CInt(d.ClassificacaoFinal)) & ")"
                    Dim classificaoStr As String = ""
                    If classificacao > 0 Then classificaoStr = classificacao & " (" & servicoUtil.PorExtenso2(classificacao) & ")"
                    ' Situacao is "Aprovado" when the grade is 10 or more or the module has
                    ' administrative approval. A 9 without approval gives "Não Aprovado", while a
                    ' 0 with approval gives "Aprovado". NumModulos is the row count of this
                    ' subject's module query.
                    dt.Rows.Add(rec.Nome, rec.NumeroProcesso, d.NomeDisciplina & complemento, "Mod. " & idMod & modEq, media, dataString, "", moduloAtual.Rows.Count, "", If(classificacao > 9 OrElse aprovacaoAdministrativa, "Aprovado", "Não Aprovado"), classificaoStr)
                Next
            Next
            ' The table is empty when the qualification has no subjects or no modules fall in the
            ' chosen range. In that case only a warning is shown.
            If dt.Rows.Count = 0 Then
                MyMsg.W("Não existem dados para serem impressos.")
                Cursor = Gizmox.WebGUI.Forms.Cursors.Default
                Exit Sub
            End If
            ' Using disposes the report after export. Both subreports receive the logo table, and
            ' the school name is wrapped in single quotes to form a string literal in the formula.
            Using rpt As New Reports.R31_RegistoIndividual
                rpt.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
                rpt.Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text = "'" & Utils.FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"
                rpt.Database.Tables(0).SetDataSource(dt)
                rpt.SetFormula("CargoDireccao", assinante)
                rpt.SetFormula("CargoDireccaoFinal", UserHelper.EscolaNomeCargoOrgaoGestao)
                ' This combines the course average and the access score, so MediaCurso 15 and
                ' MediaAcessoES 150 give "15 (150 pontos)".
                rpt.SetFormula("ClassificacaoFinalCurso", hab.MediaCurso & " (" & hab.MediaAcessoES & " pontos)")
                rpt.SetFormula("Concelho", strConcelho)
                rpt.SetFormula("DataNascimento", rec.Nascimento.ToShortDateString())
                rpt.SetFormula("Freguesia", StrFreg)
                rpt.SetFormula("Nome", rec.Nome)
                rpt.SetFormula("NomeCurso", curso.Nome)
                rpt.SetFormula("NomeMae", rec.Mae)
                rpt.SetFormula("NomePai", rec.Pai)
                rpt.SetFormula("Obs", desc)
                rpt.SetFormula("NumeroIdentificacao", rec.OutroDocIdent)
                rpt.SetFormula("TipoIdentificacao", tipoIdent)
                rpt.Subreports(1).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
                ' The second subreport shows the button's text as NomeMod.
                rpt.Subreports(1).SetFormula("NomeMod", btPrint.Text)
                ' The word flag selects a .doc export; otherwise a PDF is produced. The stream is
                ' passed to SendFile with a matching file name and content type.
                If word Then
                    SendFile(rpt.ExportToStream(CrystalDecisions.Shared.ExportFormatType.WordForWindows), "RegistoIndividualDoAluno.doc", GalmelioMais.Core.Shared.DownloadContentType.Word)
                Else
                    SendFile(rpt.ExportToStream(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat), "RegistoIndividualDoAluno.pdf", GalmelioMais.Core.Shared.DownloadContentType.PDF)
                End If
            End Using
            dt.Dispose()
            Cursor = Gizmox.WebGUI.Forms.Cursors.Default
        Else
            Cursor = Gizmox.WebGUI.Forms.Cursors.Default
        End If
    End Sub
#Region "IReportButton"
    ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            ' The tooltip text serves as the report's full name, and the button text below serves
            ' as its short name.
            Return ToolTip1.GetToolTip(btPrint)
        End Get
    End Property

    ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return btPrint.Text
        End Get
    End Property

    ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    ''' <summary>
    ''' This raises the button's click, so the options dialog and download follow exactly as for a
    ''' user click.
    ''' </summary>
    Sub Print(send As Boolean) Implements IAmReportButton.Print
        btPrint.PerformClick()
    End Sub
#End Region
End Class
