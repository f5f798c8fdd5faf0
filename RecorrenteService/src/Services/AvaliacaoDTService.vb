' Builds, for one class group (turma), a per-student list of discipline assessments from
' recurrent-qualification records. LoadTurmaData first reads the group's enrolment lines to find
' its students, then loads those students' qualification, discipline and module-grade rows, the
' curricular matrices of their courses and their identity records. For each student it turns each
' distinct discipline and option-group pair into one Avaliacao, spreading module grades and dates
' over nine slots, and sorts them by curricular order. The student list is then sorted as a
' configuration record dictates. The nested Aluno and Avaliacao classes are only the output shape,
' and each call starts from an empty list.
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core.Extensions
Imports TelsaTraDAL.DAL
Namespace Services
Public Class AvaliacaoDTService

    ''' <summary>
    ''' One student in the result. Ordem is the student's order number within the class, taken from
    ''' enrolment, and Processo is the process number from the identity record.
    ''' </summary>
    Public Class Aluno
        Public Property Processo As Integer
        Public Property Aluno As String
        Public Property Ordem As Integer
        Public Property IdAluno As Integer
        ''' <summary>
        ''' Created empty so the loop can Add to it; the method later replaces it with a list sorted
        ''' by Ordem.
        ''' </summary>
        Public Property Avaliacoes As New List(Of Avaliacao)
    End Class
    ''' <summary>
    ''' One discipline's results. M1 to M9 hold grade text, with " *" appended when the grade came
    ''' from equivalence; they start as "" so unset slots read as blank rather than Nothing.
    ''' </summary>
    Public Class Avaliacao
        Public Property Disciplina As String
        Public Property Situacao As String
        Public Property Ordem As Integer
        Public Property M1 As String = ""
        Public Property M2 As String = ""
        Public Property M3 As String = ""
        Public Property M4 As String = ""
        Public Property M5 As String = ""
        Public Property M6 As String = ""
        Public Property M7 As String = ""
        Public Property M8 As String = ""
        Public Property M9 As String = ""
        ''' <summary>
        ''' The date fields stay Nothing unless a real date was stored for that module.
        ''' </summary>
        Public Property M1Data As String
        Public Property M2Data As String
        Public Property M3Data As String
        Public Property M4Data As String
        Public Property M5Data As String
        Public Property M6Data As String
        Public Property M7Data As String
        Public Property M8Data As String
        Public Property M9Data As String
        Public Property Final As String
    End Class

    ''' <summary>
    ''' Returns an empty list when the group has no enrolment lines; otherwise one Aluno per
    ''' identity record found for the enrolled students.
    ''' </summary>
    Public Function LoadTurmaData(ByVal idTurma As Integer) As List(Of Aluno)
        Dim res = New List(Of Aluno)
        ' One row per enrolment line of the group, joining offer, shift offer, enrolment line,
        ' enrolment and curricular matrix so each row carries the student, class order number,
        ' line situation, discipline and option group.
        Dim linhasMatricula = DB.Select(Matricula.Columns.Fk_Aluno,
                                        Matricula.Columns.NumeroOrdemTurma,
                                        LinhaMatricula.Columns.Fk_SituacaoMatricula,
                                        MatrizCurricular.Columns.Fk_Disciplina, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar) _
            .From(OfertaCurricular.Schema) _
            .InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn) _
            .InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
            .InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn) _
            .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
            .Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(idTurma).ExecuteDataSet.Tables(0)

        ' Stopping here keeps the In filters below from being built over an empty student list.
        If linhasMatricula.Rows.Count = 0 Then Return res

        ' Distinct student ids drive both the qualification query and the identity load.
        Dim alunos = linhasMatricula.Distinct(Matricula.Columns.Fk_Aluno)
        ' The DISTINCT prefix on the first column makes the whole selected row distinct; each row
        ' is one module grade of one discipline within one qualification record.
        Dim habilitacoes = DB _
            .Select(String.Concat("DISTINCT ", HabilitacoesRecorrente.Columns.Pk_HabilitacoesRecorrente),
                    HabilitacoesRecorrente.Columns.Fk_Aluno,
                    HabilitacoesRecorrente.Columns.Fk_Curso,
                    HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina,
                    HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina,
                    HabilitacoesRecorrenteDisciplina.Columns.NomeDisciplina,
                    HabilitacoesRecorrenteDisciplina.Columns.ClassificacaoFinal,
                    HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Modulo,
                    HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota,
                    HabilitacoesRecorrenteDisciplinasModulo.Columns.DataNota,
                    HabilitacoesRecorrenteDisciplinasModulo.Columns.NotaEquivalencia) _
            .From(HabilitacoesRecorrente.Schema) _
            .InnerJoin(HabilitacoesRecorrenteDisciplina.Fk_HabilitacoesRecorrenteColumn, HabilitacoesRecorrente.Pk_HabilitacoesRecorrenteColumn) _
            .InnerJoin(HabilitacoesRecorrenteDisciplinasModulo.Fk_HabilitacoesRecorrenteDisciplinasColumn, HabilitacoesRecorrenteDisciplina.Pk_HabilitacoesRecorrenteDisciplinasColumn) _
            .Where(HabilitacoesRecorrente.Columns.Fk_Aluno).In(alunos) _
            .ExecuteDataSet.Tables(0)

        Dim cursos = habilitacoes.Distinct(HabilitacoesRecorrente.Columns.Fk_Curso)

        ' With no courses the list is empty, so every later Find returns Nothing and each
        ' discipline gets the fallback order of 1000.
        Dim matrizesCurriculares = If(cursos.Count > 0, New MatrizCurricularCollection().Where(MatrizCurricular.Columns.Fk_Curso, SubSonic.Comparison.In, cursos).Load.GetList, New List(Of MatrizCurricular))
        ' The loop walks identity records, so an enrolled student without an identity record does
        ' not appear in the result.
        Dim alunos2 = New GalmelioDal.DALIDENT.IdentAlunoCollection().Where(GalmelioDal.DALIDENT.IdentAluno.Columns.Pk_IdentAluno, SubSonic.Comparison.In, alunos).Load

        For Each alunoIdent In alunos2

            ' DataTable.Select filter strings; both tables have an FK_Aluno column that this text
            ' must match.
            Dim aluno_lm = linhasMatricula.Select(String.Concat("FK_Aluno = ", CStr(alunoIdent.Pk_IdentAluno)))
            Dim aluno_ha = habilitacoes.Select(String.Concat("FK_Aluno = ", CStr(alunoIdent.Pk_IdentAluno)))
            ' First cannot fail here, because every student id came from these enrolment rows; a
            ' missing order number becomes 0.
            Dim alunoData = New Aluno With {
                                           .Aluno = alunoIdent.Nome,
                                           .Processo = alunoIdent.NumeroProcesso,
                                           .IdAluno = alunoIdent.Pk_IdentAluno,
                                           .Ordem = aluno_lm.First.Try(Matricula.Columns.NumeroOrdemTurma, 0)}

            'Se houver mais que uma habilitação trabalha apenas com a primeira
            Dim habilitacoesRecorrente_X = aluno_ha.Distinct(HabilitacoesRecorrente.Columns.Pk_HabilitacoesRecorrente)
            If habilitacoesRecorrente_X.Count > 1 Then
                ' Keeps only the rows of the first qualification id returned by Distinct, so
                ' disciplines and grades of the others are ignored.
                aluno_ha = habilitacoes.Select(String.Concat("FK_Aluno = ", CStr(alunoIdent.Pk_IdentAluno), " AND Pk_HabilitacoesRecorrente = ", CStr(habilitacoesRecorrente_X.First)))
            End If

            ' Builds one "discipline##group" key per row, e.g. discipline 12 with no group gives
            ' "12##0"; Distinct leaves one key per pair, and each key becomes one Avaliacao. A
            ' student with no qualification rows gets no assessments.
            Dim disciplinasAluno = (From x In aluno_ha Select String.Concat(CStr(x.Try(HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina, 0)), "##", CStr(x.Try(HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina, 0)))).Distinct

            ' Falls back to 0 when the student has no qualification rows, in which case the loop
            ' below does not run.
            Dim idCurso = If(aluno_ha.Length > 0, aluno_ha.First.Try(HabilitacoesRecorrente.Columns.Fk_Curso, 0), 0)

            For Each strPar In disciplinasAluno
                '                StrPar = id_Disciplina##id_GrupoOpcaoDisciplinar

                Dim Disciplina = CInt(Split(strPar, "##")(0))
                ' Parsing back the two halves of the key; both were written with CStr of integers,
                ' so CInt succeeds.
                Dim GrupoOpcaoDisciplinar = CInt(Split(strPar, "##")(1))

                'Get Lines
                Dim aluno_disciplina_lm = aluno_lm.Where(Function(x) x.Try(MatrizCurricular.Columns.Fk_Disciplina, 0) = Disciplina And x.Try(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, 0) = GrupoOpcaoDisciplinar)
                ' Never empty, since the key came from these rows, so the First calls below
                ' succeed; its Count is the number of module rows for the discipline and decides
                ' the slot layout.
                Dim aluno_disciplina_ha = aluno_ha.Where(Function(x) x.Try(HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina, 0) = Disciplina And x.Try(HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina, 0) = GrupoOpcaoDisciplinar)

                'Preenche Dados da avaliação
                Dim novaAvaliacao = New Avaliacao With {
                    .Disciplina = aluno_disciplina_ha.First.Try(HabilitacoesRecorrenteDisciplina.Columns.NomeDisciplina),
                    .Final = aluno_disciplina_ha.First.Try(HabilitacoesRecorrenteDisciplina.Columns.ClassificacaoFinal)
                    }

                'obter ordem do curso'
                Dim mc = matrizesCurriculares.Find(Function(x) x.Fk_Curso = idCurso And x.Fk_Disciplina = Disciplina And x.Fk_GrupoOpcaoDisciplinar = GrupoOpcaoDisciplinar)

                ' 1000 sorts disciplines with no matching matrix entry after those that have one.
                novaAvaliacao.Ordem = If(mc Is Nothing, 1000, mc.Ordem)

                ' Situation is left Nothing when no enrolment line matches this discipline and
                ' option group.
                If aluno_disciplina_lm.Count > 0 Then
                    novaAvaliacao.Situacao = New SituacaoMatricula(aluno_disciplina_lm.First.Try(LinhaMatricula.Columns.Fk_SituacaoMatricula, 0)).Abreviatura
                End If

                ' The upper bound is the highest module column on the sheet, and i is matched
                ' against Fk_Modulo. For example, module numbers 1 to 9 are each looked up.
                For i As Integer = 1 To 9
                    ' A per-iteration copy for the lambda to capture instead of the loop variable.
                    Dim i2 = i

                    Dim aluno_disciplina_ha_modulo = aluno_disciplina_ha.Where(Function(x) x.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Modulo, 0) = i2)

                    If aluno_disciplina_ha_modulo.Any Then

                        ' 1900-01-01 stands for a missing date and is compared against below so
                        ' the date field stays empty.
                        Dim dnota = aluno_disciplina_ha_modulo.First.Try(Of Date)(HabilitacoesRecorrenteDisciplinasModulo.Columns.DataNota, New Date(1900, 1, 1))
                        Dim notaEq = aluno_disciplina_ha_modulo.First.Try(Of Boolean)(HabilitacoesRecorrenteDisciplinasModulo.Columns.NotaEquivalencia, False)

                        ' When the discipline has exactly three module rows, modules 1 to 3 are
                        ' written to slots 7 to 9; otherwise to slots 1 to 3. For example, rows
                        ' for modules 1, 2 and 3 fill M7, M8 and M9, while four rows fill M1 to
                        ' M4. The test counts rows, not distinct module numbers.
                        Select Case i2
                            Case 1
                                If aluno_disciplina_ha.Count = 3 Then
                                    'Caso existam apenas 3 módulos na recorrente
                                    novaAvaliacao.M7 = String.Concat(aluno_disciplina_ha_modulo.First.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, 0).ToString, If(notaEq, " *", ""))
                                    If dnota <> New Date(1900, 1, 1) Then novaAvaliacao.M7Data = dnota.To_ddmmyyyy_ZeroPadded()
                                Else
                                    ' A missing grade reads as 0 and yields "0", which is blanked
                                    ' after the loop; with equivalence it becomes "0 *" and is
                                    ' kept.
                                    novaAvaliacao.M1 = String.Concat(aluno_disciplina_ha_modulo.First.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, 0).ToString, If(notaEq, " *", ""))
                                    If dnota <> New Date(1900, 1, 1) Then novaAvaliacao.M1Data = dnota.To_ddmmyyyy_ZeroPadded()
                                End If
                            Case 2
                                If aluno_disciplina_ha.Count = 3 Then
                                    'Caso existam apenas 3 módulos na recorrente
                                    novaAvaliacao.M8 = String.Concat(aluno_disciplina_ha_modulo.First.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, 0).ToString, If(notaEq, " *", ""))
                                    If dnota <> New Date(1900, 1, 1) Then novaAvaliacao.M8Data = dnota.To_ddmmyyyy_ZeroPadded()
                                Else
                                    novaAvaliacao.M2 = String.Concat(aluno_disciplina_ha_modulo.First.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, 0).ToString, If(notaEq, " *", ""))
                                    If dnota <> New Date(1900, 1, 1) Then novaAvaliacao.M2Data = dnota.To_ddmmyyyy_ZeroPadded()
                                End If
                            Case 3
                                If aluno_disciplina_ha.Count = 3 Then
                                    'Caso existam apenas 3 módulos na recorrente
                                    novaAvaliacao.M9 = String.Concat(aluno_disciplina_ha_modulo.First.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, 0).ToString, If(notaEq, " *", ""))
                                    If dnota <> New Date(1900, 1, 1) Then novaAvaliacao.M9Data = dnota.To_ddmmyyyy_ZeroPadded()
                                Else
                                    novaAvaliacao.M3 = String.Concat(aluno_disciplina_ha_modulo.First.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, 0).ToString, If(notaEq, " *", ""))
                                    If dnota <> New Date(1900, 1, 1) Then novaAvaliacao.M3Data = dnota.To_ddmmyyyy_ZeroPadded()
                                End If
                            Case 4
                                ' Modules 4 to 9 always go to the slot with their own number.
                                novaAvaliacao.M4 = String.Concat(aluno_disciplina_ha_modulo.First.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, 0).ToString, If(notaEq, " *", ""))
                                If dnota <> New Date(1900, 1, 1) Then novaAvaliacao.M4Data = dnota.To_ddmmyyyy_ZeroPadded()
                            Case 5
                                novaAvaliacao.M5 = String.Concat(aluno_disciplina_ha_modulo.First.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, 0).ToString, If(notaEq, " *", ""))
                                If dnota <> New Date(1900, 1, 1) Then novaAvaliacao.M5Data = dnota.To_ddmmyyyy_ZeroPadded()
                            Case 6
                                novaAvaliacao.M6 = String.Concat(aluno_disciplina_ha_modulo.First.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, 0).ToString, If(notaEq, " *", ""))
                                If dnota <> New Date(1900, 1, 1) Then novaAvaliacao.M6Data = dnota.To_ddmmyyyy_ZeroPadded()

                            Case 7
                                novaAvaliacao.M7 = String.Concat(aluno_disciplina_ha_modulo.First.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, 0).ToString, If(notaEq, " *", ""))
                                If dnota <> New Date(1900, 1, 1) Then novaAvaliacao.M7Data = dnota.To_ddmmyyyy_ZeroPadded()
                            Case 8
                                novaAvaliacao.M8 = String.Concat(aluno_disciplina_ha_modulo.First.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, 0).ToString, If(notaEq, " *", ""))
                                If dnota <> New Date(1900, 1, 1) Then novaAvaliacao.M8Data = dnota.To_ddmmyyyy_ZeroPadded()
                            Case 9
                                novaAvaliacao.M9 = String.Concat(aluno_disciplina_ha_modulo.First.Try(HabilitacoesRecorrenteDisciplinasModulo.Columns.Nota, 0).ToString, If(notaEq, " *", ""))
                                If dnota <> New Date(1900, 1, 1) Then novaAvaliacao.M9Data = dnota.To_ddmmyyyy_ZeroPadded()
                        End Select

                    End If
                Next

                ' Only the exact text "0" is blanked; any date already set for that slot is left
                ' as it is.
                If novaAvaliacao.M1 = "0" Then novaAvaliacao.M1 = ""
                If novaAvaliacao.M2 = "0" Then novaAvaliacao.M2 = ""
                If novaAvaliacao.M3 = "0" Then novaAvaliacao.M3 = ""
                If novaAvaliacao.M4 = "0" Then novaAvaliacao.M4 = ""
                If novaAvaliacao.M5 = "0" Then novaAvaliacao.M5 = ""
                If novaAvaliacao.M6 = "0" Then novaAvaliacao.M6 = ""

                If novaAvaliacao.M7 = "0" Then novaAvaliacao.M7 = ""
                If novaAvaliacao.M8 = "0" Then novaAvaliacao.M8 = ""
                If novaAvaliacao.M9 = "0" Then novaAvaliacao.M9 = ""

                ' Added in key order; the list is sorted only once every discipline is added.
                alunoData.Avaliacoes.Add(novaAvaliacao)
            Next

            ' OrderBy is stable, so disciplines with equal Ordem, such as several at 1000, keep
            ' the order in which their keys were found.
            alunoData.Avaliacoes = alunoData.Avaliacoes.OrderBy(Function(x) x.Ordem).ToList

            res.Add(alunoData)
        Next

        ' Reads the configuration record with id 1 to choose the student ordering.
        Dim conf = New Configuracao(1)
        If conf.OrdemTurmaPeloNumeroMatricula Then
            ' Orders by class order number; students whose number was missing sit first with 0.
            res = res.OrderBy(Function(x) x.Ordem).ToList
        Else
            ' Otherwise orders by process number.
            res = res.OrderBy(Function(x) x.Processo).ToList
        End If

        ' Applied after the sort above, alphabetical order by name becomes the main key, and the
        ' stable sort keeps the earlier order only among students with the same name.
        If conf.OrdemPautasAlfabetica Then
            res = res.OrderBy(Function(x) x.Aluno).ToList
        End If

        ' Aluno objects are returned fully built; nothing is written back to the database.
        Return res
    End Function

End Class
End Namespace
