' Builds a student's recurrent-education record as a multi-page Crystal Reports document and
' downloads it as one merged PDF or as a zip of Word files. A click on the report button opens an
' options dialog whose SelecionouOpcoes event calls GeraMapa, which stores the chosen output type
' in fields and passes the current enrolment to GetDtSource. GetDtSource loads the student's
' qualification disciplines and their modules. It merges them with absences, per-discipline
' regimes and module grades from DaFaltas, GetRegime and GetAvaliacaoModulo, and lays them out six
' disciplines per page. Every page but the last uses registoBio1 with identity data, and the last
' uses registoBio2 with course completion data.
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports Gizmox.WebGUI.Forms
Imports System.IO
Imports Gizmox.WebGUI.Common.Resources
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioMais.Core.Web.Extensions

''' <summary>
''' User control that acts as a report button. The interface members expose the button caption and
''' tooltip as report names and let Print start the same flow as a click.
''' </summary>
Public Class R38
    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IAmReportButton

    ''' <summary>
    ''' One module grade read from the enrolment lines. GetAvaliacaoModulo keeps only grades 1 to 9
    ''' and stores the date as MM/yy text, so GetDtSource can show it in place of a lower recorded
    ''' grade.
    ''' </summary>
    Private Class reportAvaliacao
        Public Property idDisciplina As Integer
        Public Property idGrupo As Integer
        Public Property idModulo As Integer
        Public Property aval As Integer
        Public Property data As String
    End Class

    ''' <summary>
    ''' Regime code (P, NP, AM, EF or empty) for one discipline and option group, as built by
    ''' GetRegime.
    ''' </summary>
    Private Class reportRegime
        Public Property idDisciplina As Integer
        Public Property idGrupo As Integer
        Public Property regime As String
    End Class

    ''' <summary>
    ''' One recorded absence. GetDtSource uses only how many of these match a discipline and option
    ''' group.
    ''' </summary>
    Private Class reportFalta
        Public Property idDisciplina As Integer
        Public Property idGrupo As Integer
        Public Property data As Date
        Public Property periodo As Integer
    End Class

    ''' <summary>
    ''' One discipline's block on a page. It holds display strings for the 15 columns of its group
    ''' in the report table, plus the modules listed under it.
    ''' </summary>
    Private Class reportDisciplina
        Public Property Disciplina As String
        Public Property NumModulos As String
        Public Property CIF As String
        Public Property CE As String
        Public Property CFD As String
        Public Property AverbamentoFinal As String
        Public Property Modulos As New List(Of reportModulo)
    End Class

    ''' <summary>
    ''' One module line under a discipline. Livro, Folha and Termo are left unset here, and the row
    ''' builder writes blanks for those columns.
    ''' </summary>
    Private Class reportModulo
        Public Property Livro As String
        Public Property Folha As String
        Public Property Termo As String
        Public Property Modulo As String
        Public Property Regime As String
        Public Property Classificacao As String
        Public Property Data As String
        Public Property Faltas As String
        Public Property Averbamento As String
    End Class

    ''' <summary>
    ''' Long report name, taken from the tooltip attached to the report button.
    ''' </summary>
    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            Return ToolTip1.GetToolTip(cmdReport)
        End Get
    End Property

    ''' <summary>
    ''' Short report name, taken from the button caption. GetDtSource also uses it as the downloaded
    ''' file name before the extension.
    ''' </summary>
    Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return cmdReport.Text
        End Get
    End Property

    Private Sub cmdReport_Click(sender As Object, e As EventArgs) Handles cmdReport.Click
        Dim frm As New JEscolhe_PDFouDOCComObsSoR38
        ' The dialog raises SelecionouOpcoes with the chosen format, extension, observation id and
        ' negative-grade flag, and generation runs inside that handler.
        AddHandler frm.SelecionouOpcoes, AddressOf GeraMapa
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Output format chosen in the dialog. GeraMapa sets it, and GetDtSource reads it to pick PDF
    ''' or Word export for each page and to decide how the pages are bundled.
    ''' </summary>
    Private _tipo As GalmelioMais.Core.Shared.DownloadContentType
    ''' <summary>
    ''' File extension for the download. GetDtSource replaces it with .zip when pages are exported
    ''' as Word.
    ''' </summary>
    Private _extensao As String

    ''' <summary>
    ''' Must set _tipo and _extensao before calling GetDtSource, which reads them from the fields
    ''' rather than taking them as parameters.
    ''' </summary>
    Private Sub GeraMapa(tipo As GalmelioMais.Core.Shared.DownloadContentType, extensao As String, idObs As String, incluirNegativas As Boolean)
        _tipo = tipo
        _extensao = extensao

        ' The enrolment id comes from ReportingHelper, not from the dialog. When it is 0,
        ' GetDtSource shows a warning and produces nothing.
        GetDtSource(ReportingHelper.Reporting_FK_Matricula, idObs, incluirNegativas)
    End Sub

    ''' <summary>
    ''' Returns no bytes; this report reaches the user only through the download sent at the end of
    ''' GetDtSource.
    ''' </summary>
    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Goes through the button click, so printing also opens the options dialog and follows the
    ''' same path as a user click.
    ''' </summary>
    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        cmdReport.PerformClick()
    End Sub

    ''' <summary>
    ''' Produces and sends the whole document for one enrolment. Pages are built in order, and each
    ''' one consumes up to six disciplines from the front of todas, so every discipline appears on
    ''' one page in MatrizCurricular.Ordem order. Each page export is collected in toZip, and
    ''' everything is sent in one download at the end. obs is an observation id that is resolved to
    ''' text for the last page. incluirNegativas affects only the pages before the last.
    ''' </summary>
    Private Sub GetDtSource(ByVal idMatricula As Integer, ByVal obs As String, ByVal incluirNegativas As Boolean)
        If idMatricula = 0 Then
            MyMsg.W("Não existem dados para imprimir.")
            Exit Sub
        End If

        ' Six groups of the same 15 columns, suffixed 1 to 6, one group per discipline slot on a
        ' page. The row builder fills them by position, so the column order here must match the
        ' order in which values are appended to unicaList.
        Dim dados As New DataTable
        dados.Columns.Add("Disciplina1", GetType(String))
        dados.Columns.Add("NumModulos1", GetType(String))
        dados.Columns.Add("Livro1", GetType(String))
        dados.Columns.Add("Folha1", GetType(String))
        dados.Columns.Add("Termo1", GetType(String))
        dados.Columns.Add("Modulo1", GetType(String))
        dados.Columns.Add("Regime1", GetType(String))
        dados.Columns.Add("Classificacao1", GetType(String))
        dados.Columns.Add("Data1", GetType(String))
        dados.Columns.Add("Faltas1", GetType(String))
        dados.Columns.Add("Averbamento1", GetType(String))
        dados.Columns.Add("CIF1", GetType(String))
        dados.Columns.Add("CE1", GetType(String))
        dados.Columns.Add("CFD1", GetType(String))
        dados.Columns.Add("AverbamentoFinal1", GetType(String))

        dados.Columns.Add("Disciplina2", GetType(String))
        dados.Columns.Add("NumModulos2", GetType(String))
        dados.Columns.Add("Livro2", GetType(String))
        dados.Columns.Add("Folha2", GetType(String))
        dados.Columns.Add("Termo2", GetType(String))
        dados.Columns.Add("Modulo2", GetType(String))
        dados.Columns.Add("Regime2", GetType(String))
        dados.Columns.Add("Classificacao2", GetType(String))
        dados.Columns.Add("Data2", GetType(String))
        dados.Columns.Add("Faltas2", GetType(String))
        dados.Columns.Add("Averbamento2", GetType(String))
        dados.Columns.Add("CIF2", GetType(String))
        dados.Columns.Add("CE2", GetType(String))
        dados.Columns.Add("CFD2", GetType(String))
        dados.Columns.Add("AverbamentoFinal2", GetType(String))

        dados.Columns.Add("Disciplina3", GetType(String))
        dados.Columns.Add("NumModulos3", GetType(String))
        dados.Columns.Add("Livro3", GetType(String))
        dados.Columns.Add("Folha3", GetType(String))
        dados.Columns.Add("Termo3", GetType(String))
        dados.Columns.Add("Modulo3", GetType(String))
        dados.Columns.Add("Regime3", GetType(String))
        dados.Columns.Add("Classificacao3", GetType(String))
        dados.Columns.Add("Data3", GetType(String))
        dados.Columns.Add("Faltas3", GetType(String))
        dados.Columns.Add("Averbamento3", GetType(String))
        dados.Columns.Add("CIF3", GetType(String))
        dados.Columns.Add("CE3", GetType(String))
        dados.Columns.Add("CFD3", GetType(String))
        dados.Columns.Add("AverbamentoFinal3", GetType(String))

        dados.Columns.Add("Disciplina4", GetType(String))
        dados.Columns.Add("NumModulos4", GetType(String))
        dados.Columns.Add("Livro4", GetType(String))
        dados.Columns.Add("Folha4", GetType(String))
        dados.Columns.Add("Termo4", GetType(String))
        dados.Columns.Add("Modulo4", GetType(String))
        dados.Columns.Add("Regime4", GetType(String))
        dados.Columns.Add("Classificacao4", GetType(String))
        dados.Columns.Add("Data4", GetType(String))
        dados.Columns.Add("Faltas4", GetType(String))
        dados.Columns.Add("Averbamento4", GetType(String))
        dados.Columns.Add("CIF4", GetType(String))
        dados.Columns.Add("CE4", GetType(String))
        dados.Columns.Add("CFD4", GetType(String))
        dados.Columns.Add("AverbamentoFinal4", GetType(String))

        dados.Columns.Add("Disciplina5", GetType(String))
        dados.Columns.Add("NumModulos5", GetType(String))
        dados.Columns.Add("Livro5", GetType(String))
        dados.Columns.Add("Folha5", GetType(String))
        dados.Columns.Add("Termo5", GetType(String))
        dados.Columns.Add("Modulo5", GetType(String))
        dados.Columns.Add("Regime5", GetType(String))
        dados.Columns.Add("Classificacao5", GetType(String))
        dados.Columns.Add("Data5", GetType(String))
        dados.Columns.Add("Faltas5", GetType(String))
        dados.Columns.Add("Averbamento5", GetType(String))
        dados.Columns.Add("CIF5", GetType(String))
        dados.Columns.Add("CE5", GetType(String))
        dados.Columns.Add("CFD5", GetType(String))
        dados.Columns.Add("AverbamentoFinal5", GetType(String))

        dados.Columns.Add("Disciplina6", GetType(String))
        dados.Columns.Add("NumModulos6", GetType(String))
        dados.Columns.Add("Livro6", GetType(String))
        dados.Columns.Add("Folha6", GetType(String))
        dados.Columns.Add("Termo6", GetType(String))
        dados.Columns.Add("Modulo6", GetType(String))
        dados.Columns.Add("Regime6", GetType(String))
        dados.Columns.Add("Classificacao6", GetType(String))
        dados.Columns.Add("Data6", GetType(String))
        dados.Columns.Add("Faltas6", GetType(String))
        dados.Columns.Add("Averbamento6", GetType(String))
        dados.Columns.Add("CIF6", GetType(String))
        dados.Columns.Add("CE6", GetType(String))
        dados.Columns.Add("CFD6", GetType(String))
        dados.Columns.Add("AverbamentoFinal6", GetType(String))

        ' Commits the empty schema. Rows are added for each page and cleared before the next page
        ' is built.
        dados.AcceptChanges()

        Dim Matricula As New DAL.Matricula(idMatricula)
        Dim idTurma As Integer = (New RecorrenteService.Services.TurmaService).DaIDTurmaPelaMatricula(idMatricula)
        Dim Turma As New DAL.Turma(idTurma)
        ' Student identity record, keyed by the enrolment's Fk_Aluno. It feeds the registoBio1
        ' formulas.
        Dim aluno As New GalmelioDal.DALIDENT.IdentAluno(Matricula.Fk_Aluno)

        ' The student's recurrent-education qualification record, found by student. Its primary
        ' key filters the disciplines below, and its course, mean and dates fill the last page.
        Dim habRec As New HabilitacoesRecorrente(HabilitacoesRecorrente.Columns.Fk_Aluno, Matricula.Fk_Aluno)

        Dim sql As String = DB.Select().From(HabilitacoesRecorrenteDisciplina.Schema).LeftOuterJoin(MatrizCurricular.Fk_DisciplinaColumn, HabilitacoesRecorrenteDisciplina.Fk_DisciplinaColumn).BuildSqlStatement()

        ' Keeps disciplines of this qualification whose joined matrix course is null, or that
        ' belong to the qualification's course and, when the discipline's option group is not 0,
        ' to that same group. The ORDER BY fixes the order in which disciplines fill the pages.
        sql &= " WHERE " & HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente & " = " & habRec.Pk_HabilitacoesRecorrente &
               " AND (" & MatrizCurricular.Columns.Fk_Curso & " IS NULL OR (  " & MatrizCurricular.Columns.Fk_Curso & " = " & habRec.Fk_Curso &
               "   AND (" & HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina & " = 0 OR " & MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar & " = " & HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina & "))) ORDER BY " & MatrizCurricular.OrdemColumn.QualifiedName

        ' Typed list that the page loop consumes destructively, so its Count is read for the page
        ' total before the loop starts.
        Dim todas = GalmelioMais.Core.SQL.Q(GalmelioMais.Core.Shared.BdItem.Escola, sql, GalmelioMais.Core.SQL.EmptyParam).ToTypedList(Of HabilitacoesRecorrenteDisciplina)()

        ' Loads all modules of the selected disciplines in one query. Each discipline later picks
        ' its own modules with FindAll on Fk_HabilitacoesRecorrenteDisciplinas.
        Dim modulos As List(Of HabilitacoesRecorrenteDisciplinasModulo) = New HabilitacoesRecorrenteDisciplinasModuloCollection().Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas, SubSonic.Comparison.In, (From x In todas Select x.Pk_HabilitacoesRecorrenteDisciplinas).Distinct).Load().GetList()

        ' Six disciplines fit on a page. For example, 13 disciplines give ceiling(2.17) = 3 pages
        ' holding 6, 6 and 1. With no disciplines the count is 0, the loop never runs, and the
        ' empty-result warning after the loop fires.
        Dim numPags As Double = Math.Ceiling(todas.Count / 6)
        ' A single page is raised to two so that both layouts are produced. With 1 to 6
        ' disciplines, all of them land on the first page and the last page is built with no
        ' discipline blocks. For example, 4 disciplines give ceiling(0.67) = 1, which is raised to
        ' 2.
        If numPags = 1 Then
            numPags += 1
        End If

        'Faltas
        Dim dadosF As List(Of reportFalta) = DaFaltas(idMatricula)

        'Regimes
        Dim dadosR As List(Of reportRegime) = GetRegime(idMatricula)

        'Avaliação
        Dim dadosAV As List(Of reportAvaliacao) = GetAvaliacaoModulo(idMatricula)

        ' Holds one exported stream per page, in page order, for merging or zipping after the
        ' loop.
        Dim toZip As New List(Of Stream)
        ' pag runs as a Double so it can be compared with numPags; equality marks the last page.
        For pag As Double = 1 To numPags

            ' Pages before the last go to registoBio1 with student identity data. The last page
            ' goes to registoBio2 in the Else branch.
            If pag <> numPags Then

                Dim dadosDisc As New List(Of reportDisciplina)

                'ESTE SÓ SERVE PARA CLONAR U GRANDE OBJECTO, COMO TEM DISCIPLINAS, MÓDULOS, ETC, É PRECISO FAZER UM CLONE SENÃO PASSA POR REFERÊNCIA E AO ELIMINAR DO DADOSPAG PARA QUE NÂO SEJA DUPLICADO, ELIMINA TODOS 
                Dim todasRec As IEnumerable(Of HabilitacoesRecorrenteDisciplina)
                todasRec = todas.Take(6).DeepClone()
                ' Removes the taken records from todas by primary key, so the next page starts
                ' with the following discipline.
                todas.RemoveAll(Function(x) Lists.IsIn(x.Pk_HabilitacoesRecorrenteDisciplinas, (From y In todasRec Select y.Pk_HabilitacoesRecorrenteDisciplinas).Distinct.ToArray))

                For Each rec In todasRec

                    ' This discipline's modules, in the order they came from the module query.
                    Dim ListaTemp As List(Of DAL.HabilitacoesRecorrenteDisciplinasModulo) = modulos.FindAll(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = rec.Pk_HabilitacoesRecorrenteDisciplinas)
                    ' First regime row for the discipline and option group. GetRegime can return
                    ' several rows for one pair when its enrolment lines have different
                    ' situations, and Find keeps only the first.
                    Dim regimeRec As reportRegime = dadosR.Find(Function(x) x.idDisciplina = rec.Fk_Disciplina And x.idGrupo = rec.Fk_GrupoOpcaoDisciplina)

                    Dim disciplina As String = rec.NomeDisciplina
                    ' The three option-group ids listed get a suffix appended to the name. Other
                    ' groups, and every discipline on the last page, keep the plain name.
                    Select Case rec.Fk_GrupoOpcaoDisciplina
                        Case 21
                            disciplina &= " (Geral 10/11)"
                        Case 24
                            disciplina &= " (Esp. 10/11)"
                        Case 43
                            disciplina &= " (Esp. 12)"
                    End Select
                    ' CIF and CFD both take ClassificacaoFinal. CE and AverbamentoFinal are empty,
                    ' and the row builder writes blanks in their columns regardless.
                    Dim Disciplina1 As New reportDisciplina With {.Disciplina = disciplina, .CIF = rec.ClassificacaoFinal.ToString, .CFD = rec.ClassificacaoFinal.ToString, .CE = "", .NumModulos = ListaTemp.Count.ToString, .AverbamentoFinal = ""}

                    ' Every module of this discipline shows the same absence count: the number of
                    ' absences recorded for the discipline and option group across the whole
                    ' enrolment.
                    Dim faltas As List(Of reportFalta) = dadosF.FindAll(Function(x) x.idDisciplina = rec.Fk_Disciplina And x.idGrupo = rec.Fk_GrupoOpcaoDisciplina)
                    For Each m As DAL.HabilitacoesRecorrenteDisciplinasModulo In ListaTemp
                        ' A grade from the enrolment lines replaces the recorded module grade only
                        ' when it is higher. Since GetAvaliacaoModulo keeps only grades 1 to 9, it
                        ' can win only over recorded grades below it. For example, a recorded 0
                        ' with an enrolment 7 gives 7 with the enrolment date, while a recorded 12
                        ' keeps 12 with its own date.
                        Dim avaliacao As reportAvaliacao = dadosAV.Find(Function(x) x.idDisciplina = rec.Fk_Disciplina And x.idGrupo = rec.Fk_GrupoOpcaoDisciplina And x.idModulo = m.Fk_Modulo)
                        Dim nota As String = ""
                        Dim data As String = ""
                        If avaliacao IsNot Nothing Then
                            If avaliacao.aval > m.Nota Then
                                nota = avaliacao.aval.ToString
                                data = avaliacao.data
                            Else
                                nota = m.Nota.ToString
                                ' The date is shown as MM/yy; for example, March 2015 gives 03/15.
                                ' Substring(2, 2) takes the last two digits of a four-digit year.
                                data = m.DataNota.Month.ToString.PadLeft(2, "0"c) & "/" & m.DataNota.Year.ToString.Substring(2, 2)
                            End If
                        Else
                            nota = m.Nota.ToString
                            data = m.DataNota.Month.ToString.PadLeft(2, "0"c) & "/" & m.DataNota.Year.ToString.Substring(2, 2)
                        End If
                        Dim d1900 As New Date(1900, 1, 1)
                        ' The 1900-01-01 default formats as 01/00, so a module whose chosen date
                        ' produces that text is shown with neither grade nor date.
                        ' GetAvaliacaoModulo uses the same default when an enrolment date is
                        ' missing.
                        If data = d1900.Month.ToString.PadLeft(2, "0"c) & "/" & d1900.Year.ToString.Substring(2, 2) Then
                            data = ""
                            nota = ""
                        End If

                        ' When negatives are excluded, a numeric grade below 10 is blanked
                        ' together with its date, so that module then gets NA below. Only the
                        ' pages before the last apply this filter.
                        If Not incluirNegativas Then
                            If IsNumeric(nota) AndAlso CInt(nota) < 10 Then
                                nota = ""
                                data = ""
                            End If
                        End If

                        Dim Regime As String = ""
                        Dim Averbamento As String = ""
                        ' Regime comes from the module's own situation: 6 gives P and 7 gives NP.
                        ' An equivalence grade overrides either with E, and any other situation
                        ' leaves it empty.
                        If m.Fk_Situacao = 6 Then
                            Regime = "P"
                        End If
                        If m.Fk_Situacao = 7 Then
                            Regime = "NP"
                        End If
                        If m.NotaEquivalencia Then
                            Regime = "E"
                        End If
                        ' Takes a discipline code other than P or NP, such as AM or EF, as the
                        ' provisional annotation.
                        If regimeRec IsNot Nothing Then
                            If Not Lists.IsIn(regimeRec.regime, {"P", "NP"}) Then
                                Averbamento = regimeRec.regime
                            End If
                        End If

                        ' On these pages the grade alone decides the final annotation and replaces
                        ' anything set above. A numeric grade of 10 or more gives A, below 10
                        ' gives NA, and a blank grade gives NA. For example, 14 gives A and 8
                        ' gives NA.
                        If IsNumeric(nota) Then
                            Averbamento = If(CInt(nota) < 10, "NA", "A")
                        Else
                            Averbamento = "NA"
                        End If

                        ' Faltas is the discipline-wide count from above, repeated on each module
                        ' line.
                        Disciplina1.Modulos.Add(New reportModulo With {.Modulo = m.Fk_Modulo.ToString, .Regime = Regime, .Faltas = faltas.Count.ToString, .Averbamento = Averbamento, .Classificacao = nota, .Data = data})
                    Next

                    dadosDisc.Add(Disciplina1)
                Next

                ' The same DataTable is reused for every page, so the previous page's rows are
                ' cleared first.
                dados.Rows.Clear()
                ' Nine rows, one per module position, so only the first nine modules of each
                ' discipline are printed. Row i carries module i of every discipline on the page,
                ' side by side.
                For i = 0 To 8
                    Dim unicaList As New List(Of String)

                    ' Appends exactly 15 values per discipline in column-group order. These are:
                    ' name, module count, three blanks for Livro, Folha and Termo, six module
                    ' fields or blanks, CIF, a blank CE, CFD, and a blank final annotation.
                    For j = 0 To dadosDisc.Count - 1
                        unicaList.Add(dadosDisc(j).Disciplina)
                        unicaList.Add(dadosDisc(j).Modulos.Count.ToString)
                        unicaList.Add("")
                        unicaList.Add("")
                        unicaList.Add("")
                        ' A discipline with fewer than i+1 modules still repeats its name, count
                        ' and grades on this row, with the module fields blanked.
                        If i + 1 <= dadosDisc(j).Modulos.Count Then
                            unicaList.Add(dadosDisc(j).Modulos(i).Modulo)
                            unicaList.Add(dadosDisc(j).Modulos(i).Regime)
                            unicaList.Add(dadosDisc(j).Modulos(i).Classificacao)
                            unicaList.Add(dadosDisc(j).Modulos(i).Data)
                            unicaList.Add(dadosDisc(j).Modulos(i).Faltas)
                            unicaList.Add(dadosDisc(j).Modulos(i).Averbamento)
                            unicaList.Add(dadosDisc(j).CIF)
                            unicaList.Add("")
                            unicaList.Add(dadosDisc(j).CFD)
                        Else
                            unicaList.Add("")
                            unicaList.Add("")
                            unicaList.Add("")
                            unicaList.Add("")
                            unicaList.Add("")
                            unicaList.Add("")
                            unicaList.Add(dadosDisc(j).CIF)
                            unicaList.Add("")
                            unicaList.Add(dadosDisc(j).CFD)
                        End If
                        unicaList.Add("")
                    Next
                    ' With fewer than six disciplines the array is shorter than 90 values, and
                    ' Rows.Add leaves the remaining column groups at their defaults. On a page
                    ' with no disciplines, each of the nine rows is entirely empty.
                    dados.Rows.Add(unicaList.ToArray)
                Next

                ' Layout for every page before the last. Table 0 takes the discipline rows, and
                ' table 1 takes a single row with the student photo.
                Dim rpt As New Reports.registoBio1

                Dim dadosPag As New DataTable
                dadosPag.Columns.Add("Foto", GetType(Byte()))
                dadosPag.AcceptChanges()

                ' One row holding the photo bytes from the student's image record.
                dadosPag.Rows.Add(New GalmelioDal.DALIMAGENS.Imagem(GalmelioDal.DALIMAGENS.Imagem.Columns.Fk_Aluno, Matricula.Fk_Aluno).ImagemX)

                rpt.Database.Tables(0).SetDataSource(dados)
                rpt.Database.Tables(1).SetDataSource(dadosPag)

                ' Postal line built as the code, a hyphen, the CP3 suffix and then the locality.
                Dim cp As New GalmelioDal.DALMISI.T_Codigos_Postai(aluno.Id_Codigo_Postal)
                Dim cpLocalidade As String = cp.Codigo & "-" & cp.CP3 & " " & cp.Localidade
                Dim Concelho As String = ""
                Dim Distrito As String = ""
                ' Birthplace lookup. When the parish record exists, the municipality and district
                ' names are resolved from prefixes of its code; otherwise both stay empty.
                ' FreguesiaNaturalidade still reads the parish record either way.
                Dim fm As New GalmelioDal.DALMISI.Freguesias_Misi(aluno.Id_Naturalidade)
                If fm.IsNew = False Then
                    'NATURALIDADE
                    Dim codconc As String = fm.CodFreg.Substring(0, 4)
                    Concelho = New GalmelioDal.DALMISI.Concelhos_Misi(GalmelioDal.DALMISI.Concelhos_Misi.Columns.CodConc, codconc).Concelho
                    Dim coddist As String = codconc.Substring(0, 2)
                    Distrito = New GalmelioDal.DALMISI.Distritos_Misi(GalmelioDal.DALMISI.Distritos_Misi.Columns.CodDist, coddist).Distrito
                End If
                'REPORT
                rpt.SetFormula("Escola", UserHelper.EscolaNomeEscolaImpressao.ScopeToCrystal)
                rpt.SetFormula("ConcelhoNaturalidade", Concelho.ScopeToCrystal)
                rpt.SetFormula("CPeLocalidade", cpLocalidade.ScopeToCrystal)
                ' Removes the word Curso from the course name before printing.
                rpt.SetFormula("curso", Replace(habRec.NomeCurso, "Curso", "").ScopeToCrystal)
                rpt.SetFormula("DataNascimento", aluno.Nascimento.To_ddmmyyyy_ZeroPadded.ScopeToCrystal)
                rpt.SetFormula("DistritoNaturalidade", Distrito.ScopeToCrystal)
                rpt.SetFormula("FreguesiaNaturalidade", fm.Freguesia.ScopeToCrystal)
                rpt.SetFormula("LocalTrabalho", "".ScopeToCrystal.ScopeToCrystal)
                rpt.SetFormula("NomeAluno", aluno.Nome.ScopeToCrystal)
                rpt.SetFormula("NomeMae", aluno.Mae.ScopeToCrystal)
                rpt.SetFormula("NomePai", aluno.Pai.ScopeToCrystal)
                rpt.SetFormula("NumeroIdentificacao", aluno.OutroDocIdent.ScopeToCrystal)
                rpt.SetFormula("NumProcesso", aluno.NumeroProcesso.ToString.ScopeToCrystal)
                rpt.SetFormula("Profissao", "".ScopeToCrystal)
                rpt.SetFormula("ResidenciaAluno", aluno.Residencia.ScopeToCrystal)
                rpt.SetFormula("TelefoneAluno", aluno.TELEFONE1.ScopeToCrystal)
                rpt.SetFormula("TelefTrabalho", "".ScopeToCrystal)
                rpt.SetFormula("Telemovel", aluno.Telemovel.ScopeToCrystal)
                rpt.SetFormula("TipoIdentificacao", RecorrenteService.Services.UtilService.DaTipoIdentificacao(aluno.Id_TipoDocIdent, False).ScopeToCrystal)
                ' Each page is exported on its own in the format chosen in the dialog, so the
                ' streams can be merged or zipped uniformly after the loop.
                If _tipo = GalmelioMais.Core.Shared.DownloadContentType.PDF Then
                    toZip.Add(rpt.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat))
                Else
                    toZip.Add(rpt.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.WordForWindows))
                End If

            Else
                ' Last page. Discipline blocks are built as on earlier pages, except that names
                ' get no option-group suffix, grades below 10 are never blanked, and the
                ' annotation rule differs.
                Dim dadosPag As New List(Of reportDisciplina)

                Dim todasRec As IEnumerable(Of HabilitacoesRecorrenteDisciplina)
                todasRec = todas.Take(6).DeepClone()
                todas.RemoveAll(Function(x) Lists.IsIn(x.Pk_HabilitacoesRecorrenteDisciplinas, (From y In todasRec Select y.Pk_HabilitacoesRecorrenteDisciplinas).Distinct.ToArray))

                For Each rec In todasRec

                    Dim ListaTemp As List(Of DAL.HabilitacoesRecorrenteDisciplinasModulo) = modulos.FindAll(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = rec.Pk_HabilitacoesRecorrenteDisciplinas)
                    Dim regimeRec As reportRegime = dadosR.Find(Function(x) x.idDisciplina = rec.Fk_Disciplina And x.idGrupo = rec.Fk_GrupoOpcaoDisciplina)

                    Dim Disciplina1 As New reportDisciplina With {.Disciplina = rec.NomeDisciplina, .CIF = rec.ClassificacaoFinal.ToString, .CFD = rec.ClassificacaoFinal.ToString, .CE = "", .NumModulos = ListaTemp.Count.ToString, .AverbamentoFinal = ""}

                    Dim faltas As List(Of reportFalta) = dadosF.FindAll(Function(x) x.idDisciplina = rec.Fk_Disciplina And x.idGrupo = rec.Fk_GrupoOpcaoDisciplina)
                    For Each m As DAL.HabilitacoesRecorrenteDisciplinasModulo In ListaTemp
                        Dim avaliacao As reportAvaliacao = dadosAV.Find(Function(x) x.idDisciplina = rec.Fk_Disciplina And x.idGrupo = rec.Fk_GrupoOpcaoDisciplina And x.idModulo = m.Fk_Modulo)
                        Dim nota As String = ""
                        Dim data As String = ""
                        If avaliacao IsNot Nothing Then
                            If avaliacao.aval > m.Nota Then
                                nota = avaliacao.aval.ToString
                                data = avaliacao.data
                            Else
                                nota = m.Nota.ToString
                                data = m.DataNota.Month.ToString.PadLeft(2, "0"c) & "/" & m.DataNota.Year.ToString.Substring(2, 2)
                            End If
                        Else
                            nota = m.Nota.ToString
                            data = m.DataNota.Month.ToString.PadLeft(2, "0"c) & "/" & m.DataNota.Year.ToString.Substring(2, 2)
                        End If
                        Dim d1900 As New Date(1900, 1, 1)
                        If data = d1900.Month.ToString.PadLeft(2, "0"c) & "/" & d1900.Year.ToString.Substring(2, 2) Then
                            data = ""
                            nota = ""
                        End If

                        ' Same regime rules as on earlier pages: situation 6 gives P, 7 gives NP,
                        ' and an equivalence grade gives E.
                        Dim Regime As String = ""
                        Dim Averbamento As String = ""
                        If m.Fk_Situacao = 6 Then
                            Regime = "P"
                        End If
                        If m.Fk_Situacao = 7 Then
                            Regime = "NP"
                        End If
                        If m.NotaEquivalencia Then
                            Regime = "E"
                        End If
                        If regimeRec IsNot Nothing Then
                            If Not Lists.IsIn(regimeRec.regime, {"P", "NP"}) Then
                                Averbamento = regimeRec.regime
                            End If
                        End If

                        ' Any grade, including one below 10, gives A here; for example, 8 gives A.
                        ' A blank grade keeps a discipline code such as AM or EF when one was
                        ' taken above, and otherwise becomes NA.
                        If nota <> "" Then
                            Averbamento = "A"
                        End If
                        If nota = "" AndAlso Averbamento = "" Then
                            Averbamento = "NA"
                        End If

                        Disciplina1.Modulos.Add(New reportModulo With {.Modulo = m.Fk_Modulo.ToString, .Regime = Regime, .Faltas = faltas.Count.ToString, .Averbamento = Averbamento, .Classificacao = nota, .Data = data})
                    Next

                    dadosPag.Add(Disciplina1)
                Next

                dados.Rows.Clear()
                For i = 0 To 8
                    Dim unicaList As New List(Of String)

                    For j = 0 To dadosPag.Count - 1
                        unicaList.Add(dadosPag(j).Disciplina)
                        unicaList.Add(dadosPag(j).Modulos.Count.ToString)
                        unicaList.Add("")
                        unicaList.Add("")
                        unicaList.Add("")
                        If i + 1 <= dadosPag(j).Modulos.Count Then
                            unicaList.Add(dadosPag(j).Modulos(i).Modulo)
                            unicaList.Add(dadosPag(j).Modulos(i).Regime)
                            unicaList.Add(dadosPag(j).Modulos(i).Classificacao)
                            unicaList.Add(dadosPag(j).Modulos(i).Data)
                            unicaList.Add(dadosPag(j).Modulos(i).Faltas)
                            unicaList.Add(dadosPag(j).Modulos(i).Averbamento)
                            unicaList.Add(dadosPag(j).CIF)
                            unicaList.Add("")
                            unicaList.Add(dadosPag(j).CFD)
                        Else
                            unicaList.Add("")
                            unicaList.Add("")
                            unicaList.Add("")
                            unicaList.Add("")
                            unicaList.Add("")
                            unicaList.Add("")
                            unicaList.Add(dadosPag(j).CIF)
                            unicaList.Add("")
                            unicaList.Add(dadosPag(j).CFD)
                        End If
                        unicaList.Add("")
                    Next
                    dados.Rows.Add(unicaList.ToArray)
                Next
                ' Final layout, filled from table 0 and the course completion formulas. The Using
                ' block disposes it after export.
                Using rpt As New Reports.registoBio2

                    rpt.Database.Tables(0).SetDataSource(dados)
                    rpt.SetFormula("CargoENomeChefeServicos", (UserHelper.EscolaNomeCargoChefeServicos & " " & UserHelper.EscolaNomeChefeServicos).ScopeToCrystal)
                    ' The mean is written out in words rounded half up, so 14.5 gives fifteen
                    ' while the figure shows 14.5.
                    rpt.SetFormula("ClassificacaoFinalCurso", habRec.MediaCurso & " (" & New RecorrenteService.Services.UtilService().PorExtenso2(CInt(Math.Round(habRec.MediaCurso, MidpointRounding.AwayFromZero))) & ") valores".ScopeToCrystal)
                    rpt.SetFormula("curso", Replace(habRec.NomeCurso, "Curso", "").ScopeToCrystal)
                    ' Shows the conclusion date when the qualification has one, and otherwise a
                    ' blank date placeholder.
                    rpt.SetFormula("DataConclusao", If(habRec.DataHasValue, habRec.Data.To_ddmmyyyy_ZeroPadded, "__/__/____"))
                    ' Diploma dates in 1900 or earlier are treated as unset and print the
                    ' placeholder.
                    rpt.SetFormula("DataDiploma", If(habRec.DataCartaCurso.Year <= 1900, "__/__/____".ScopeToCrystal, habRec.DataCartaCurso.To_ddmmyyyy_ZeroPadded.ScopeToCrystal))
                    rpt.SetFormula("DataMatricula", Matricula.DataMatricula.To_ddmmyyyy_ZeroPadded.ScopeToCrystal)
                    ' The process date is always printed as the placeholder.
                    rpt.SetFormula("DataProcesso", "__/__/____")
                    ' Enrolment lines of this enrolment in situation 3. When any exist, the
                    ' transfer date comes from the first such line and the school name from the
                    ' enrolment's transfer record.
                    Dim transf As DataTable = DB.Select().From(LinhaMatricula.Schema).Where(LinhaMatricula.Columns.Fk_Matricula).IsEqualTo(idMatricula).And(LinhaMatricula.Columns.Fk_SituacaoMatricula).IsEqualTo(3).ExecuteDataSet().Tables(0)
                    Dim DataTransf As String = "__/__/____"
                    Dim NomeEscola As String = ""
                    If transf.Rows.Count > 0 Then
                        Dim transT As New MatriculaTransferida(MatriculaTransferida.Columns.Fk_Matricula, idMatricula)
                        ' A missing situation date falls back to 1900-01-01 and prints as that
                        ' date.
                        DataTransf = transf.Rows(0).Try(Of Date)(LinhaMatricula.Columns.DataSituacao, New Date(1900, 1, 1)).To_ddmmyyyy_ZeroPadded
                        NomeEscola = transT.NomeEscola
                    End If
                    rpt.SetFormula("DataTransferencia", DataTransf)
                    rpt.SetFormula("EscolaTransferencia", NomeEscola)
                    Dim Observacoes As String = ""
                    ' obs holds an observation id. An empty id leaves the observations formula
                    ' empty.
                    If obs <> "" Then
                        Observacoes = New RecorrenteService.GestorDeObservacoes().GetDescricaoObservacao(obs)
                    End If
                    rpt.SetFormula("Observacoes", Observacoes)

                    If _tipo = GalmelioMais.Core.Shared.DownloadContentType.PDF Then
                        toZip.Add(rpt.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat))
                    Else
                        toZip.Add(rpt.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.WordForWindows))
                    End If
                End Using
            End If

        Next

        ' Reached when no pages were produced, which happens when the qualification has no
        ' matching disciplines.
        If toZip.Count = 0 Then
            MyMsg.W("Não existem dados para imprimir.")
            Exit Sub
        End If

        Dim buff() As Byte
        ' PDF pages are merged into one file that keeps the dialog's extension. Word pages are
        ' packed as .doc entries of a zip, and the extension switches to .zip to match.
        If _tipo = GalmelioMais.Core.Shared.DownloadContentType.PDF Then
            buff = Utils.JuntarVariosPDFsNumSo(Me, toZip)
        Else
            _extensao = ".zip"
            buff = Zip.CompressStreamsToByteArray(toZip, ".doc")
        End If

        ' The file name is the button caption plus the extension.
        SendFile(buff, NomeReduzidoRelatorio & _extensao, _tipo)

    End Sub


    ''' <summary>
    ''' Returns a regime code for each discipline and option group of the enrolment. Each code is
    ''' derived from an enrolment line's situation, reached through OfertaTurno, OfertaCurricular
    ''' and MatrizCurricular.
    ''' </summary>
    Private Function GetRegime(ByVal idMatricula As Integer) As List(Of reportRegime)
        ' DISTINCT includes the situation, so a discipline gets one row for each different
        ' situation among its lines.
        Dim dtRegime As DataTable = DB.Select("DISTINCT " & MatrizCurricular.Columns.Fk_Disciplina, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, LinhaMatricula.Columns.Fk_SituacaoMatricula).From(LinhaMatricula.Schema).
                                InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn).
                                InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).
                                InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).
                                Where(LinhaMatricula.Columns.Fk_Matricula).IsEqualTo(idMatricula).
                                ExecuteDataSet().Tables(0)
        Dim listR As New List(Of reportRegime)

        For Each dr As DataRow In dtRegime.Rows
            Dim Regime As String = ""
            ' A missing situation reads as 0 and yields an empty code.
            Dim situ As Integer = dr.Try(LinhaMatricula.Columns.Fk_SituacaoMatricula, 0)
            ' Situations 6 and 7 give P and NP, Anulada gives AM and ExcluidoFaltas gives EF. The
            ' checks run in this order, and a later match overwrites an earlier one. Other
            ' situations keep the empty code.
            If situ = 6 Then
                Regime = "P"
            End If
            If situ = 7 Then
                Regime = "NP"
            End If
            If situ = RecorrenteService.Enumerados.SituacaoLinhaMatricula.Anulada Then
                Regime = "AM"
            End If
            If situ = RecorrenteService.Enumerados.SituacaoLinhaMatricula.ExcluidoFaltas Then
                Regime = "EF"
            End If

            Dim r As New reportRegime With {.idDisciplina = dr.Try(MatrizCurricular.Columns.Fk_Disciplina, 0), .idGrupo = dr.Try(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, 0), .regime = Regime}
            listR.Add(r)
        Next

        Return listR
    End Function

    ''' <summary>
    ''' Module grades recorded on the enrolment lines. GetDtSource uses them to replace lower
    ''' recorded module grades.
    ''' </summary>
    Private Function GetAvaliacaoModulo(ByVal idMatricula As Integer) As List(Of reportAvaliacao)
        ' DISTINCT runs over discipline, group, module, grade and date, so one module can yield
        ' several entries; GetDtSource's Find takes the first.
        Dim dtAval As DataTable = DB.Select("DISTINCT " & MatrizCurricular.Columns.Fk_Disciplina, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, LinhaMatriculaModulo.Columns.Fk_Modulo, LinhaMatriculaModulo.Columns.Nota, LinhaMatriculaModulo.Columns.Data).From(LinhaMatricula.Schema).
                                InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn).
                                InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).
                                InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).
                                InnerJoin(LinhaMatriculaModulo.Fk_LinhaMatriculaColumn, LinhaMatricula.Pk_LinhaMatriculaColumn).
                                Where(LinhaMatricula.Columns.Fk_Matricula).IsEqualTo(idMatricula).
                                ExecuteDataSet().Tables(0)
        Dim listR As New List(Of reportAvaliacao)
        For Each dr As DataRow In dtAval.Rows
            Dim ava As Integer = dr.Try(LinhaMatriculaModulo.Columns.Nota, 0)
            Dim dataAva As Date = dr.Try(LinhaMatriculaModulo.Columns.Data, New Date(1900, 1, 1))
            ' Keeps only grades from 1 to 9. A 0, which is also the value for a missing grade, and
            ' anything from 10 up are dropped. For example, 7 is kept, while 0 and 12 are dropped.
            If ava > 9 Or ava = 0 Then Continue For

            Dim r As New reportAvaliacao With {.idDisciplina = dr.Try(MatrizCurricular.Columns.Fk_Disciplina, 0), .idGrupo = dr.Try(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, 0), .idModulo = dr.Try(LinhaMatriculaModulo.Columns.Fk_Modulo, 0), .aval = ava}
            ' Stored as MM/yy text, like the recorded dates. A missing date becomes 01/00, which
            ' GetDtSource blanks together with the grade.
            r.data = dataAva.Month.ToString.PadLeft(2, "0"c) & "/" & dataAva.Year.ToString.Substring(2, 2)
            listR.Add(r)
        Next

        Return listR
    End Function

    ''' <summary>
    ''' Returns one entry per recorded absence on the enrolment's lines, with its discipline, option
    ''' group, date and a period number.
    ''' </summary>
    Private Function DaFaltas(ByVal idMatricula As Integer) As List(Of reportFalta)
        ' There is no DISTINCT, so every absence row is kept and counted by GetDtSource.
        Dim dtFalta As DataTable = DB.Select(MatrizCurricular.Columns.Fk_Disciplina, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, MatrizCurricular.Columns.Fk_ComponenteFormacao, LinhaMatriculaFaltum.Columns.DataFalta).From(LinhaMatriculaFaltum.Schema).
                                InnerJoin(LinhaMatricula.Pk_LinhaMatriculaColumn, LinhaMatriculaFaltum.Fk_LinhaMatriculaColumn).
                                InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn).
                                InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).
                                InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).
                                Where(LinhaMatricula.Columns.Fk_Matricula).IsEqualTo(idMatricula).
                                ExecuteDataSet().Tables(0)
        Dim listF As New List(Of reportFalta)
        For Each dr As DataRow In dtFalta.Rows
            Dim idD As Integer = dr.Try(MatrizCurricular.Columns.Fk_Disciplina, 0)
            Dim idG As Integer = dr.Try(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, 0)
            Dim data As Date = dr.Try(LinhaMatriculaFaltum.Columns.DataFalta, New Date(1900, 1, 1))
            ' The period defaults to 1. The three range checks run in order and the last matching
            ' range wins, so a date outside every range stays in period 1. This includes the 1900
            ' default used for a missing date.
            Dim periodo As Integer = 1
            If data.IsBetween(UserHelper.AnoLectivoInicio1Periodo, UserHelper.AnoLectivoInicio2Periodo) Then periodo = 1
            If data.IsBetween(UserHelper.AnoLectivoInicio2Periodo, UserHelper.AnoLectivoInicio3Periodo) Then periodo = 2
            If data.IsBetween(UserHelper.AnoLectivoInicio3Periodo, UserHelper.AnoLectivoFim3Periodo) Then periodo = 3
            Dim r As New reportFalta With {.idDisciplina = idD, .idGrupo = idG, .data = data, .periodo = periodo}
            listF.Add(r)
        Next

        Return listF
    End Function
End Class
