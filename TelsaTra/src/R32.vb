' Builds a course-completion certificate for the student and qualification selected in
' ReportingHelper and hands it to the user as a file. Clicking btPrint opens an options dialog,
' and its SelecionouOpcoes event calls Imprime with the chosen format, extension, observation,
' points flag and qualification. Imprime loads the student, that qualification and its course, and
' fills a table of subject grades grouped into general and specific components. It then sets
' report formulas and sends the exported PDF or Word stream. The IAmReportButton members expose
' the button's tooltip and caption as report names and let callers start the same flow.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Web.Extensions
Imports RecorrenteService.Services

Public Class R32
    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IAmReportButton

    Private _pdf As Byte()

    Private Sub btPrint_Click(sender As Object, e As System.EventArgs) Handles btPrint.Click

        Dim f As New JEscolhe_PDFouDOCComObsEMediaEmPontos
        f.PopulateForm(ReportingHelper.Reporting_FK_Aluno, ReportingHelper.Reporting_PK_Habilitacao)
        ' The handler is attached before ShowDialog so that confirming the dialog runs Imprime
        ' with the selected options.
        AddHandler f.SelecionouOpcoes, AddressOf Imprime

        f.ShowDialog()

    End Sub

    ''' <summary>
    ''' Every early exit below resets the cursor, because it is set to wait here and is otherwise
    ''' only restored at the end.
    ''' </summary>
    Private Sub Imprime(tipo As GalmelioMais.Core.[Shared].DownloadContentType, extensao As String, idObs As String, comPontos As Boolean, idHabilitacao As Integer)

        Me.Cursor = Cursors.WaitCursor

        Dim obs As String = ""
        ' An empty id leaves obs as "", so the Observacao formula is blank.
        If idObs <> "" Then
            Dim gObs As New RecorrenteService.GestorDeObservacoes
            obs = gObs.GetDescricaoObservacao(idObs)
        End If

        Dim idAluno As Integer = ReportingHelper.Reporting_FK_Aluno
        Dim DALAluno As New GalmelioDal.DALIDENT.IdentAluno(idAluno)

        Dim svcHab As New HabilitacoesServiceNew
        Dim lh As List(Of RecorrenteService.DALDTOs.DTOHabilitacaoDoAluno) = svcHab.DaListaHabilitacoesDoAluno(idAluno)

        ' A student with no qualifications, or without the requested one, exits silently with no
        ' message.
        If lh.Count = 0 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim habilitacaoObtida As RecorrenteService.DALDTOs.DTOHabilitacaoDoAluno = lh.Find(Function(x) x.PK_HabilitacoesRecorrente = idHabilitacao)

        If habilitacaoObtida Is Nothing Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim l As List(Of RecorrenteService.DALDTOs.DTOHabilitacaoDisciplina) = habilitacaoObtida.ListaDisciplinasHabilitacao
        ' Sorting by Ordem makes rows appear in that order within each component.
        Dim ld As List(Of RecorrenteService.DALDTOs.DTOHabilitacaoDisciplina) = (From x In l Order By x.Ordem).ToList

        Dim tipoDoc As String = UtilService.DaTipoIdentificacao(DALAluno.Id_TipoDocIdent, False)

        'curso
        Dim dbCurso As New TelsaTraDAL.DAL.Curso(habilitacaoObtida.FK_Curso)

        Dim dt As New Data.DataTable

        dt.Columns.Add("Componente", GetType(String))
        dt.Columns.Add("Disciplina", GetType(String))
        dt.Columns.Add("Classificacao", GetType(String))
        dt.Columns.Add("Ordem", GetType(Integer))

        dt.AcceptChanges()

        Dim u As New UtilService
        ' And binds tighter than OrElse, so a subject qualifies either as one of the first four
        ' disciplines with no option group (0) or as one of the second ten within group 21.
        Dim lFormGeral As List(Of RecorrenteService.DALDTOs.DTOHabilitacaoDisciplina) =
                ld.FindAll(Function(x) x.FK_Disciplina.IsIn(897, 578, 310, 810) And x.FK_GrupoOpcaoDisciplinar = 0 OrElse
                                       x.FK_Disciplina.IsIn(401, 333, 275, 20, 399, 331, 274, 17, 898, 899) And x.FK_GrupoOpcaoDisciplinar = 21)

        ' Discipline 897 is written first so it heads the general rows, and it is removed from ld
        ' so it is not listed again as specific.
        Dim portug As RecorrenteService.DALDTOs.DTOHabilitacaoDisciplina = lFormGeral.Find(Function(x) x.FK_Disciplina = 897)
        If Not portug Is Nothing Then

            dt.Rows.Add("Componente de Formação Geral", portug.NomeDisciplina, portug.ClassificacaoFinal & " (" & u.PorExtenso2(portug.ClassificacaoFinal) & ")", 1)

            ld.Remove(portug)
        End If

        For Each disc In lFormGeral
            ' Discipline 897 was already written above, so it is skipped here to avoid a duplicate
            ' row.
            If portug IsNot Nothing And disc.FK_Disciplina = 897 Then
                ' se entrar aqui, já foi incluida no passo anterior
                Continue For
            End If


            dt.Rows.Add("Componente de Formação Geral", disc.NomeDisciplina, disc.ClassificacaoFinal & " (" & u.PorExtenso2(disc.ClassificacaoFinal) & ")", 1)

            ' Removing each general subject from ld leaves only specific subjects for the next
            ' loop.
            ld.Remove(disc)
        Next

        ' Only specific subjects with a nonzero grade are listed, while general subjects are
        ' written whatever their grade.
        For Each disc In ld
            If disc.ClassificacaoFinal <> 0 Then

                Dim nomeDisc As String = disc.NomeDisciplina
                ' Groups 24 and 43 get a year suffix, so a subject "X" in group 43 graded 14
                ' becomes "X - 12º" with "14 (...)" and order 2.
                If disc.FK_GrupoOpcaoDisciplinar = 24 Then nomeDisc &= " - 10º/11º"
                If disc.FK_GrupoOpcaoDisciplinar = 43 Then nomeDisc &= " - 12º"

                dt.Rows.Add("Componente de Formação Específica", nomeDisc, disc.ClassificacaoFinal & " (" & u.PorExtenso2(disc.ClassificacaoFinal) & ")", 2)

            End If

        Next

        ' The warning is shown only when neither loop added a row.
        If dt.Rows.Count = 0 Then
            MyMsg.W("Não existem dados para serem impressos.")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim nAnoConclusao As String = ""
        ' A numeric year Y becomes "Y/Y+1"; a missing or non-numeric value leaves the formula
        ' empty.
        If Not habilitacaoObtida.AnoLectivoConclusao Is Nothing AndAlso IsNumeric(habilitacaoObtida.AnoLectivoConclusao) Then
            nAnoConclusao = habilitacaoObtida.AnoLectivoConclusao & "/" & CType(CInt(habilitacaoObtida.AnoLectivoConclusao) + 1, String)
        End If

        ' Using disposes the report object once the export has been sent.
        Using rpt As New Reports.R32_Certificado
            With rpt

                ' The logo table is defined with byte-array columns and bound as the main report's
                ' first table; no rows are added to it here.
                Dim tLogos As New System.Data.DataTable

                tLogos.Columns.Add("Escola", GetType(Byte()))
                tLogos.Columns.Add("SecretariaRegional", GetType(Byte()))
                tLogos.Columns.Add("EscolaDireita", GetType(Byte()))
                tLogos.Columns.Add("EscolaCentro", GetType(Byte()))
                tLogos.Columns.Add("POPH", GetType(Byte()))

                tLogos.AcceptChanges()

                ' Without points the "pontos" formula is left as the report defines it.
                If comPontos Then
                    .SetFormula("pontos", "e " & CType(habilitacaoObtida.MediaAcessoES, String) & " (" & u.PorExtenso2(habilitacaoObtida.MediaAcessoES) & ") pontos")
                End If

                .SetFormula("Observacao", obs)

                .SetFormula("numero", habilitacaoObtida.TermoLivro.ToString())
                .SetFormula("folha", habilitacaoObtida.TermoFolha.ToString())

                .SetFormula("Aluno", DALAluno.Nome)
                .SetFormula("Ano", Now.Year.ToString())

                .SetFormula("Ano_Conclusao", nAnoConclusao)

                ' Both cargo formulas receive the same management-body title.
                .SetFormula("Cargo_Titular_Orgao_Admn", UserHelper.EscolaNomeCargoOrgaoGestao)
                .SetFormula("CargoDireccao", UserHelper.EscolaNomeCargoOrgaoGestao)

                .SetFormula("CargoServicosAdministrativos", UserHelper.EscolaNomeCargoChefeServicos)

                .SetFormula("CertificacaoProfissional", dbCurso.SaidaProfissional)

                .SetFormula("Classif_Final", CType(habilitacaoObtida.MediaCurso, String) & " (" & u.PorExtenso2(habilitacaoObtida.MediaCurso) & ")")


                .SetFormula("Curso", habilitacaoObtida.NomeCurso & " - " & "Recorrente")
                .SetFormula("Dia", Now.Day.ToString())
                .SetFormula("Doc_Aluno", tipoDoc)
                .SetFormula("Escola", UserHelper.EscolaNomeEscolaImpressao)
                .SetFormula("Localidade", UserHelper.EscolaConcelhoFreguesiaImprimir)
                .SetFormula("Mes", Utils.DaNomeMes(Now.Month, False))
                .SetFormula("Num_Doc_Aluno", DALAluno.OutroDocIdent)
                .SetFormula("Titular_Orgao_Admn", UserHelper.EscolaNomePresidente)
                .SetFormula("ValidadeBI", " com a data de validade de " & DALAluno.ValidadeDocIdent.ToShortDateString)

                ' The main report reads the logo table, while the first subreport receives the
                ' grade rows.
                .Database.Tables(0).SetDataSource(tLogos)

                .Subreports(0).Database.Tables(0).SetDataSource(dt)

                ' Any type other than PDF is exported as Word, and the file is named "Certificado"
                ' plus the chosen extension.
                If tipo = GalmelioMais.Core.[Shared].DownloadContentType.PDF Then
                    SendFile(.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat), "Certificado" & extensao, tipo)
                Else
                    SendFile(.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.WordForWindows), "Certificado" & extensao, tipo)
                End If

            End With
        End Using

        ' The grade table is released only after the export, because the subreport reads it during
        ' ExportToStream.
        dt.Dispose()

        Me.Cursor = Cursors.Default

    End Sub

    Public ReadOnly Property NomeExtensoRelatorio() As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            ' The long report name is the tooltip text of btPrint, and the short name below is its
            ' caption.
            Return ToolTip1.GetToolTip(btPrint)
        End Get
    End Property

    Public ReadOnly Property NomeReduzidoRelatorio() As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return btPrint.Text
        End Get
    End Property

    Public ReadOnly Property PDF() As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    Public Sub Print(Send As Boolean) Implements IAmReportButton.Print

        ' Raising btPrint's click runs the same path as a user click, including the options
        ' dialog.
        btPrint.PerformClick()

    End Sub

End Class
