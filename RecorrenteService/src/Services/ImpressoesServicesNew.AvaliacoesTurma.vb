' Builds a per-class evaluation sheet: one row per enrolment in the class, with justified and
' unjustified absence counts and a grade for each discipline, then an annotation text and the
' process number. DaListaAvaliacoesAlunosTurma runs its database queries in bulk first:
' enrolments, grouped absence counts, HabilitacoesRecorrente records with their disciplines and
' modules, identity data, line situations and module grades. It then builds each row in memory by
' filtering those lists and tables. The two private helpers are called for each student to choose
' the annotation, and each reloads that enrolment's lines.
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioMais.Core.Extensions.Data
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports TelsaTraDAL.SubSonicHelper
Imports RecorrenteService.DALDTOs
Imports SubSonic

Namespace Services
Partial Public Class ImpressoesServicesNew

    ''' <summary>
    ''' Rows are built by position, so each discipline in lDisc must add exactly three values in FJ,
    ''' FI, CF order. The table has ten such triples. The annotation and process number come
    ''' straight after the last discipline's triple.
    ''' </summary>
    Public Function DaListaAvaliacoesAlunosTurma(ByVal lDisc As List(Of DTODisciplinasDaTurma), ByVal idTurma As Integer, ByVal periodo As Integer, ByVal anoLectivo As Integer, ByVal inicio As Date, ByVal fim As Date, ByVal nOrdem As Boolean, ByVal faltasacumuladas As Boolean, ByVal semNotasEquivalencia As Boolean, ByVal podeLancarNegativas As Boolean, Optional soPresenciais As Boolean = False) As DataTable
        Dim _UtilService As New UtilService
        Dim tabelaFinal As New DataTable()
        tabelaFinal.Columns.Add("Num_Matricula", GetType(Integer))
        tabelaFinal.Columns.Add("Nome", GetType(String))
        ' The suffix i numbers the discipline slot, so FJ1/FI1/CF1 belong to the first entry of
        ' lDisc.
        For i As Integer = 1 To 10
            tabelaFinal.Columns.Add("FJ" & i, GetType(String))
            tabelaFinal.Columns.Add("FI" & i, GetType(String))
            tabelaFinal.Columns.Add("CF" & i, GetType(String))
        Next
        tabelaFinal.Columns.Add("Averbamentos", GetType(String))
        tabelaFinal.Columns.Add("Num_Processo", GetType(String))

        Dim turmaAtual As New TelsaTraDAL.DAL.Turma(idTurma)
        lDisc.Distinct("FK_Disciplina")

        ' DISTINCT keeps one row per enrolment even though the join yields one row per enrolment
        ' line.
        Dim disponiveis As SqlQuery = DB.Select("DISTINCT " & Matricula.Columns.Pk_Matricula, Matricula.Columns.Fk_Aluno, Matricula.Columns.NumeroOrdemTurma).From(Matricula.Schema) _
                .InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
                .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
           .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                        .InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
            .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
                .Where(Turma.Columns.Pk_Turma).IsEqualTo(idTurma)
        ' Restricts the enrolments to those with at least one line in situation 6.
        If soPresenciais Then
            disponiveis.And(LinhaMatricula.Columns.Fk_SituacaoMatricula).IsEqualTo(6)
        End If
        Dim TDisponiveis As DataTable = disponiveis.ExecuteDataSet.Tables(0)
        ' Student ids feed the HabilitacoesRecorrente and identity queries. Enrolment ids feed the
        ' absence, situation and grade queries.
        Dim alunos As List(Of Integer) = TDisponiveis.Distinct(Matricula.Columns.Fk_Aluno)
        Dim matriculas As List(Of Integer) = TDisponiveis.Distinct(Matricula.Columns.Pk_Matricula)

        ' Produces one row per enrolment line and absence type, with the count in the third
        ' column. The row loop reads that count by index 2.
        Dim Sqlfaltas As String = DB.Select(LinhaMatricula.Columns.Pk_LinhaMatricula, TempoTipoFaltum.Columns.Fk_TipoFalta, "COUNT(" & LinhaMatriculaFaltum.Columns.Pk_LinhaMatriculaFalta & ")").From(LinhaMatricula.Schema) _
            .InnerJoin(LinhaMatriculaFaltum.Fk_LinhaMatriculaColumn, LinhaMatricula.Pk_LinhaMatriculaColumn) _
            .InnerJoin(TempoTipoFaltum.Fk_LinhaMatriculaFaltaColumn, LinhaMatriculaFaltum.Pk_LinhaMatriculaFaltaColumn).BuildSqlStatement() & " Where " & LinhaMatricula.Columns.Fk_Matricula & " IN " & UtilService.BuildIN(matriculas, "")
        If Not faltasacumuladas Then
            ' Style 105 parses the dd-MM-yyyy text. Both bounds are inclusive. With
            ' faltasacumuladas, every absence counts regardless of date.
            Sqlfaltas &= " AND " & LinhaMatriculaFaltum.Columns.DataFalta & " >= CONVERT(DATETIME, '" & inicio.ToString("dd-MM-yyyy") & "', 105) AND " & LinhaMatriculaFaltum.Columns.DataFalta & " <= CONVERT(DATETIME, '" & fim.ToString("dd-MM-yyyy") & "', 105)"
        End If
        ' Only absence types 1 and 4 are counted. Later, type 1 fills FI and type 4 fills FJ.
        Sqlfaltas &= " AND " & TempoTipoFaltum.Columns.Fk_TipoFalta & " IN (1, 4) GROUP BY " & LinhaMatricula.Columns.Pk_LinhaMatricula & ", " & TempoTipoFaltum.Columns.Fk_TipoFalta
        Dim TFaltas As DataTable = _UtilService.GetDataSet(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, Sqlfaltas).Tables(0)
        '------------------------------------------II UC Lista com os dados das notas e disciplinas correspondentes---------------------
        Dim sqlrec As String = DB.Select().From(HabilitacoesRecorrente.Schema).BuildSqlStatement()
        ' Loads the HabilitacoesRecorrente header records for all students at once. The row loop
        ' then matches them to a student by Fk_Aluno.
        sqlrec &= " WHERE (" & HabilitacoesRecorrente.Columns.Fk_Aluno & " IN " & UtilService.BuildIN(alunos, "") & ") "
        Dim recorrentes As List(Of HabilitacoesRecorrente) = New InlineQuery("SubSonicProviderTelsaTra").ExecuteAsCollection(Of HabilitacoesRecorrenteCollection)(sqlrec).GetList()

        '------------------------------------------Detalhe das Disciplinas de Recuperações
        Dim recorrentesIDs As IEnumerable(Of Integer) = recorrentes.Distinct(HabilitacoesRecorrente.Columns.Pk_HabilitacoesRecorrente)
        ' Discipline details are fetched only for the headers just loaded. Their ids in turn bound
        ' the module query below.
        Dim sqlrecD As String = DB.Select().From(HabilitacoesRecorrenteDisciplina.Schema).BuildSqlStatement()
        sqlrecD &= " WHERE (" & HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente & " IN " & UtilService.BuildIN(recorrentesIDs, "") & ") "
        Dim recorrentesD As List(Of HabilitacoesRecorrenteDisciplina) = New InlineQuery("SubSonicProviderTelsaTra").ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinaCollection)(sqlrecD).GetList()

        Dim recorrentesDIDs As IEnumerable(Of Integer) = recorrentesD.Distinct(HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas)
        '------------------------------------------Detalhe dos Módulos de Recuperações ----------------------------------------------

        Dim sqlrecDM As String = DB.Select().From(HabilitacoesRecorrenteDisciplinasModulo.Schema).BuildSqlStatement()
        sqlrecDM &= " Where (" & HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas & " In " & UtilService.BuildIN(recorrentesDIDs, "") & ") "
        'Ver as opçoes de escolas que trasferem com equivalencia, neste caso os alunos enã devem ter essas notas.
        If semNotasEquivalencia Then
            ' With semNotasEquivalencia, modules flagged with an equivalence grade are left out. A
            ' discipline whose only modules are flagged then finds no module and gets no grade
            ' from them.
            sqlrecDM &= " and " & HabilitacoesRecorrenteDisciplinasModulo.Columns.NotaEquivalencia & " = 0"
        End If
        Dim recorrentesDM As List(Of HabilitacoesRecorrenteDisciplinasModulo) = New InlineQuery("SubSonicProviderTelsaTra").ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection)(sqlrecDM).GetList()

        '------------------------------------------IIIUC Lista com a matricula dos alunos e os seus numeros de processo, NUOT --------
        Dim sqlAluno As String = GalmelioDal.DALIDENT.DB.Select().From(GalmelioDal.DALIDENT.IdentAluno.Schema).BuildSqlStatement()
        ' Identity records come through a separate provider and supply Nome and NumeroProcesso for
        ' each row.
        sqlAluno &= " Where (" & GalmelioDal.DALIDENT.IdentAluno.Columns.Pk_IdentAluno & " IN " & UtilService.BuildIN(alunos, "") & ") "

        Dim lalunos As List(Of GalmelioDal.DALIDENT.IdentAluno) = New InlineQuery("SubSonicProviderIdentificacao").ExecuteAsCollection(Of GalmelioDal.DALIDENT.IdentAlunoCollection)(sqlAluno).GetList()
        '----------------------------------
        Dim situacoes As String = DB.Select(OfertaCurricular.Columns.Fk_MatrizCurricular, _
                                             LinhaMatricula.Columns.Fk_Matricula, _
                                             LinhaMatricula.Columns.Pk_LinhaMatricula, _
                                             LinhaMatricula.Columns.Fk_SituacaoMatricula, _
                                             LinhaMatricula.Columns.DataSituacao) _
              .From(LinhaMatricula.Schema) _
              .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
              .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).BuildSqlStatement
        ' Gives, for each enrolment line, its curricular matrix, situation and situation date.
        ' Disciplines are matched against these by Fk_MatrizCurricular.
        situacoes &= " Where (" & LinhaMatricula.Columns.Fk_Matricula & " IN " & UtilService.BuildIN(matriculas, "") & ") "
        Dim tsituacao As DataTable = _UtilService.GetDataSet(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, situacoes).Tables(0)

        '----------------------------------
        Dim lNotasLinhasM As DataTable = DB.Select(LinhaMatricula.Columns.Fk_Matricula, _
                                                  LinhaMatriculaModulo.Columns.Fk_Modulo, _
                                                  LinhaMatriculaModulo.Columns.Nota, MatrizCurricular.Columns.Fk_Disciplina, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar) _
        .From(LinhaMatricula.Schema) _
        .InnerJoin(LinhaMatriculaModulo.Fk_LinhaMatriculaColumn, LinhaMatricula.Pk_LinhaMatriculaColumn) _
        .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
        .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
        .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
        .Where(LinhaMatricula.Columns.Fk_Matricula).In(matriculas).ExecuteDataSet().Tables(0)

        ' usedAlineas collects every alinea whose sigla replaced a grade, so the legend lists only
        ' those.
        Dim Alineas As List(Of Alinea) = New AlineasService().ListAlineas
        Dim usedAlineas As New List(Of Alinea)
        '-----------------------------------
        For Each lin As DataRow In TDisponiveis.Rows
            ' The values are strings, so the integer order number is converted as it is added.
            Dim linha As New List(Of String)
            Dim FKAluno As Integer = CInt(lin(Matricula.Columns.Fk_Aluno))
            Dim FKMatricula As Integer = CInt(lin(Matricula.Columns.Pk_Matricula))
            Dim NumOrdem As Integer = CInt(lin(Matricula.Columns.NumeroOrdemTurma))
            ' A student without a HabilitacoesRecorrente record is dropped entirely unless
            ' podeLancarNegativas is set. In that case every discipline shows "--".
            Dim recorrente As HabilitacoesRecorrente = recorrentes.Find(Function(x) x.Fk_Aluno = FKAluno)
            If recorrente Is Nothing And Not podeLancarNegativas Then
                Continue For
            End If
            Dim aluno As GalmelioDal.DALIDENT.IdentAluno = lalunos.Find(Function(x) x.Pk_IdentAluno = FKAluno)
            ' The Num_Matricula column receives the class order number, not the enrolment key.
            linha.Add(NumOrdem)
            linha.Add(aluno.Nome)
            Dim TransferidoAm As Boolean = False
            ' The 1900-01-01 value marks "no situation date". It is kept across disciplines, so
            ' the last situation date read for this student is the one shown in the annotation.
            Dim DataTransferencia As New Date(1900, 1, 1)
            For Each disc As DTODisciplinasDaTurma In lDisc
                Dim fkDisciplina As Integer = disc.FK_Disciplina
                Dim fkgrupo As Integer = disc.FK_GrupoOpcaoDisciplinar
                Dim nota As String = ""
                Dim periodoModulo As Integer = 0
                ' These are the student's module-grade rows for this discipline and option group.
                ' Only their count is used, to pick the module when podeLancarNegativas is set.
                Dim notas = lNotasLinhasM.Select(LinhaMatricula.Columns.Fk_Matricula & " = " & FKMatricula & " AND " & MatrizCurricular.Columns.Fk_Disciplina & " = " & fkDisciplina & " AND " & MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar & " = " & fkgrupo)
                Dim recRecorrente As HabilitacoesRecorrenteDisciplina = If(recorrente Is Nothing, Nothing, recorrentesD.Find(Function(x) x.Fk_HabilitacoesRecorrente = recorrente.Pk_HabilitacoesRecorrente And x.Fk_Disciplina = fkDisciplina And x.Fk_GrupoOpcaoDisciplinar = fkgrupo))
                ' With no discipline detail in the HabilitacoesRecorrente data, the slot shows
                ' "--" three times and no absences or situation are looked up.
                If recRecorrente Is Nothing Then
                    linha.AddRange({"--", "--", "--"})
                Else
                    Dim rms = recorrentesDM.FindAll(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = recRecorrente.Pk_HabilitacoesRecorrenteDisciplinas)
                    If podeLancarNegativas Then
                        ' Maps the module count and the class year key to a module number. With 3
                        ' modules it is periodo. With 6, year 14 keeps periodo and years 15/16 add
                        ' 3. With 9, years 14/15/16 add 0/3/6. For example, 9 modules, year 16 and
                        ' periodo 2 give module 8. Any other count leaves 0.
                        Select Case notas.Length
                            Case 3
                                periodoModulo = periodo
                            Case 6
                                Select Case turmaAtual.Fk_Ano
                                    Case 14
                                        periodoModulo = periodo
                                    Case 15, 16
                                        periodoModulo = periodo + 3
                                End Select
                            Case 9
                                Select Case turmaAtual.Fk_Ano
                                    Case 14
                                        periodoModulo = periodo
                                    Case 15
                                        periodoModulo = periodo + 3
                                    Case 16
                                        periodoModulo = periodo + 6
                                End Select
                        End Select
                    Else
                        Dim DataNota As Date
                        Dim reModulo As HabilitacoesRecorrenteDisciplinasModulo

                        ' Same mapping as above, but driven by the number of
                        ' HabilitacoesRecorrente modules for this discipline.
                        Select Case rms.Count
                            Case 3
                                periodoModulo = periodo
                            Case 6
                                Select Case turmaAtual.Fk_Ano
                                    Case 14
                                        periodoModulo = periodo
                                    Case 15, 16
                                        periodoModulo = periodo + 3
                                End Select
                            Case 9
                                Select Case turmaAtual.Fk_Ano
                                    Case 14
                                        periodoModulo = periodo
                                    Case 15
                                        periodoModulo = periodo + 3
                                    Case 16
                                        periodoModulo = periodo + 6
                                End Select
                        End Select

                        ' A module number of 0, or one absent from the list, finds no module, so
                        ' no grade is taken from these records.
                        reModulo = rms.Find(Function(x) x.Num_Modulo = periodoModulo)

                        If Not (reModulo Is Nothing) Then
                            nota = reModulo.Nota
                            DataNota = reModulo.DataNota
                            ' A zero grade that carries an alinea is shown as the alinea sigla,
                            ' and the alinea is recorded for the legend.
                            If nota = "0" And reModulo.Fk_Alinea <> 0 Then
                                Dim alin As Alinea = Alineas.Find(Function(x) x.Pk_Alinea = reModulo.Fk_Alinea)
                                nota = alin.Sigla
                                usedAlineas.Add(alin)
                            End If
                        End If
                        ' A grade dated before inicio hides the whole slot and skips the situation
                        ' and absence lookups for it. The 1900-01-01 date does not count as
                        ' earlier.
                        If DataNota < inicio And Not DataNota = New Date(1900, 1, 1) Then
                            linha.AddRange({"--", "--", "--"})
                            Continue For
                        End If
                    End If

                    ' Only the first matching line is used. If none matches, idSituacao stays 0
                    ' and the absence lookups below use that value.
                    Dim lnota As DataRow() = tsituacao.Select(LinhaMatricula.Columns.Fk_Matricula & " = " & FKMatricula & " AND " & OfertaCurricular.Columns.Fk_MatrizCurricular & " = " & disc.FK_MatrizCurricular)
                    Dim idSituacao As Integer = 0
                    If lnota.Length > 0 Then
                        idSituacao = CInt(lnota(0)(LinhaMatricula.Columns.Pk_LinhaMatricula))
                        ' Situations 2, 3 and 4 replace the grade with "AM", "TR" or "EF" when
                        ' their date is on or before fim. The date is stored even when it falls
                        ' after fim, because the assignment comes before the Exit Select.
                        Select Case CInt(lnota(0)(LinhaMatricula.Columns.Fk_SituacaoMatricula))
                            Case 2
                                DataTransferencia = CDate(lnota(0)(LinhaMatricula.Columns.DataSituacao))
                                If DataTransferencia.Date > fim.Date Then Exit Select
                                nota = "AM"
                            Case 3
                                DataTransferencia = CDate(lnota(0)(LinhaMatricula.Columns.DataSituacao))
                                If DataTransferencia.Date > fim.Date Then Exit Select
                                nota = "TR"
                                ' Only situation 3 marks the student as transferred, which takes
                                ' priority in the annotation.
                                TransferidoAm = True
                            Case 4
                                DataTransferencia = CDate(lnota(0)(LinhaMatricula.Columns.DataSituacao))
                                If DataTransferencia.Date > fim.Date Then Exit Select
                                nota = "EF"
                        End Select
                    End If
                    Dim lFaltasInjustif As DataRow() = TFaltas.Select(LinhaMatricula.Columns.Pk_LinhaMatricula & " = " & idSituacao & " AND " & TempoTipoFaltum.Columns.Fk_TipoFalta & " = 1")
                    Dim lFaltasJustif As DataRow() = TFaltas.Select(LinhaMatricula.Columns.Pk_LinhaMatricula & " = " & idSituacao & " AND " & TempoTipoFaltum.Columns.Fk_TipoFalta & " = 4")
                    Dim FI As Integer = 0
                    Dim FJ As Integer = 0
                    If lFaltasInjustif.Length > 0 Then
                        ' Index 2 is the COUNT column of the grouped absence query. Grouping
                        ' leaves at most one row per line and type.
                        FI = lFaltasInjustif(0)(2)
                    End If
                    If lFaltasJustif.Length > 0 Then
                        FJ = lFaltasJustif(0)(2)
                    End If
                    linha.Add(_UtilService.IfZeroReturnVal(FJ, "--"))
                    linha.Add(_UtilService.IfZeroReturnVal(FI, "--"))
                    ' In presential-only mode, situation 7 shows "NP" in place of any grade.
                    If soPresenciais And lnota.Length > 0 Then
                        Dim SituMat As Integer = CInt(lnota(0)(LinhaMatricula.Columns.Fk_SituacaoMatricula))
                        If SituMat = 7 Then
                            linha.Add("NP")
                        Else
                            If IsNumeric(nota) Then
                                linha.Add(_UtilService.IfZeroReturnVal(CInt(nota), "--"))
                            Else
                                linha.Add(nota)
                            End If
                        End If
                    Else
                        ' Numeric grades go through IfZeroReturnVal with "--". Siglas, situation
                        ' codes and the empty string are added as they are.
                        If IsNumeric(nota) Then
                            linha.Add(_UtilService.IfZeroReturnVal(CInt(nota), "--"))
                        Else
                            linha.Add(nota)
                        End If
                    End If
                End If
            Next
            ' Each of these helpers queries the enrolment's lines again, so every student costs
            ' two extra database calls.
            Dim AnulMat As Boolean = EAnulacaoAverbamento(FKMatricula, fim.Date)
            Dim ExcluidoFaltas As Boolean = EExcluidoPorFaltasAverbamento(FKMatricula, fim.Date)
            ' The situation date from the loop is turned into the suffix text. The 1900-01-01
            ' default is passed to IfDefaultDataReturnVal with an empty fallback.
            Dim sdata As String = New UtilService().IfDefaultDataReturnVal(DataTransferencia, "")
            Dim textoAverbamento As String = If(sdata <> "", " - " & sdata, "")
            ' Only one annotation is written, in this priority: transferred, then annulled, then
            ' excluded for absences. Order matters, because lines that all pass the annulment
            ' check also pass the exclusion check.
            If TransferidoAm Then
                linha.Add("Transferido" & textoAverbamento)
            ElseIf AnulMat Then
                linha.Add("Anulou Matricula" & textoAverbamento)
            ElseIf ExcluidoFaltas Then
                linha.Add("Excluido Faltas" & textoAverbamento)
            Else
                linha.Add("")
            End If
            linha.Add(aluno.NumeroProcesso)
            tabelaFinal.Rows.Add(linha.ToArray)

        Next
        Dim legendaAlineas As String = ""
        ' Builds a single "Sigla - Descricao; " string over the alineas used, ordered by sigla,
        ' after Distinct over the collected entries.
        For Each als In usedAlineas.Distinct.OrderBy(Function(x) x.Sigla)
            legendaAlineas &= als.Sigla & " - " & als.Descricao & "; "
        Next
        tabelaFinal.AddColumn("Legenda", legendaAlineas)
        ' nOrdem sorts by the class order number held in Num_Matricula. Otherwise rows are sorted
        ' by name.
        If nOrdem Then
            Return tabelaFinal.Sort("Num_Matricula", True).ToTable
        Else
            Return tabelaFinal.Sort("Nome", True).ToTable
        End If

    End Function


    ''' <summary>
    ''' Returns True when every line of the enrolment has DataSituacao equal to DataReferencia; the
    ''' situation itself is not checked. With no lines both counts are 0, so the result is True.
    ''' Callers here pass enrolments taken from an inner join with their lines, so they have at
    ''' least one. The comparison is exact, so a stored time part other than midnight fails against
    ''' fim.Date.
    ''' </summary>
    Private Function EExcluidoPorFaltasAverbamento(ByVal idMatricula As Integer, ByVal DataReferencia As Date) As Boolean
        Dim lm As List(Of LinhaMatricula) = New LinhaMatriculaCollection().Where(LinhaMatricula.Columns.Fk_Matricula, idMatricula).Load.GetList
        Dim rlm As List(Of LinhaMatricula) = lm.FindAll(Function(x) x.DataSituacao = DataReferencia)
        Return lm.Count = rlm.Count
    End Function

    ''' <summary>
    ''' True only when every line of the enrolment has that exact date and the Anulada situation.
    ''' One line with another date or situation makes it False, and an enrolment with no lines
    ''' yields True.
    ''' </summary>
    Private Function EAnulacaoAverbamento(ByVal idMatricula As Integer, ByVal DataReferencia As Date) As Boolean
        Dim lm As List(Of LinhaMatricula) = New LinhaMatriculaCollection().Where(LinhaMatricula.Columns.Fk_Matricula, idMatricula).Load.GetList
        Dim rlm As List(Of LinhaMatricula) = lm.FindAll(Function(x) x.DataSituacao = DataReferencia And (x.Fk_SituacaoMatricula = Enumerados.SituacaoLinhaMatricula.Anulada))
        Return lm.Count = rlm.Count
    End Function


End Class
End Namespace
