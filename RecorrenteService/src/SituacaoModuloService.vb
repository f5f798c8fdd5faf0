' Reads and updates per-module situation values kept for a student's disciplines, grouping module
' rows into blocks of three. GetDisciplinasMatricula joins an enrollment to its disciplines and
' finds the student's matching HabilitacoesRecorrenteDisciplina rows and their module rows. It
' then packs three module keys and situations per discipline into SituacaoModulo items.
' SaveSituacoes takes such items back and writes each situation onto the module row with the
' stored key, so the keys must come unchanged from the read. GetSitacao applies the same
' count-and-year selection to return one module's situation for a single period.
Option Strict On
Option Explicit On

Imports System.ServiceModel
Imports ServiceStack.Text
Imports GalmelioServices
Imports TelsaTraDAL.DAL
Imports GalmelioMais.Core.Extensions.Data
Imports SubSonic
Imports GalmelioDal
Public Class SituacaoModuloService

    ''' <summary>
    ''' One result row per discipline. idHabModulo1 to 3 hold the primary keys of the three chosen
    ''' module rows in module order, and idSituacao1 to 3 hold their Fk_Situacao values. idSituacao
    ''' holds the Fk_SituacaoMatricula of the enrollment line, which SaveSituacoes does not write
    ''' back.
    ''' </summary>
    Public Class SituacaoModulo
        Public Property disciplina As String
        Public Property idHabModulo1 As Integer
        Public Property idHabModulo2 As Integer
        Public Property idHabModulo3 As Integer
        Public Property idSituacao1 As Integer
        Public Property idSituacao2 As Integer
        Public Property idSituacao3 As Integer
        Public Property idSituacao As Integer
    End Class

    ''' <summary>
    ''' Builds one SituacaoModulo for each enrollment discipline that has a matching
    ''' HabilitacoesRecorrenteDisciplina row with 3, 6 or 9 module rows; other disciplines are left
    ''' out of the returned list.
    ''' </summary>
    Public Function GetDisciplinasMatricula(idMatricula As Integer) As List(Of SituacaoModulo)

        ' DISTINCT collapses repeated join rows, so a discipline reached through several
        ' enrollment lines with the same year, group and situation appears once. Fk_Aluno is
        ' listed first because the next step reads the student id from the first cell.
        Dim dtLista As DataTable = DB.Select("DISTINCT " & Matricula.Columns.Fk_Aluno, Turma.Columns.Fk_Ano, Disciplina.Columns.NomeExtenso, Disciplina.Columns.Pk_Disciplina, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, LinhaMatricula.Columns.Fk_SituacaoMatricula).
            From(Matricula.Schema).
            InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn).
            InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn).
            InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).
            InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn).
            InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).
            InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn).
            Where(Matricula.Columns.Pk_Matricula).
            IsEqualTo(idMatricula).
            ExecuteDataSet().Tables(0)

        ' Every row carries the same student, since all rows come from the one enrollment, so the
        ' first row is enough.
        Dim idAluno As Integer = dtLista.FirstCell(Of Integer)(0)

        ' Loads the HabilitacoesRecorrente record by its Fk_Aluno column; its key scopes the
        ' discipline rows loaded next.
        Dim habilitacao As New HabilitacoesRecorrente(HabilitacoesRecorrente.Columns.Fk_Aluno, idAluno)

        Dim habilitacoesList = New HabilitacoesRecorrenteDisciplinaCollection().Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente, habilitacao.Pk_HabilitacoesRecorrente).Load().GetList()

        ' One query with an IN list fetches the module rows for all of the student's discipline
        ' rows at once. Later steps filter this list in memory for each discipline instead of
        ' querying per row.
        Dim habilitacoesModuloList = New HabilitacoesRecorrenteDisciplinasModuloCollection().Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas, Comparison.In, habilitacoesList.Select(Function(x) x.Pk_HabilitacoesRecorrenteDisciplinas).Distinct()).Load().GetList()

        Dim situacoes As New List(Of SituacaoModulo)

        For Each row As DataRow In dtLista.Rows

            Dim situacao As New SituacaoModulo

            ' Each column is read through Try with 0 passed as the fallback for integer columns,
            ' and the group value is compared as read against Fk_GrupoOpcaoDisciplina below.
            Dim idDisciplina = row.Try(Of Integer)(Disciplina.Columns.Pk_Disciplina, 0)

            Dim idGrupo As Integer = row.Try(Of Integer)(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, 0)

            Dim nomeDisciplina = row.Try(Of String)(Disciplina.Columns.NomeExtenso)

            Dim idAno As Integer = row.Try(Of Integer)(Turma.Columns.Fk_Ano, 0)

            Dim idSituacaoMatricula As Integer = row.Try(Of Integer)(LinhaMatricula.Columns.Fk_SituacaoMatricula, 0)

            ' A discipline row matches only when both discipline and option group agree, so the
            ' same discipline under a different group is treated as unrelated.
            Dim habilitacaoDisciplina As HabilitacoesRecorrenteDisciplina = habilitacoesList.Find(Function(x) x.Fk_Disciplina = idDisciplina And x.Fk_GrupoOpcaoDisciplina = idGrupo)

            If habilitacaoDisciplina IsNot Nothing Then
                ' These are the module rows belonging to this discipline row; their count drives
                ' the selection below.
                Dim habilitacoesModuloDisciplinaList As List(Of HabilitacoesRecorrenteDisciplinasModulo) = habilitacoesModuloList.FindAll(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = habilitacaoDisciplina.Pk_HabilitacoesRecorrenteDisciplinas)

                Dim habdisc1 As HabilitacoesRecorrenteDisciplinasModulo
                Dim habdisc2 As HabilitacoesRecorrenteDisciplinasModulo
                Dim habdisc3 As HabilitacoesRecorrenteDisciplinasModulo


                ' The module-row count decides which block of three modules belongs to this year.
                ' With 3 rows, modules 1 to 3 are used. With 6, year 14 takes 1 to 3 and any other
                ' year takes 4 to 6. With 9, year 14 takes 1 to 3, year 15 takes 4 to 6 and any
                ' other year takes 7 to 9. Example: 9 rows and idAno 20 select modules 7, 8 and 9.
                Select Case habilitacoesModuloDisciplinaList.Count

                    Case 3

                        habdisc1 = habilitacoesModuloDisciplinaList.Find(Function(x) x.Fk_Modulo = 1)
                        habdisc2 = habilitacoesModuloDisciplinaList.Find(Function(x) x.Fk_Modulo = 2)
                        habdisc3 = habilitacoesModuloDisciplinaList.Find(Function(x) x.Fk_Modulo = 3)

                    Case 6
                        If idAno = 14 Then
                            habdisc1 = habilitacoesModuloDisciplinaList.Find(Function(x) x.Fk_Modulo = 1)
                            habdisc2 = habilitacoesModuloDisciplinaList.Find(Function(x) x.Fk_Modulo = 2)
                            habdisc3 = habilitacoesModuloDisciplinaList.Find(Function(x) x.Fk_Modulo = 3)

                        Else
                            habdisc1 = habilitacoesModuloDisciplinaList.Find(Function(x) x.Fk_Modulo = 4)
                            habdisc2 = habilitacoesModuloDisciplinaList.Find(Function(x) x.Fk_Modulo = 5)
                            habdisc3 = habilitacoesModuloDisciplinaList.Find(Function(x) x.Fk_Modulo = 6)

                        End If

                    Case 9
                        If idAno = 14 Then
                            habdisc1 = habilitacoesModuloDisciplinaList.Find(Function(x) x.Fk_Modulo = 1)
                            habdisc2 = habilitacoesModuloDisciplinaList.Find(Function(x) x.Fk_Modulo = 2)
                            habdisc3 = habilitacoesModuloDisciplinaList.Find(Function(x) x.Fk_Modulo = 3)

                        ElseIf idAno = 15 Then
                            habdisc1 = habilitacoesModuloDisciplinaList.Find(Function(x) x.Fk_Modulo = 4)
                            habdisc2 = habilitacoesModuloDisciplinaList.Find(Function(x) x.Fk_Modulo = 5)
                            habdisc3 = habilitacoesModuloDisciplinaList.Find(Function(x) x.Fk_Modulo = 6)

                        Else
                            habdisc1 = habilitacoesModuloDisciplinaList.Find(Function(x) x.Fk_Modulo = 7)
                            habdisc2 = habilitacoesModuloDisciplinaList.Find(Function(x) x.Fk_Modulo = 8)
                            habdisc3 = habilitacoesModuloDisciplinaList.Find(Function(x) x.Fk_Modulo = 9)


                        End If

                    ' Any other count skips the discipline before anything is added, so the item
                    ' created above is discarded.
                    Case Else
                        Continue For

                End Select


                ' Only module keys and situations are copied, not the module numbers, so slot 1
                ' always holds the lowest module of the chosen block and slot 3 the highest.
                situacao.disciplina = nomeDisciplina
                situacao.idHabModulo1 = habdisc1.Pk_HabilitacoesRecorrenteDisciplinasModulos
                situacao.idHabModulo2 = habdisc2.Pk_HabilitacoesRecorrenteDisciplinasModulos
                situacao.idHabModulo3 = habdisc3.Pk_HabilitacoesRecorrenteDisciplinasModulos
                situacao.idSituacao1 = habdisc1.Fk_Situacao
                situacao.idSituacao2 = habdisc2.Fk_Situacao
                situacao.idSituacao3 = habdisc3.Fk_Situacao
                situacao.idSituacao = idSituacaoMatricula


                situacoes.Add(situacao)
            End If
        Next

        Return situacoes

    End Function

    ''' <summary>
    ''' Writes the three per-module situations of each item back to the database. Each module row is
    ''' reloaded by the primary key held in idHabModulo1 to 3, has only Fk_Situacao overwritten and
    ''' is saved. The other columns therefore keep their stored values. Items are processed in list
    ''' order, with three saves each.
    ''' </summary>
    Public Sub SaveSituacoes(situacoes As List(Of SituacaoModulo))
        For Each situacao As SituacaoModulo In situacoes


            Dim ho1 As New HabilitacoesRecorrenteDisciplinasModulo(situacao.idHabModulo1)
            ho1.Fk_Situacao = situacao.idSituacao1
            ho1.Save()

            Dim ho2 As New HabilitacoesRecorrenteDisciplinasModulo(situacao.idHabModulo2)
            ho2.Fk_Situacao = situacao.idSituacao2
            ho2.Save()

            Dim ho3 As New HabilitacoesRecorrenteDisciplinasModulo(situacao.idHabModulo3)
            ho3.Fk_Situacao = situacao.idSituacao3
            ho3.Save()

        Next
    End Sub

    ''' <summary>
    ''' Returns the Fk_Situacao of the module that the given period maps to for one student,
    ''' discipline, option group and year. It uses the same count and year rules as
    ''' GetDisciplinasMatricula, with periodo 1, 2 or 3 picking the first, second or third module of
    ''' the chosen block. Example: 6 module rows, idAno 14 and periodo 2 return module 2's
    ''' situation.
    ''' </summary>
    Public Shared Function GetSitacao(idAluno As Integer, idDisciplina As Integer, idGrupo As Integer, idAno As Integer, periodo As Integer) As Integer

        Dim habilitacao As New HabilitacoesRecorrente(HabilitacoesRecorrente.Columns.Fk_Aluno, idAluno)

        ' IsNew means no HabilitacoesRecorrente row exists for the student. 0 is the result for
        ' every not-found case in this method.
        If habilitacao Is Nothing OrElse habilitacao.IsNew Then
            Return 0
        End If

        ' ExecuteSingle gives back the matching discipline row, or Nothing when no row matches the
        ' student's record, discipline and group.
        Dim habilitacaoDisciplina = DB.Select().
            From(HabilitacoesRecorrenteDisciplina.Schema).
            Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente).
            IsEqualTo(habilitacao.Pk_HabilitacoesRecorrente).
            And(HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina).
            IsEqualTo(idDisciplina).
            And(HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina).
            IsEqualTo(idGrupo).ExecuteSingle(Of HabilitacoesRecorrenteDisciplina)()

        If habilitacaoDisciplina Is Nothing Then
            Return 0
        End If

        Dim habilitacoesModuloList = New HabilitacoesRecorrenteDisciplinasModuloCollection().Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas, habilitacaoDisciplina.Pk_HabilitacoesRecorrenteDisciplinas).Load().GetList()

        ' No module rows means there is no situation to report.
        If habilitacoesModuloList.Count = 0 Then
            Return 0
        End If

        Dim situacoes As New List(Of SituacaoModulo)

        ' Within each count and year branch, a periodo other than 1, 2 or 3 leaves the inner If
        ' without returning and reaches the final Return 0.
        Select Case habilitacoesModuloList.Count

            Case 3

                If periodo = 1 Then
                    Return habilitacoesModuloList.Find(Function(x) x.Fk_Modulo = 1).Fk_Situacao
                ElseIf periodo = 2 Then
                    Return habilitacoesModuloList.Find(Function(x) x.Fk_Modulo = 2).Fk_Situacao
                ElseIf periodo = 3 Then
                    Return habilitacoesModuloList.Find(Function(x) x.Fk_Modulo = 3).Fk_Situacao
                End If

            Case 6
                If idAno = 14 Then
                    If periodo = 1 Then
                        Return habilitacoesModuloList.Find(Function(x) x.Fk_Modulo = 1).Fk_Situacao
                    ElseIf periodo = 2 Then
                        Return habilitacoesModuloList.Find(Function(x) x.Fk_Modulo = 2).Fk_Situacao
                    ElseIf periodo = 3 Then
                        Return habilitacoesModuloList.Find(Function(x) x.Fk_Modulo = 3).Fk_Situacao
                    End If
                Else
                    If periodo = 1 Then
                        Return habilitacoesModuloList.Find(Function(x) x.Fk_Modulo = 4).Fk_Situacao
                    ElseIf periodo = 2 Then
                        Return habilitacoesModuloList.Find(Function(x) x.Fk_Modulo = 5).Fk_Situacao
                    ElseIf periodo = 3 Then
                        Return habilitacoesModuloList.Find(Function(x) x.Fk_Modulo = 6).Fk_Situacao
                    End If
                End If


            Case 9
                If idAno = 14 Then

                    If periodo = 1 Then
                        Return habilitacoesModuloList.Find(Function(x) x.Fk_Modulo = 1).Fk_Situacao
                    ElseIf periodo = 2 Then
                        Return habilitacoesModuloList.Find(Function(x) x.Fk_Modulo = 2).Fk_Situacao
                    ElseIf periodo = 3 Then
                        Return habilitacoesModuloList.Find(Function(x) x.Fk_Modulo = 3).Fk_Situacao
                    End If

                ElseIf idAno = 15 Then
                    If periodo = 1 Then
                        Return habilitacoesModuloList.Find(Function(x) x.Fk_Modulo = 4).Fk_Situacao
                    ElseIf periodo = 2 Then
                        Return habilitacoesModuloList.Find(Function(x) x.Fk_Modulo = 5).Fk_Situacao
                    ElseIf periodo = 3 Then
                        Return habilitacoesModuloList.Find(Function(x) x.Fk_Modulo = 6).Fk_Situacao
                    End If

                Else
                    If periodo = 1 Then
                        Return habilitacoesModuloList.Find(Function(x) x.Fk_Modulo = 7).Fk_Situacao
                    ElseIf periodo = 2 Then
                        Return habilitacoesModuloList.Find(Function(x) x.Fk_Modulo = 8).Fk_Situacao
                    ElseIf periodo = 3 Then
                        Return habilitacoesModuloList.Find(Function(x) x.Fk_Modulo = 9).Fk_Situacao
                    End If

                End If


            ' Counts other than 3, 6 or 9 have no block layout, so they report 0 like the
            ' not-found cases.
            Case Else
                Return 0

        End Select

        ' Reached only when periodo is outside 1 to 3 in one of the matched branches.
        Return 0
    End Function

End Class
