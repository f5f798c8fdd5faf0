' Builds a report table for one subject. Each row gives a student's order number, name, grade or
' status mark, absence count and the module that was read. The table covers the subject's
' curricular matrix in one school year, optionally limited to one class. Bulk queries run first:
' enrolment lines, line modules, absence counts, the students' HabilitacoesRecorrente chain down
' to its modules, identity records and all Alineas. A single pass over the enrolment lines then
' joins these lists in memory to choose and read one module per line. A legend of the alineas used
' is added, and the rows are sorted.
Imports GalmelioDal
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core.Extensions.Collections

Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Serializers
Imports SubSonic

Imports TelsaTraDAL.DAL

Namespace Services
Partial Public Class ImpressoesServicesNew

#Region "Impressão por Disciplina"

    ''' <summary>
    ''' disc supplies the matrix, subject and module IDs. porTurma limits lines to idTurma. periodo,
    ''' together with the module count and Fk_Ano, chooses the module read. inicio and fim bound
    ''' absences, evaluation dates and situation dates. lSit lists the line situations that are
    ''' printed. nOrdem sorts by Numero instead of Nome.
    ''' </summary>
    Public Function DaListaAvaliacoesAlunosComNegativas(ByVal disc As DTODisciplinaParaImpressao, idTurma As Integer, porTurma As Boolean, ByVal periodo As Integer, ByVal anoLectivo As Integer, ByVal inicio As DateTime, ByVal fim As DateTime, nOrdem As Boolean, ByVal lSit As List(Of Integer)) As DataTable



        ' uServ is used only to run the raw absence SQL. UtilService is otherwise used through its
        ' shared methods.
        Dim uServ As New UtilService
        ' Situation 4 is always accepted alongside the caller's situations. The Add acts on the
        ' list the caller passed in, so the 4 is still there after the call.
        lSit.Add(4)


        Dim dtFinal As New DataTable
        ' These five columns are filled positionally by the Rows.Add near the end of the loop, so
        ' their order must match that call.
        dtFinal.Columns.Add("Numero", GetType(Integer))
        dtFinal.Columns.Add("Nome", GetType(String))
        dtFinal.Columns.Add("Classificacao", GetType(String))
        dtFinal.Columns.Add("Faltas", GetType(Integer))
        dtFinal.Columns.Add("Modulo", GetType(Integer))
        dtFinal.AcceptChanges()

        ' One row per enrolment line in the chosen subject's curricular matrix for the school
        ' year, with the year of the line's class. A student with several lines in that matrix gets
        ' several rows here, and so several rows in the report.
        Dim sqlAllLinhas = DB.Select(Matricula.Columns.Pk_Matricula, Matricula.Columns.Fk_Aluno, Matricula.Columns.NumeroOrdemTurma, LinhaMatricula.Columns.Fk_SituacaoMatricula, LinhaMatricula.DataSituacaoColumn.QualifiedName, LinhaMatricula.Columns.Pk_LinhaMatricula, Turma.Columns.Fk_Ano).
            From(Matricula.Schema).
            InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn).
            InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn).
            InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).
            InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn).
            InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).
            Where(MatrizCurricular.Columns.Pk_MatrizCurricular).IsEqualTo(disc.IDMatriz).
            And(Turma.Columns.AnoLectivo).IsEqualTo(anoLectivo)
        ' The class condition is appended to the same query object before it runs. Without
        ' porTurma, lines from every class on the matrix for that year are included.
        If porTurma Then sqlAllLinhas.And(Turma.Columns.Pk_Turma).IsEqualTo(idTurma)
        ' dtAllLinhas drives the main loop, and its distinct columns feed every later bulk query.
        Dim dtAllLinhas = sqlAllLinhas.ExecuteDataSet.Tables(0)

        ' Line IDs are collected once, so all LinhaMatriculaModulo grades for these lines load in
        ' one IN query. Later they are matched in memory by Fk_LinhaMatricula and Fk_Modulo.
        Dim lLinhas = DataTables.Distinct(dtAllLinhas, LinhaMatricula.Columns.Pk_LinhaMatricula)
        Dim lAllModulos = New LinhaMatriculaModuloCollection().Where(LinhaMatriculaModulo.Columns.Fk_LinhaMatricula, Comparison.In, lLinhas).Load.GetList



        ' Student IDs are split into several lists. Each list gets its own IN query below, both
        ' for HabilitacoesRecorrente and for identity records.
        Dim lAlunosSplit = UtilService.GetSplitList(Of Integer)(DataTables.Distinct(dtAllLinhas, Matricula.Columns.Fk_Aluno).ToList)
        Dim dtContFaltas As DataTable
        ' Enrolment IDs, not line IDs, key the absence count. The count is later looked up per row
        ' by the row's Pk_Matricula.
        Dim lMatriculas As List(Of Integer) = DataTables.Distinct(dtAllLinhas, Matricula.Columns.Pk_Matricula)

        ' Counts absence time records per enrolment (Fk_Matricula), not per line, for this
        ' subject's matrix only, with DataFalta from inicio to fim inclusive. CONVERT style 105
        ' reads the dd-MM-yyyy text.
        Dim sqlFaltas As String = DB.Select(LinhaMatricula.Columns.Fk_Matricula, "COUNT(" + TempoTipoFaltum.Columns.Pk_TempoTipoFalta + ")").
            From(LinhaMatricula.Schema).
            InnerJoin(LinhaMatriculaFaltum.Fk_LinhaMatriculaColumn, LinhaMatricula.Pk_LinhaMatriculaColumn).
            InnerJoin(TempoTipoFaltum.Fk_LinhaMatriculaFaltaColumn, LinhaMatriculaFaltum.Pk_LinhaMatriculaFaltaColumn).
            InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn).
            InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).
            BuildSqlStatement() +
            " Where " + LinhaMatricula.Columns.Fk_Matricula + " IN " + UtilService.BuildIN(lMatriculas, "") + " AND " + LinhaMatriculaFaltum.Columns.DataFalta + " >= CONVERT(DATETIME, '" + inicio.ToString("dd-MM-yyyy") + "', 105) AND " + LinhaMatriculaFaltum.Columns.DataFalta + " <= CONVERT(DATETIME, '" + fim.ToString("dd-MM-yyyy") + "', 105) AND " + OfertaCurricular.Columns.Fk_MatrizCurricular + " = " & disc.IDMatriz & " GROUP BY " & LinhaMatricula.Columns.Fk_Matricula
        ' The statement runs on the Recorrente connection. The result has Fk_Matricula in column 0
        ' and the count in column 1, which the lookup in the loop relies on.
        dtContFaltas = uServ.GetDataSet(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, sqlFaltas).Tables(0)



        ' Collects every HabilitacoesRecorrente of every student found, for all courses. The loop
        ' later picks one per student.
        Dim lHrs As New List(Of HabilitacoesRecorrente)
        For Each lI As List(Of Integer) In lAlunosSplit

            lHrs.AddRange(DB.Select().
                               From(HabilitacoesRecorrente.Schema).
                               Where(HabilitacoesRecorrente.Columns.Fk_Aluno).In(lI).
                               ExecuteAsCollection(Of HabilitacoesRecorrenteCollection).GetList)


        Next

        ' Distinct HabilitacoesRecorrente keys, split the same way, feed the discipline query.
        Dim lHrsSplit As List(Of List(Of Integer)) = UtilService.GetSplitList(Of Integer)(Lists.Distinct(lHrs, HabilitacoesRecorrente.Columns.Pk_HabilitacoesRecorrente).ToList)

        ' Holds the discipline records of all those HabilitacoesRecorrente. The loop later keeps
        ' the one matching disc.IDDisciplina.
        Dim lHrsDisc As New List(Of HabilitacoesRecorrenteDisciplina)
        For Each lI As List(Of Integer) In lHrsSplit

            lHrsDisc.AddRange(DB.Select().
                               From(HabilitacoesRecorrenteDisciplina.Schema).
                               Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente).In(lI).
                               ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinaCollection).GetList)
        Next

        ' Distinct discipline-record keys feed the module query. Each module row carries the
        ' Fk_Modulo position, Fk_Alinea, DataNota and Fk_Situacao that the branches read.
        Dim lHrsDiscSplit As List(Of List(Of Integer)) = UtilService.GetSplitList(Of Integer)(Lists.Distinct(lHrsDisc, HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas).ToList)


        Dim lHrsDiscMod As New List(Of HabilitacoesRecorrenteDisciplinasModulo)
        For Each lI As List(Of Integer) In lHrsDiscSplit

            lHrsDiscMod.AddRange(DB.Select().
                               From(HabilitacoesRecorrenteDisciplinasModulo.Schema).
                               Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).In(lI).
                               ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection).GetList)
        Next


        ' Names come from the identity records of another data layer. They are matched by
        ' Pk_IdentAluno against the line's Fk_Aluno.
        Dim lA As New List(Of GalmelioDal.DALIDENT.IdentAluno)

        For Each lI As List(Of Integer) In lAlunosSplit
            lA.AddRange(GalmelioDal.DALIDENT.DB.Select().
                                                 From(GalmelioDal.DALIDENT.IdentAluno.Schema).
                                                 Where(GalmelioDal.DALIDENT.IdentAluno.Columns.Pk_IdentAluno).In(lI).
                                                 ExecuteAsCollection(Of GalmelioDal.DALIDENT.IdentAlunoCollection).GetList)
        Next

        ' All Alineas are loaded once. A sigla replaces a missing or zero grade, and every Alinea
        ' picked is remembered for the legend.
        Dim lAlineas = New AlineaCollection().Load.GetList
        Dim lAlineasInUse As New List(Of Alinea)
        ' The matrix's course is used to prefer the student's HabilitacoesRecorrente for that
        ' course.
        Dim idCursoDisc As Integer = New MatrizCurricular(disc.IDMatriz).Fk_Curso

        ' Each enrolment line is handled on its own. A line either adds one row to dtFinal or is
        ' skipped.
        For Each r As DataRow In dtAllLinhas.Rows


            Dim pIdAluno As Integer = r(Matricula.Columns.Fk_Aluno)
            Dim pIdMatricula As Integer = r(Matricula.Columns.Pk_Matricula)
            Dim pNumOrder As Integer = r(Matricula.Columns.NumeroOrdemTurma)
            Dim pSit As Integer = r(LinhaMatricula.Columns.Fk_SituacaoMatricula)

            ' A null DataSituacao becomes 1 January 1900. That default is therefore never after
            ' fim.
            Dim pDTSit As DateTime = r.Try(LinhaMatricula.Columns.DataSituacao, New DateTime(1900, 1, 1))
            Dim dtSit As Date = pDTSit.Date

            Dim pIdLinha As Integer = r(LinhaMatricula.Columns.Pk_LinhaMatricula)
            ' The year of the line's own class decides which module is read.
            Dim pAnoTurma As Integer = r(Turma.Columns.Fk_Ano)

            ' A line in situation MT is kept only if its situation date is after fim. With the
            ' null default, an MT line is always dropped here. Lines in any other situation pass
            ' on to the checks below.
            If pSit <> Enumerados.SituacaoLinhaMatricula.MT OrElse dtSit.Date > fim.Date Then


                ' dAl is read only for Nome when the row is added. The code expects every printed
                ' student to have an identity record.
                Dim dAl As GalmelioDal.DALIDENT.IdentAluno = lA.Find(Function(dl As DALIDENT.IdentAluno) dl.Pk_IdentAluno = pIdAluno)
                ' The student's HabilitacoesRecorrente of the matrix's course is used, else his
                ' first one. A student without one is left out of the report.
                Dim Hr As HabilitacoesRecorrente = If(lHrs.Find(Function(f As HabilitacoesRecorrente) f.Fk_Aluno = pIdAluno AndAlso f.Fk_Curso = idCursoDisc), lHrs.Find(Function(f As HabilitacoesRecorrente) f.Fk_Aluno = pIdAluno))

                If Hr IsNot Nothing Then


                    ' Takes the first discipline record of the chosen HabilitacoesRecorrente for
                    ' disc.IDDisciplina. If there is none, the line is skipped.
                    Dim hrdis As HabilitacoesRecorrenteDisciplina = lHrsDisc.Find(Function(f As HabilitacoesRecorrenteDisciplina) f.Fk_HabilitacoesRecorrente = Hr.Pk_HabilitacoesRecorrente And f.Fk_Disciplina = disc.IDDisciplina)

                    If hrdis IsNot Nothing Then

                        ' FindAll returns a list that may be empty, never Nothing, so the test
                        ' below always passes. An empty list matches no branch.
                        Dim lhrdiscMods As List(Of HabilitacoesRecorrenteDisciplinasModulo) = lHrsDiscMod.FindAll(Function(f As HabilitacoesRecorrenteDisciplinasModulo) f.Fk_HabilitacoesRecorrenteDisciplinas = hrdis.Pk_HabilitacoesRecorrenteDisciplinas)



                        If lhrdiscMods IsNot Nothing Then
                            ' "0" is both the default and the value tested for the alinea
                            ' fallback. A stored Nota of "0" is therefore treated the same as a
                            ' missing grade.
                            Dim classificacao As String = "0"

                            ' Stays 0 when no branch matches, and 0 is what the Modulo column then
                            ' shows.
                            Dim targetModulo As Integer = 0

                            ' Left at DateTime.MinValue when no branch matches. The MinValue is
                            ' earlier than any inicio and is not the 1900 default, so such a line
                            ' fails the date test and is not printed. Example: eight module rows,
                            ' or six rows with Fk_Ano 17, leave the line out.
                            Dim dataAval As DateTime

                            ' Every branch below tests expect3 = (condition), which is just the
                            ' condition, so the first branch whose module count, class year and
                            ' periodo all match is the one that runs. Three module rows read the
                            ' module at position periodo. Six rows read modules 1–3 for Fk_Ano 14, and 4–6 for
                            ' both Fk_Ano 15 and 16. Nine rows read 1–3, 4–6 and 7–9 for Fk_Ano
                            ' 14, 15 and 16. Example: nine rows, Fk_Ano 16 and periodo 2 read
                            ' Modulo8Disc and report module 8.
                            Dim expect3 = True


                            ' With three module rows the module at position periodo is read
                            ' (Modulo1Disc for any other periodo), and the Modulo column shows
                            ' periodo. Here module rows are matched on that module's IDModulo.
                            ' The branches below match Fk_Modulo against the position 1–9.
                            If expect3 = (lhrdiscMods.Count = 3) Then

                                ' modDisc holds the module chosen for this periodo. Its IDModulo
                                ' is used both for the line's grade and for the student's module
                                ' row below.
                                Dim modDisc = If(periodo = 2, disc.Modulo2Disc, If(periodo = 3, disc.Modulo3Disc, disc.Modulo1Disc))

                                Dim lMod = lAllModulos.Find(Function(f As LinhaMatriculaModulo) f.Fk_LinhaMatricula = pIdLinha AndAlso f.Fk_Modulo = modDisc.IDModulo)

                                classificacao = If(lMod Is Nothing, "0", lMod.Nota)

                                If classificacao = "0" Then
                                    ' Find must return a module row with this Fk_Modulo, because
                                    ' its Fk_Alinea is read directly. A nonzero alinea turns a
                                    ' missing grade into the alinea's sigla.
                                    Dim idAlinea As Integer = lhrdiscMods.Find(Function(y) y.Fk_Modulo = modDisc.IDModulo).Fk_Alinea
                                    If idAlinea <> 0 Then
                                        Dim alD = lAlineas.Find(Function(y) y.Pk_Alinea = idAlinea)
                                        lAlineasInUse.Add(alD)
                                        classificacao = alD.Sigla
                                    End If
                                End If

                                ' DataNota and Fk_Situacao come from the same student module row.
                                ' They drive the date test and the situation replacement below.
                                dataAval = lhrdiscMods.Find(Function(f) f.Fk_Modulo = modDisc.IDModulo).DataNota
                                Dim idSit As Integer = lhrdiscMods.Find(Function(f) f.Fk_Modulo = modDisc.IDModulo).Fk_Situacao
                                ' When the line's own situation is 8 or 9, the module row's
                                ' situation is used instead. The replaced value is what lSit and
                                ' the status marks test.
                                If Lists.IsIn(pSit, 8, 9) Then pSit = idSit
                                targetModulo = periodo

                            ElseIf expect3 = (lhrdiscMods.Count = 6 And pAnoTurma = 14 And periodo = 1) Then


                                ' The grade is found by the real module ID in disc.Modulo1Disc.
                                ' The alinea, date and situation come from the student module row
                                ' at position 1.
                                Dim lMod = lAllModulos.Find(Function(f As LinhaMatriculaModulo) f.Fk_LinhaMatricula = pIdLinha AndAlso f.Fk_Modulo = disc.Modulo1Disc.IDModulo)

                                classificacao = If(lMod Is Nothing, "0", lMod.Nota)


                                If classificacao = "0" Then
                                    ' Example: if this line has no LinhaMatriculaModulo for module
                                    ' 1 and the position-1 row has a nonzero Fk_Alinea, the cell
                                    ' shows that Alinea's Sigla and the Alinea joins the legend.
                                    Dim idAlinea As Integer = lhrdiscMods.Find(Function(y) y.Fk_Modulo = 1).Fk_Alinea
                                    If idAlinea <> 0 Then
                                        Dim alD = lAlineas.Find(Function(y) y.Pk_Alinea = idAlinea)
                                        lAlineasInUse.Add(alD)
                                        classificacao = alD.Sigla
                                    End If
                                End If

                                ' DataNota here feeds the test that drops evaluations dated before
                                ' inicio.
                                dataAval = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 1).DataNota
                                Dim idSit As Integer = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 1).Fk_Situacao
                                If Lists.IsIn(pSit, 8, 9) Then pSit = idSit
                                ' The Modulo column shows the position 1–9, unlike the three-row
                                ' branch, which shows periodo.
                                targetModulo = 1

                            ElseIf expect3 = (lhrdiscMods.Count = 6 And pAnoTurma = 14 And periodo = 2) Then


                                ' Same lookup as the branch above, with the second module ID and
                                ' position 2.
                                Dim lMod = lAllModulos.Find(Function(f As LinhaMatriculaModulo) f.Fk_LinhaMatricula = pIdLinha AndAlso f.Fk_Modulo = disc.Modulo2Disc.IDModulo)

                                classificacao = If(lMod Is Nothing, "0", lMod.Nota)

                                If classificacao = "0" Then
                                    Dim idAlinea As Integer = lhrdiscMods.Find(Function(y) y.Fk_Modulo = 2).Fk_Alinea
                                    If idAlinea <> 0 Then
                                        Dim alD = lAlineas.Find(Function(y) y.Pk_Alinea = idAlinea)
                                        lAlineasInUse.Add(alD)
                                        classificacao = alD.Sigla
                                    End If
                                End If

                                dataAval = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 2).DataNota
                                Dim idSit As Integer = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 2).Fk_Situacao
                                If Lists.IsIn(pSit, 8, 9) Then pSit = idSit
                                targetModulo = 2

                            ElseIf expect3 = (lhrdiscMods.Count = 6 And pAnoTurma = 14 And periodo = 3) Then


                                ' Periodo 3 with Fk_Ano 14 reads the third module.
                                Dim lMod = lAllModulos.Find(Function(f As LinhaMatriculaModulo) f.Fk_LinhaMatricula = pIdLinha AndAlso f.Fk_Modulo = disc.Modulo3Disc.IDModulo)

                                classificacao = If(lMod Is Nothing, "0", lMod.Nota)

                                If classificacao = "0" Then
                                    Dim idAlinea As Integer = lhrdiscMods.Find(Function(y) y.Fk_Modulo = 3).Fk_Alinea
                                    If idAlinea <> 0 Then
                                        Dim alD = lAlineas.Find(Function(y) y.Pk_Alinea = idAlinea)
                                        lAlineasInUse.Add(alD)
                                        classificacao = alD.Sigla
                                    End If
                                End If

                                dataAval = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 3).DataNota
                                Dim idSit As Integer = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 3).Fk_Situacao
                                If Lists.IsIn(pSit, 8, 9) Then pSit = idSit
                                targetModulo = 3

                            ElseIf expect3 = (lhrdiscMods.Count = 6 And pAnoTurma = 15 And periodo = 1) Then


                                ' With six module rows, Fk_Ano 15 starts at module 4, so periodo 1
                                ' reads Modulo4Disc and position 4.
                                Dim lMod = lAllModulos.Find(Function(f As LinhaMatriculaModulo) f.Fk_LinhaMatricula = pIdLinha AndAlso f.Fk_Modulo = disc.Modulo4Disc.IDModulo)

                                classificacao = If(lMod Is Nothing, "0", lMod.Nota)

                                If classificacao = "0" Then
                                    Dim idAlinea As Integer = lhrdiscMods.Find(Function(y) y.Fk_Modulo = 4).Fk_Alinea
                                    If idAlinea <> 0 Then
                                        Dim alD = lAlineas.Find(Function(y) y.Pk_Alinea = idAlinea)
                                        lAlineasInUse.Add(alD)
                                        classificacao = alD.Sigla
                                    End If
                                End If

                                dataAval = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 4).DataNota
                                Dim idSit As Integer = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 4).Fk_Situacao
                                If Lists.IsIn(pSit, 8, 9) Then pSit = idSit
                                targetModulo = 4

                            ElseIf expect3 = (lhrdiscMods.Count = 6 And pAnoTurma = 15 And periodo = 2) Then


                                ' Periodo 2 with Fk_Ano 15 reads module 5.
                                Dim lMod = lAllModulos.Find(Function(f As LinhaMatriculaModulo) f.Fk_LinhaMatricula = pIdLinha AndAlso f.Fk_Modulo = disc.Modulo5Disc.IDModulo)

                                classificacao = If(lMod Is Nothing, "0", lMod.Nota)

                                If classificacao = "0" Then
                                    Dim idAlinea As Integer = lhrdiscMods.Find(Function(y) y.Fk_Modulo = 5).Fk_Alinea
                                    If idAlinea <> 0 Then
                                        Dim alD = lAlineas.Find(Function(y) y.Pk_Alinea = idAlinea)
                                        lAlineasInUse.Add(alD)
                                        classificacao = alD.Sigla
                                    End If
                                End If

                                dataAval = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 5).DataNota
                                Dim idSit As Integer = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 5).Fk_Situacao
                                If Lists.IsIn(pSit, 8, 9) Then pSit = idSit
                                targetModulo = 5

                            ElseIf expect3 = (lhrdiscMods.Count = 6 And pAnoTurma = 15 And periodo = 3) Then


                                ' Periodo 3 with Fk_Ano 15 reads module 6, the last of six.
                                Dim lMod = lAllModulos.Find(Function(f As LinhaMatriculaModulo) f.Fk_LinhaMatricula = pIdLinha AndAlso f.Fk_Modulo = disc.Modulo6Disc.IDModulo)

                                classificacao = If(lMod Is Nothing, "0", lMod.Nota)

                                If classificacao = "0" Then
                                    Dim idAlinea As Integer = lhrdiscMods.Find(Function(y) y.Fk_Modulo = 6).Fk_Alinea
                                    If idAlinea <> 0 Then
                                        Dim alD = lAlineas.Find(Function(y) y.Pk_Alinea = idAlinea)
                                        lAlineasInUse.Add(alD)
                                        classificacao = alD.Sigla
                                    End If
                                End If

                                dataAval = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 6).DataNota
                                Dim idSit As Integer = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 6).Fk_Situacao
                                If Lists.IsIn(pSit, 8, 9) Then pSit = idSit
                                targetModulo = 6

                            ElseIf expect3 = (lhrdiscMods.Count = 6 And pAnoTurma = 16 And periodo = 1) Then


                                ' With six rows, Fk_Ano 16 reads the same modules as Fk_Ano 15.
                                ' Here periodo 1 gives module 4 again.
                                Dim lMod = lAllModulos.Find(Function(f As LinhaMatriculaModulo) f.Fk_LinhaMatricula = pIdLinha AndAlso f.Fk_Modulo = disc.Modulo4Disc.IDModulo)

                                classificacao = If(lMod Is Nothing, "0", lMod.Nota)

                                If classificacao = "0" Then
                                    Dim idAlinea As Integer = lhrdiscMods.Find(Function(y) y.Fk_Modulo = 4).Fk_Alinea
                                    If idAlinea <> 0 Then
                                        Dim alD = lAlineas.Find(Function(y) y.Pk_Alinea = idAlinea)
                                        lAlineasInUse.Add(alD)
                                        classificacao = alD.Sigla
                                    End If
                                End If

                                dataAval = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 4).DataNota
                                Dim idSit As Integer = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 4).Fk_Situacao
                                If Lists.IsIn(pSit, 8, 9) Then pSit = idSit
                                targetModulo = 4

                            ElseIf expect3 = (lhrdiscMods.Count = 6 And pAnoTurma = 16 And periodo = 2) Then


                                ' Fk_Ano 16, periodo 2, six rows: module 5.
                                Dim lMod = lAllModulos.Find(Function(f As LinhaMatriculaModulo) f.Fk_LinhaMatricula = pIdLinha AndAlso f.Fk_Modulo = disc.Modulo5Disc.IDModulo)

                                classificacao = If(lMod Is Nothing, "0", lMod.Nota)

                                If classificacao = "0" Then
                                    Dim idAlinea As Integer = lhrdiscMods.Find(Function(y) y.Fk_Modulo = 5).Fk_Alinea
                                    If idAlinea <> 0 Then
                                        Dim alD = lAlineas.Find(Function(y) y.Pk_Alinea = idAlinea)
                                        lAlineasInUse.Add(alD)
                                        classificacao = alD.Sigla
                                    End If
                                End If

                                dataAval = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 5).DataNota
                                Dim idSit As Integer = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 5).Fk_Situacao
                                If Lists.IsIn(pSit, 8, 9) Then pSit = idSit
                                targetModulo = 5

                            ElseIf expect3 = (lhrdiscMods.Count = 6 And pAnoTurma = 16 And periodo = 3) Then


                                ' Fk_Ano 16, periodo 3, six rows: module 6. Any other Fk_Ano with
                                ' six rows falls through every branch.
                                Dim lMod = lAllModulos.Find(Function(f As LinhaMatriculaModulo) f.Fk_LinhaMatricula = pIdLinha AndAlso f.Fk_Modulo = disc.Modulo6Disc.IDModulo)

                                classificacao = If(lMod Is Nothing, "0", lMod.Nota)

                                If classificacao = "0" Then
                                    Dim idAlinea As Integer = lhrdiscMods.Find(Function(y) y.Fk_Modulo = 6).Fk_Alinea
                                    If idAlinea <> 0 Then
                                        Dim alD = lAlineas.Find(Function(y) y.Pk_Alinea = idAlinea)
                                        lAlineasInUse.Add(alD)
                                        classificacao = alD.Sigla
                                    End If
                                End If

                                dataAval = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 6).DataNota
                                Dim idSit As Integer = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 6).Fk_Situacao
                                If Lists.IsIn(pSit, 8, 9) Then pSit = idSit
                                targetModulo = 6


                            ElseIf expect3 = (lhrdiscMods.Count = 9 And pAnoTurma = 14 And periodo = 1) Then


                                ' The nine-row branches give each Fk_Ano its own group of three
                                ' modules. Fk_Ano 14 starts at module 1.
                                Dim lMod = lAllModulos.Find(Function(f As LinhaMatriculaModulo) f.Fk_LinhaMatricula = pIdLinha AndAlso f.Fk_Modulo = disc.Modulo1Disc.IDModulo)

                                classificacao = If(lMod Is Nothing, "0", lMod.Nota)

                                If classificacao = "0" Then
                                    Dim idAlinea As Integer = lhrdiscMods.Find(Function(y) y.Fk_Modulo = 1).Fk_Alinea
                                    If idAlinea <> 0 Then
                                        Dim alD = lAlineas.Find(Function(y) y.Pk_Alinea = idAlinea)
                                        lAlineasInUse.Add(alD)
                                        classificacao = alD.Sigla
                                    End If
                                End If

                                dataAval = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 1).DataNota
                                Dim idSit As Integer = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 1).Fk_Situacao
                                If Lists.IsIn(pSit, 8, 9) Then pSit = idSit
                                targetModulo = 1

                            ElseIf expect3 = (lhrdiscMods.Count = 9 And pAnoTurma = 14 And periodo = 2) Then


                                ' Nine rows, Fk_Ano 14, periodo 2: module 2.
                                Dim lMod = lAllModulos.Find(Function(f As LinhaMatriculaModulo) f.Fk_LinhaMatricula = pIdLinha AndAlso f.Fk_Modulo = disc.Modulo2Disc.IDModulo)

                                classificacao = If(lMod Is Nothing, "0", lMod.Nota)

                                If classificacao = "0" Then
                                    Dim idAlinea As Integer = lhrdiscMods.Find(Function(y) y.Fk_Modulo = 2).Fk_Alinea
                                    If idAlinea <> 0 Then
                                        Dim alD = lAlineas.Find(Function(y) y.Pk_Alinea = idAlinea)
                                        lAlineasInUse.Add(alD)
                                        classificacao = alD.Sigla
                                    End If
                                End If

                                dataAval = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 2).DataNota
                                Dim idSit As Integer = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 2).Fk_Situacao
                                If Lists.IsIn(pSit, 8, 9) Then pSit = idSit
                                targetModulo = 2

                            ElseIf expect3 = (lhrdiscMods.Count = 9 And pAnoTurma = 14 And periodo = 3) Then


                                ' Nine rows, Fk_Ano 14, periodo 3: module 3.
                                Dim lMod = lAllModulos.Find(Function(f As LinhaMatriculaModulo) f.Fk_LinhaMatricula = pIdLinha AndAlso f.Fk_Modulo = disc.Modulo3Disc.IDModulo)

                                classificacao = If(lMod Is Nothing, "0", lMod.Nota)

                                If classificacao = "0" Then
                                    Dim idAlinea As Integer = lhrdiscMods.Find(Function(y) y.Fk_Modulo = 3).Fk_Alinea
                                    If idAlinea <> 0 Then
                                        Dim alD = lAlineas.Find(Function(y) y.Pk_Alinea = idAlinea)
                                        lAlineasInUse.Add(alD)
                                        classificacao = alD.Sigla
                                    End If
                                End If

                                dataAval = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 3).DataNota
                                Dim idSit As Integer = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 3).Fk_Situacao
                                If Lists.IsIn(pSit, 8, 9) Then pSit = idSit
                                targetModulo = 3

                            ElseIf expect3 = (lhrdiscMods.Count = 9 And pAnoTurma = 15 And periodo = 1) Then


                                ' Nine rows, Fk_Ano 15 starts at module 4.
                                Dim lMod = lAllModulos.Find(Function(f As LinhaMatriculaModulo) f.Fk_LinhaMatricula = pIdLinha AndAlso f.Fk_Modulo = disc.Modulo4Disc.IDModulo)

                                classificacao = If(lMod Is Nothing, "0", lMod.Nota)

                                If classificacao = "0" Then
                                    Dim idAlinea As Integer = lhrdiscMods.Find(Function(y) y.Fk_Modulo = 4).Fk_Alinea
                                    If idAlinea <> 0 Then
                                        Dim alD = lAlineas.Find(Function(y) y.Pk_Alinea = idAlinea)
                                        lAlineasInUse.Add(alD)
                                        classificacao = alD.Sigla
                                    End If
                                End If

                                dataAval = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 4).DataNota
                                Dim idSit As Integer = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 4).Fk_Situacao
                                If Lists.IsIn(pSit, 8, 9) Then pSit = idSit
                                targetModulo = 4

                            ElseIf expect3 = (lhrdiscMods.Count = 9 And pAnoTurma = 15 And periodo = 2) Then


                                ' Nine rows, Fk_Ano 15, periodo 2: module 5.
                                Dim lMod = lAllModulos.Find(Function(f As LinhaMatriculaModulo) f.Fk_LinhaMatricula = pIdLinha AndAlso f.Fk_Modulo = disc.Modulo5Disc.IDModulo)

                                classificacao = If(lMod Is Nothing, "0", lMod.Nota)

                                If classificacao = "0" Then
                                    Dim idAlinea As Integer = lhrdiscMods.Find(Function(y) y.Fk_Modulo = 5).Fk_Alinea
                                    If idAlinea <> 0 Then
                                        Dim alD = lAlineas.Find(Function(y) y.Pk_Alinea = idAlinea)
                                        lAlineasInUse.Add(alD)
                                        classificacao = alD.Sigla
                                    End If
                                End If

                                dataAval = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 5).DataNota
                                Dim idSit As Integer = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 5).Fk_Situacao
                                If Lists.IsIn(pSit, 8, 9) Then pSit = idSit
                                targetModulo = 5

                            ElseIf expect3 = (lhrdiscMods.Count = 9 And pAnoTurma = 15 And periodo = 3) Then


                                ' Nine rows, Fk_Ano 15, periodo 3: module 6.
                                Dim lMod = lAllModulos.Find(Function(f As LinhaMatriculaModulo) f.Fk_LinhaMatricula = pIdLinha AndAlso f.Fk_Modulo = disc.Modulo6Disc.IDModulo)

                                classificacao = If(lMod Is Nothing, "0", lMod.Nota)

                                If classificacao = "0" Then
                                    Dim idAlinea As Integer = lhrdiscMods.Find(Function(y) y.Fk_Modulo = 6).Fk_Alinea
                                    If idAlinea <> 0 Then
                                        Dim alD = lAlineas.Find(Function(y) y.Pk_Alinea = idAlinea)
                                        lAlineasInUse.Add(alD)
                                        classificacao = alD.Sigla
                                    End If
                                End If

                                dataAval = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 6).DataNota
                                Dim idSit As Integer = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 6).Fk_Situacao
                                If Lists.IsIn(pSit, 8, 9) Then pSit = idSit
                                targetModulo = 6

                            ElseIf expect3 = (lhrdiscMods.Count = 9 And pAnoTurma = 16 And periodo = 1) Then


                                ' Only the nine-row case reaches modules 7–9. Fk_Ano 16 with
                                ' periodo 1 reads Modulo7Disc.
                                Dim lMod = lAllModulos.Find(Function(f As LinhaMatriculaModulo) f.Fk_LinhaMatricula = pIdLinha AndAlso f.Fk_Modulo = disc.Modulo7Disc.IDModulo)

                                classificacao = If(lMod Is Nothing, "0", lMod.Nota)

                                If classificacao = "0" Then
                                    Dim idAlinea As Integer = lhrdiscMods.Find(Function(y) y.Fk_Modulo = 7).Fk_Alinea
                                    If idAlinea <> 0 Then
                                        Dim alD = lAlineas.Find(Function(y) y.Pk_Alinea = idAlinea)
                                        lAlineasInUse.Add(alD)
                                        classificacao = alD.Sigla
                                    End If
                                End If

                                dataAval = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 7).DataNota
                                Dim idSit As Integer = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 7).Fk_Situacao
                                If Lists.IsIn(pSit, 8, 9) Then pSit = idSit
                                targetModulo = 7

                            ElseIf expect3 = (lhrdiscMods.Count = 9 And pAnoTurma = 16 And periodo = 2) Then


                                ' Nine rows, Fk_Ano 16, periodo 2: module 8.
                                Dim lMod = lAllModulos.Find(Function(f As LinhaMatriculaModulo) f.Fk_LinhaMatricula = pIdLinha AndAlso f.Fk_Modulo = disc.Modulo8Disc.IDModulo)

                                classificacao = If(lMod Is Nothing, "0", lMod.Nota)

                                If classificacao = "0" Then
                                    Dim idAlinea As Integer = lhrdiscMods.Find(Function(y) y.Fk_Modulo = 8).Fk_Alinea
                                    If idAlinea <> 0 Then
                                        Dim alD = lAlineas.Find(Function(y) y.Pk_Alinea = idAlinea)
                                        lAlineasInUse.Add(alD)
                                        classificacao = alD.Sigla
                                    End If
                                End If

                                dataAval = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 8).DataNota
                                Dim idSit As Integer = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 8).Fk_Situacao
                                If Lists.IsIn(pSit, 8, 9) Then pSit = idSit
                                targetModulo = 8

                            ElseIf expect3 = (lhrdiscMods.Count = 9 And pAnoTurma = 16 And periodo = 3) Then


                                ' This is the last branch. A periodo outside 1–3 with six or nine
                                ' rows matches nothing, so targetModulo stays 0 and the line is
                                ' later dropped.
                                Dim lMod = lAllModulos.Find(Function(f As LinhaMatriculaModulo) f.Fk_LinhaMatricula = pIdLinha AndAlso f.Fk_Modulo = disc.Modulo9Disc.IDModulo)

                                classificacao = If(lMod Is Nothing, "0", lMod.Nota)

                                If classificacao = "0" Then
                                    Dim idAlinea As Integer = lhrdiscMods.Find(Function(y) y.Fk_Modulo = 9).Fk_Alinea
                                    If idAlinea <> 0 Then
                                        Dim alD = lAlineas.Find(Function(y) y.Pk_Alinea = idAlinea)
                                        lAlineasInUse.Add(alD)
                                        classificacao = alD.Sigla
                                    End If
                                End If

                                dataAval = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 9).DataNota
                                Dim idSit As Integer = lhrdiscMods.Find(Function(x) x.Fk_Modulo = 9).Fk_Situacao
                                If Lists.IsIn(pSit, 8, 9) Then pSit = idSit
                                targetModulo = 9

                            End If

                            ' A row is printed when its situation, possibly replaced, is in lSit
                            ' and its evaluation date is not before inicio. The 1900 default date
                            ' also passes. Example: a DataNota one day before inicio drops the
                            ' row, while a DataNota equal to inicio keeps it.
                            If lSit.Contains(pSit) AndAlso Not (dataAval < inicio And dataAval <> New DateTime(1900, 1, 1)) Then



                                ' The absence count is per enrolment. Several lines of the same
                                ' enrolment in this matrix therefore all show the same total.
                                Dim dtFaltas As DataRow() = dtContFaltas.Select(LinhaMatricula.Columns.Fk_Matricula + " = " & pIdMatricula)
                                Dim contFaltas As Integer = 0
                                ' With no absence in the period there is no row for the enrolment,
                                ' and the count stays 0.
                                If dtFaltas.Length > 0 Then contFaltas = dtFaltas(0).Item(1)

                                ' Status marks replace the grade only when the situation date is
                                ' on or before fim. Each later test overwrites an earlier mark if
                                ' both match.
                                If pSit = Enumerados.SituacaoLinhaMatricula.Anulada AndAlso dtSit.Date <= fim.Date Then
                                    classificacao = "AM"
                                End If

                                If pSit = Enumerados.SituacaoLinhaMatricula.Transferida AndAlso dtSit.Date <= fim.Date Then
                                    classificacao = "TR"
                                End If

                                If pSit = Enumerados.SituacaoLinhaMatricula.ExcluidoFaltas AndAlso dtSit.Date <= fim.Date Then
                                    classificacao = "EF"
                                End If

                                ' An MT line whose own date is on or before fim was skipped at the
                                ' top. This mark therefore appears only when MT came from the
                                ' module row through the 8/9 replacement.
                                If pSit = Enumerados.SituacaoLinhaMatricula.MT AndAlso dtSit.Date <= fim.Date Then
                                    classificacao = "MT"
                                End If

                                ' Values are given in the column order set when the table was
                                ' built. Numero is the enrolment's NumeroOrdemTurma.
                                dtFinal.Rows.Add(pNumOrder, dAl.Nome, classificacao, contFaltas, targetModulo)

                            End If
                        End If

                    End If

                End If

            End If
        Next

        dtFinal.AcceptChanges()

        ' Example: alineas with siglas B and A in use give "A - <description>; B - <description>;
        ' ", sorted by sigla with a trailing separator.
        Dim legenda As String = ""

        ' Every Alinea comes from the single lAlineas list, so repeated picks of the same
        ' Pk_Alinea are the same object and collapse here.
        For Each al In lAlineasInUse.Distinct.OrderBy(Function(z) z.Sigla)
            legenda = legenda + al.Sigla + " - " + al.Descricao + "; "
        Next

        ' The legend is the same text for the whole table. It is built after the loop because it
        ' depends on every row added.
        dtFinal.AddColumn("Legenda", legenda)


        Dim dres As DataView

        ' nOrdem chooses the sort key: Numero for the class order number, Nome otherwise.
        If nOrdem Then
            dres = DataTables.Sort(dtFinal, "Numero", True)
        Else
            dres = DataTables.Sort(dtFinal, "Nome", True)
        End If


        ' The sorted view is copied to a new DataTable, which is the one returned.
        Return dres.ToTable

    End Function

#End Region

End Class
End Namespace
