' Builds a printable list of grades and absence counts for one module of a discipline, for the
' students enrolled in a curricular matrix in a school year, optionally in one class only. It
' first reads the enrolment lines and the absence counts per enrolment. It then loads, in id
' batches, the students' habilitations, their discipline rows, the module rows of those and the
' students' identity records, and reads every alinea once. The loop over enrolment lines needs all
' of these loaded first: it picks one module per student from the module count, the class year and
' the period, and swaps a "0" grade for an alinea sigla. It filters by situation and grade date,
' labels some situations, and collects the alineas used so that a legend column can be added
' before sorting.
Imports System.Data.SqlClient
Imports ServiceStack.Text
Imports System.Text.RegularExpressions
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioServices
Imports RecorrenteService.DALDTOsNEW
Imports TelsaTraDAL
Imports TelsaTraDAL.SubSonicHelper

Namespace Services
Partial Public Class ImpressoesServicesNew


    ''' <summary>
    ''' Returns one row per listed student with class number, name, grade text, absence count and
    ''' module number, plus a Legenda column. disc gives the matrix, the discipline and, for
    ''' students with three modules only, the module. porTurma limits the list to idTurma. periodo
    ''' picks the module in the other cases. inicio and fim bound the absences, grade dates and
    ''' situation dates. lSit lists the situations kept, and nOrdem picks the sort.
    ''' </summary>
    Public Function DaListaAvaliacoesAlunos(disc As DALDTOs.DTODisciplinaParaImpressao, idTurma As Integer, porTurma As Boolean, periodo As Integer, anoLectivo As Integer, inicio As Date, fim As Date, nOrdem As Boolean, lSit As List(Of Integer)) As DataTable
        Dim util As New UtilService
        ' lSit is the caller's own list and is changed in place, so each call appends another 4 to
        ' it. The Contains check further down is not affected by the repeated entries.
        lSit.Add(4) 'Anulada
        Dim retTable As New DataTable
        ' Rows.Add at the end of the loop fills these five columns positionally, so their order
        ' here must match the order of the values there.
        retTable.Columns.Add("Numero", GetType(Integer))
        retTable.Columns.Add("Nome", GetType(String))
        retTable.Columns.Add("Classificacao", GetType(String))
        retTable.Columns.Add("Faltas", GetType(Integer))
        retTable.Columns.Add("Modulo", GetType(Integer))
        retTable.AcceptChanges()

        ' One row per enrolment line in an offer of this curricular matrix and school year, with
        ' the year of the line's class. The loop below lists each student once.
        Dim qry = DAL.DB.Select(DAL.Matricula.Columns.Pk_Matricula, DAL.Matricula.Columns.Fk_Aluno, DAL.Matricula.Columns.NumeroOrdemTurma, DAL.LinhaMatricula.Columns.Fk_SituacaoMatricula, DAL.LinhaMatricula.DataSituacaoColumn.QualifiedName, DAL.Turma.Columns.Fk_Ano) _
        .From(DAL.Matricula.Schema) _
        .InnerJoin(DAL.LinhaMatricula.Fk_MatriculaColumn, DAL.Matricula.Pk_MatriculaColumn) _
        .InnerJoin(DAL.OfertaTurno.Pk_OfertaTurnoColumn, DAL.LinhaMatricula.Fk_OfertaTurnoColumn) _
        .InnerJoin(DAL.OfertaCurricular.Pk_OfertaCurricularColumn, DAL.OfertaTurno.Fk_OfertaCurricularColumn) _
        .InnerJoin(DAL.Turma.Pk_TurmaColumn, DAL.OfertaCurricular.Fk_TurmaColumn) _
        .InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn) _
        .Where(DAL.MatrizCurricular.Columns.Pk_MatrizCurricular).IsEqualTo(disc.IDMatriz) _
        .And(DAL.Turma.Columns.AnoLectivo).IsEqualTo(anoLectivo)
        ' When porTurma is False, idTurma is ignored and every class of the matrix in that year is
        ' read.
        If porTurma Then qry.And(DAL.Turma.Columns.Pk_Turma).IsEqualTo(idTurma)

        ' There is a row per enrolment line, so a student enrolled in several offers of the matrix
        ' appears on several rows.
        Dim dtTurma As DataTable = qry.ExecuteDataSet().Tables(0)

        ' Distinct student ids, split into batches. Each batch feeds one IN filter in the loads
        ' below.
        Dim idsAlunosAll = util.GetSplitList(Of Integer)(dtTurma.Distinct(DAL.Matricula.Columns.Fk_Aluno).ToList)
        ' Enrolment ids are kept unsplit because the absence query builds a single IN list from
        ' them.
        Dim idsMatriculas As List(Of Integer) = dtTurma.Distinct(DAL.Matricula.Columns.Pk_Matricula)

        'Faltas
        Dim falta_qry As String = ""
        ' Counts TempoTipoFalta rows, not LinhaMatriculaFaltum rows, per enrolment, over every
        ' enrolment line of this matrix. All enrolment ids go into one IN list, unlike the batched
        ' lookups below. The bounds are written dd-MM-yyyy for CONVERT style 105, both at
        ' midnight.
        falta_qry = DAL.DB.Select(DAL.LinhaMatricula.Columns.Fk_Matricula,
                                                        "COUNT(" & DAL.TempoTipoFaltum.Columns.Pk_TempoTipoFalta & ")").From(DAL.LinhaMatricula.Schema).
                       InnerJoin(DAL.LinhaMatriculaFaltum.Fk_LinhaMatriculaColumn, DAL.LinhaMatricula.Pk_LinhaMatriculaColumn).
                       InnerJoin(DAL.TempoTipoFaltum.Fk_LinhaMatriculaFaltaColumn, DAL.LinhaMatriculaFaltum.Pk_LinhaMatriculaFaltaColumn).
                       InnerJoin(DAL.OfertaTurno.Pk_OfertaTurnoColumn, DAL.LinhaMatricula.Fk_OfertaTurnoColumn).
                       InnerJoin(DAL.OfertaCurricular.Pk_OfertaCurricularColumn, DAL.OfertaTurno.Fk_OfertaCurricularColumn).BuildSqlStatement() _
                       & " Where " & DAL.LinhaMatricula.Columns.Fk_Matricula & " IN " & _
                      UtilService.BuildIN(idsMatriculas, "") & " AND " & DAL.LinhaMatriculaFaltum.Columns.DataFalta & " >= CONVERT(DATETIME, '" & inicio.ToString("dd-MM-yyyy") & "', 105) AND " & DAL.LinhaMatriculaFaltum.Columns.DataFalta & " <= CONVERT(DATETIME, '" & fim.ToString("dd-MM-yyyy") & "', 105) AND " & DAL.OfertaCurricular.Columns.Fk_MatrizCurricular & " = " & disc.IDMatriz &
                      " GROUP BY " & DAL.LinhaMatricula.Columns.Fk_Matricula
        ' The result holds the enrolment id in column 0 and its count in column 1. An enrolment
        ' with no absence in the range has no row at all.
        Dim dtFalta As DataTable = util.GetDataSet(ConnString.SubsonicProviderHelpers.Recorrente, falta_qry).Tables(0)

        Dim lHabilitacoes As New List(Of DAL.HabilitacoesRecorrente)
        ' Habilitations of all listed students, one query per batch. A student may have more than
        ' one.
        For Each splitListAlunos In idsAlunosAll

            lHabilitacoes.AddRange(DAL.DB.Select().From(DAL.HabilitacoesRecorrente.Schema) _
            .Where(DAL.HabilitacoesRecorrente.Columns.Fk_Aluno).In(splitListAlunos) _
            .ExecuteAsCollection(Of DAL.HabilitacoesRecorrenteCollection).GetList())

        Next
        ' Each level below is keyed by the ids of the level above: habilitation ids select the
        ' discipline rows, and those ids select the module rows.
        Dim idsHabRecorrente = util.GetSplitList(Of Integer)(lHabilitacoes.Distinct(DAL.HabilitacoesRecorrente.Columns.Pk_HabilitacoesRecorrente).ToList)

        Dim lHabDisciplinas As New List(Of DAL.HabilitacoesRecorrenteDisciplina)
        For Each splitListHab In idsHabRecorrente
            ' Discipline rows of every loaded habilitation are fetched, not only those of disc's
            ' discipline. The match to disc.IDDisciplina is made per student in the loop.
            lHabDisciplinas.AddRange(DAL.DB.Select().From(DAL.HabilitacoesRecorrenteDisciplina.Schema) _
                                  .Where(DAL.HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente).In(splitListHab) _
                                  .ExecuteAsCollection(Of DAL.HabilitacoesRecorrenteDisciplinaCollection).GetList())
        Next
        Dim idsHabRecorrenteDisciplinas = util.GetSplitList(Of Integer)(lHabDisciplinas.Distinct(DAL.HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas).ToList)

        Dim lHabModulos As New List(Of DAL.HabilitacoesRecorrenteDisciplinasModulo)
        For Each splitListHabDesc In idsHabRecorrenteDisciplinas
            ' Module rows of every loaded discipline row; the loop groups them per discipline row
            ' with FindAll.
            lHabModulos.AddRange(DAL.DB.Select().From(DAL.HabilitacoesRecorrenteDisciplinasModulo.Schema) _
                                 .Where(DAL.HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).In(splitListHabDesc) _
                                 .ExecuteAsCollection(Of DAL.HabilitacoesRecorrenteDisciplinasModuloCollection).GetList())
        Next


        ' Identity records come through the separate DALIDENT data layer, keyed by the same
        ' student ids. Only Nome is read from them.
        Dim lAlunos As New List(Of GalmelioDal.DALIDENT.IdentAluno)
        For Each splitListalunos In idsAlunosAll
            lAlunos.AddRange(GalmelioDal.DALIDENT.DB.Select().From(GalmelioDal.DALIDENT.IdentAluno.Schema) _
            .Where(GalmelioDal.DALIDENT.IdentAluno.Columns.Pk_IdentAluno).In(splitListalunos) _
            .ExecuteAsCollection(Of GalmelioDal.DALIDENT.IdentAlunoCollection).GetList())
        Next

        ' Every alinea is loaded once, so that a module's Fk_Alinea can be resolved in the loop
        ' without a query per student.
        Dim lAlineasRef As List(Of DAL.Alinea) = New DAL.AlineaCollection().Load().GetList()
        ' A student has one habilitation per course; the one of the matrix's course is read first.
        Dim idCursoDisc As Integer = New DAL.MatrizCurricular(disc.IDMatriz).Fk_Curso
        ' Gathers each alinea that replaced a grade; after the loop it feeds the legend.
        Dim lAlineas As New List(Of DAL.Alinea)
        ' HashSet.Add returns False for a student who already has a row, which is how repeats are
        ' refused at the end of the loop.
        Dim alunosListados As New HashSet(Of Integer)
        For Each tbRow As DataRow In dtTurma.Rows
            ' a_au is an anonymous type without Key members, so its members stay writable;
            ' situacao is overwritten below by a module's own situation. dataSituacao falls back
            ' to 1 Jan 1900 when the column cannot be read, and only its date part is kept.
            Dim a_au = New With {.Fk_Aluno = CInt(tbRow(DAL.Matricula.Columns.Fk_Aluno)),
                                  .Fk_Matricula = CInt(tbRow(DAL.Matricula.Columns.Pk_Matricula)),
                                  .ni = CInt(tbRow(DAL.Matricula.Columns.NumeroOrdemTurma)),
                                  .situacao = CInt(tbRow(DAL.LinhaMatricula.Columns.Fk_SituacaoMatricula)),
                                  .dataSituacao = tbRow.Try(Of Date)(DAL.LinhaMatricula.Columns.DataSituacao, New Date(1900, 1, 1)).Date
                                 }

            Dim fk_aluno = a_au.Fk_Aluno
            ' The year of the student's own class decides which module is read.
            Dim anoTurma As Integer = CInt(tbRow(DAL.Turma.Columns.Fk_Ano))
            ' A line in situation MT dated on or before fim is skipped before any lookup. An MT
            ' line dated after fim goes on.
            If a_au.situacao = Enumerados.SituacaoLinhaMatricula.MT AndAlso a_au.dataSituacao.Date <= fim.Date Then Continue For
            ' Found by primary key among the identity records; its Nome fills the Nome column.
            Dim aluno As GalmelioDal.DALIDENT.IdentAluno = lAlunos.Find(Function(x) x.PkIdentAluno = fk_aluno)
            ' The student's habilitation of the matrix's course is used, else his first one, and
            ' the next lookup takes its row of disc's discipline.
            Dim hAluno As DAL.HabilitacoesRecorrente = If(lHabilitacoes.Find(Function(x) x.FkAluno = fk_aluno AndAlso x.Fk_Curso = idCursoDisc), lHabilitacoes.Find(Function(x) x.FkAluno = fk_aluno))

            ' Students with no habilitation at all are left out of the list.
            If hAluno Is Nothing Then Continue For
            Dim habDisciplina As DAL.HabilitacoesRecorrenteDisciplina = lHabDisciplinas.Find(Function(x) x.FkHabilitacoesRecorrente = hAluno.PkHabilitacoesRecorrente AndAlso x.Fk_Disciplina = disc.IDDisciplina)

            ' The same happens when the habilitation has no row for disc's discipline.
            If habDisciplina Is Nothing Then Continue For
            ' All module rows of that discipline row; their count is the first thing each Case
            ' below tests.
            Dim habDisciplinasModulos As List(Of DAL.HabilitacoesRecorrenteDisciplinasModulo) = lHabModulos.FindAll(Function(x) x.FkHabilitacoesRecorrenteDisciplinas = habDisciplina.PkHabilitacoesRecorrenteDisciplinas)

            If habDisciplinasModulos Is Nothing Then Continue For

            ' Nt and mod_ start at "0" and 0, and dataNota at Date.MinValue. They keep these
            ' values when no Case matches.
            Dim Nt = "0", mod_ = 0
            Dim dataNota As Date

            ' Select Case True runs only the first Case whose condition is True. A combination
            ' that no Case covers, such as four module rows, leaves dataNota at Date.MinValue.
            ' That value is earlier than inicio and is not 1 Jan 1900, so the date test after the
            ' Select drops the student.
            Select Case True

                ' With three module rows, the module read is disc.Modulo and not one derived from
                ' the period, yet the Modulo column receives periodo. Every Find in this branch
                ' expects a row for that module.
                Case habDisciplinasModulos.Count = 3 ' Caso de apenas 3 modulos
                    ' Nota is text, and "0" means no numeric grade was recorded; in that case the
                    ' module's alinea, if it has one, supplies the value shown.
                    Nt = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = disc.Modulo).Nota
                    'Classificacao
                    If Nt = "0" Then
                        Dim al = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = disc.Modulo).Fk_Alinea
                        'Option 4
                        If al <> 0 Then
                            ' The alinea comes from the preloaded list. Its Sigla replaces "0" in
                            ' Classificacao and the object is kept for the legend. When Fk_Alinea
                            ' is 0, the grade stays "0".
                            Dim alinea As DAL.Alinea = lAlineasRef.Find(Function(x) x.PkAlinea = al)
                            lAlineas.Add(alinea)
                            Nt = alinea.Sigla
                        End If
                    End If
                    'Data Nota
                    dataNota = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = disc.Modulo).DataNota
                    'Situacao Matricula
                    Dim Sit = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = disc.Modulo).Fk_Situacao
                    ' A nonzero situation on the module row replaces the enrolment line's
                    ' situation. The new value then drives the lSit filter and the AM, TR and EF
                    ' labels below.
                    If Sit <> 0 Then a_au.situacao = Sit
                    'Modulo
                    mod_ = periodo

                ' With six module rows and year 14, periods 1, 2 and 3 read modules 1, 2 and 3.
                ' This case is period 1, so module 1 is read.
                Case habDisciplinasModulos.Count = 6 And anoTurma = 14 And periodo = 1

                    Nt = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 1).Nota
                    'Classificacao
                    If Nt = "0" Then
                        Dim al = habDisciplinasModulos.Find(Function(y) y.Fk_Modulo = 1).Fk_Alinea
                        'Option 4
                        If al <> 0 Then
                            Dim alinea As DAL.Alinea = lAlineasRef.Find(Function(x) x.PkAlinea = al)
                            lAlineas.Add(alinea)
                            Nt = alinea.Sigla
                        End If
                    End If
                    'Data Nota
                    dataNota = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 1).DataNota
                    'Situacao Matricula
                    Dim Sit = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 1).Fk_Situacao
                    If Sit <> 0 Then a_au.situacao = Sit
                    'Modulo
                    mod_ = 1

                ' Six rows, year 14, period 2: module 2.
                Case habDisciplinasModulos.Count = 6 And anoTurma = 14 And periodo = 2

                    Nt = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 2).Nota
                    'Classificacao
                    If Nt = "0" Then
                        Dim al = habDisciplinasModulos.Find(Function(y) y.Fk_Modulo = 2).Fk_Alinea
                        'Option 4
                        If al <> 0 Then
                            Dim alinea As DAL.Alinea = lAlineasRef.Find(Function(x) x.PkAlinea = al)
                            lAlineas.Add(alinea)
                            Nt = alinea.Sigla
                        End If

                    End If
                    'Data Nota
                    dataNota = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 2).DataNota
                    'Situacao Matricula
                    Dim Sit = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 2).Fk_Situacao
                    If Sit <> 0 Then a_au.situacao = Sit
                    'Modulo
                    mod_ = 2

                ' Six rows, year 14, period 3: module 3.
                Case habDisciplinasModulos.Count = 6 And anoTurma = 14 And periodo = 3

                    Nt = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 3).Nota
                    'Classificacao
                    If Nt = "0" Then
                        Dim al = habDisciplinasModulos.Find(Function(y) y.Fk_Modulo = 3).Fk_Alinea
                        'Option 4
                        If al <> 0 Then
                            Dim alinea As DAL.Alinea = lAlineasRef.Find(Function(x) x.PkAlinea = al)
                            lAlineas.Add(alinea)
                            Nt = alinea.Sigla
                        End If

                    End If
                    'Data Nota
                    dataNota = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 3).DataNota
                    'Situacao Matricula
                    Dim Sit = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 3).Fk_Situacao
                    If Sit <> 0 Then a_au.situacao = Sit
                    'Modulo
                    mod_ = 3

                ' For year 15 with six rows, the module is periodo + 3. Period 1 gives module 4.
                Case habDisciplinasModulos.Count = 6 And anoTurma = 15 And periodo = 1

                    Nt = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 4).Nota
                    'Classificacao
                    If Nt = "0" Then
                        Dim al = habDisciplinasModulos.Find(Function(y) y.Fk_Modulo = 4).Fk_Alinea
                        'Option 4
                        If al <> 0 Then
                            Dim alinea As DAL.Alinea = lAlineasRef.Find(Function(x) x.PkAlinea = al)
                            lAlineas.Add(alinea)
                            Nt = alinea.Sigla
                        End If
                    End If
                    'Data Nota
                    dataNota = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 4).DataNota
                    'Situacao Matricula
                    Dim Sit = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 4).Fk_Situacao
                    If Sit <> 0 Then a_au.situacao = Sit
                    'Modulo
                    mod_ = 4

                ' Six rows, year 15, period 2: 2 + 3 = module 5.
                Case habDisciplinasModulos.Count = 6 And anoTurma = 15 And periodo = 2

                    Nt = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 5).Nota
                    'Classificacao
                    If Nt = "0" Then
                        Dim al = habDisciplinasModulos.Find(Function(y) y.Fk_Modulo = 5).Fk_Alinea
                        'Option 4
                        If al <> 0 Then
                            Dim alinea As DAL.Alinea = lAlineasRef.Find(Function(x) x.PkAlinea = al)
                            lAlineas.Add(alinea)
                            Nt = alinea.Sigla
                        End If
                    End If
                    'Data Nota
                    dataNota = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 5).DataNota
                    'Situacao Matricula
                    Dim Sit = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 5).Fk_Situacao
                    If Sit <> 0 Then a_au.situacao = Sit
                    'Modulo
                    mod_ = 5

                ' Six rows, year 15, period 3: 3 + 3 = module 6.
                Case habDisciplinasModulos.Count = 6 And anoTurma = 15 And periodo = 3

                    Nt = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 6).Nota
                    'Classificacao
                    If Nt = "0" Then
                        Dim al = habDisciplinasModulos.Find(Function(y) y.Fk_Modulo = 6).Fk_Alinea
                        'Option 4
                        If al <> 0 Then
                            Dim alinea As DAL.Alinea = lAlineasRef.Find(Function(x) x.PkAlinea = al)
                            lAlineas.Add(alinea)
                            Nt = alinea.Sigla
                        End If
                    End If
                    'Data Nota
                    dataNota = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 6).DataNota
                    'Situacao Matricula
                    Dim Sit = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 6).Fk_Situacao
                    If Sit <> 0 Then a_au.situacao = Sit
                    'Modulo
                    mod_ = 6

                ' Year 16 with six rows uses the same mapping as year 15, so period 1 again reads
                ' module 4, not 7.
                Case habDisciplinasModulos.Count = 6 And anoTurma = 16 And periodo = 1

                    Nt = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 4).Nota
                    'Classificacao
                    If Nt = "0" Then
                        Dim al = habDisciplinasModulos.Find(Function(y) y.Fk_Modulo = 4).Fk_Alinea
                        'Option 4
                        If al <> 0 Then
                            Dim alinea As DAL.Alinea = lAlineasRef.Find(Function(x) x.PkAlinea = al)
                            lAlineas.Add(alinea)
                            Nt = alinea.Sigla
                        End If
                    End If
                    'Data Nota
                    dataNota = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 4).DataNota
                    'Situacao Matricula
                    Dim Sit = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 4).Fk_Situacao
                    If Sit <> 0 Then a_au.situacao = Sit
                    'Modulo
                    mod_ = 4

                ' Six rows, year 16, period 2: module 5, as in year 15.
                Case habDisciplinasModulos.Count = 6 And anoTurma = 16 And periodo = 2

                    Nt = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 5).Nota
                    'Classificacao
                    If Nt = "0" Then
                        Dim al = habDisciplinasModulos.Find(Function(y) y.Fk_Modulo = 5).Fk_Alinea
                        'Option 4
                        If al <> 0 Then
                            Dim alinea As DAL.Alinea = lAlineasRef.Find(Function(x) x.PkAlinea = al)
                            lAlineas.Add(alinea)
                            Nt = alinea.Sigla
                        End If
                    End If
                    'Data Nota
                    dataNota = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 5).DataNota
                    'Situacao Matricula
                    Dim Sit = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 5).Fk_Situacao
                    If Sit <> 0 Then a_au.situacao = Sit
                    'Modulo
                    mod_ = 5

                ' Six rows, year 16, period 3: module 6, as in year 15.
                Case habDisciplinasModulos.Count = 6 And anoTurma = 16 And periodo = 3

                    Nt = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 6).Nota
                    'Classificacao
                    If Nt = "0" Then
                        Dim al = habDisciplinasModulos.Find(Function(y) y.Fk_Modulo = 6).Fk_Alinea
                        'Option 4
                        If al <> 0 Then
                            Dim alinea As DAL.Alinea = lAlineasRef.Find(Function(x) x.PkAlinea = al)
                            lAlineas.Add(alinea)
                            Nt = alinea.Sigla
                        End If
                    End If
                    'Data Nota
                    dataNota = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 6).DataNota
                    'Situacao Matricula
                    Dim Sit = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 6).Fk_Situacao
                    If Sit <> 0 Then a_au.situacao = Sit
                    'Modulo
                    mod_ = 6

                ' With nine module rows, the module is (anoTurma − 14) × 3 + periodo. Here (14 −
                ' 14) × 3 + 1 = 1.
                Case habDisciplinasModulos.Count = 9 And anoTurma = 14 And periodo = 1

                    Nt = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 1).Nota
                    'Classificacao
                    If Nt = "0" Then
                        Dim al = habDisciplinasModulos.Find(Function(y) y.Fk_Modulo = 1).Fk_Alinea
                        'Option 4
                        If al <> 0 Then
                            Dim alinea As DAL.Alinea = lAlineasRef.Find(Function(x) x.PkAlinea = al)
                            lAlineas.Add(alinea)
                            Nt = alinea.Sigla
                        End If
                    End If
                    'Data Nota
                    dataNota = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 1).DataNota
                    'Situacao Matricula
                    Dim Sit = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 1).Fk_Situacao
                    If Sit <> 0 Then a_au.situacao = Sit
                    'Modulo
                    mod_ = 1

                ' Nine rows, year 14, period 2: 0 × 3 + 2 = module 2.
                Case habDisciplinasModulos.Count = 9 And anoTurma = 14 And periodo = 2

                    Nt = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 2).Nota
                    'Classificacao
                    If Nt = "0" Then
                        Dim al = habDisciplinasModulos.Find(Function(y) y.Fk_Modulo = 2).Fk_Alinea
                        'Option 4
                        If al <> 0 Then
                            Dim alinea As DAL.Alinea = lAlineasRef.Find(Function(x) x.PkAlinea = al)
                            lAlineas.Add(alinea)
                            Nt = alinea.Sigla
                        End If
                    End If
                    'Data Nota
                    dataNota = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 2).DataNota
                    'Situacao Matricula
                    Dim Sit = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 2).Fk_Situacao
                    If Sit <> 0 Then a_au.situacao = Sit
                    'Modulo
                    mod_ = 2

                ' Nine rows, year 14, period 3: 0 × 3 + 3 = module 3.
                Case habDisciplinasModulos.Count = 9 And anoTurma = 14 And periodo = 3

                    Nt = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 3).Nota
                    'Classificacao
                    If Nt = "0" Then
                        Dim al = habDisciplinasModulos.Find(Function(y) y.Fk_Modulo = 3).Fk_Alinea
                        'Option 4
                        If al <> 0 Then
                            Dim alinea As DAL.Alinea = lAlineasRef.Find(Function(x) x.PkAlinea = al)
                            lAlineas.Add(alinea)
                            Nt = alinea.Sigla
                        End If
                    End If
                    'Data Nota
                    dataNota = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 3).DataNota
                    'Situacao Matricula
                    Dim Sit = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 3).Fk_Situacao
                    If Sit <> 0 Then a_au.situacao = Sit
                    'Modulo
                    mod_ = 3

                ' Nine rows, year 15, period 1: (15 − 14) × 3 + 1 = module 4.
                Case habDisciplinasModulos.Count = 9 And anoTurma = 15 And periodo = 1

                    Nt = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 4).Nota
                    'Classificacao
                    If Nt = "0" Then
                        Dim al = habDisciplinasModulos.Find(Function(y) y.Fk_Modulo = 4).Fk_Alinea
                        'Option 4
                        If al <> 0 Then
                            Dim alinea As DAL.Alinea = lAlineasRef.Find(Function(x) x.PkAlinea = al)
                            lAlineas.Add(alinea)
                            Nt = alinea.Sigla
                        End If
                    End If
                    'Data Nota
                    dataNota = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 4).DataNota
                    'Situacao Matricula
                    Dim Sit = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 4).Fk_Situacao
                    If Sit <> 0 Then a_au.situacao = Sit
                    'Modulo
                    mod_ = 4

                ' Nine rows, year 15, period 2: 1 × 3 + 2 = module 5.
                Case habDisciplinasModulos.Count = 9 And anoTurma = 15 And periodo = 2

                    Nt = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 5).Nota
                    'Classificacao
                    If Nt = "0" Then
                        Dim al = habDisciplinasModulos.Find(Function(y) y.Fk_Modulo = 5).Fk_Alinea
                        'Option 4
                        If al <> 0 Then
                            Dim alinea As DAL.Alinea = lAlineasRef.Find(Function(x) x.PkAlinea = al)
                            lAlineas.Add(alinea)
                            Nt = alinea.Sigla
                        End If
                    End If
                    'Data Nota
                    dataNota = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 5).DataNota
                    'Situacao Matricula
                    Dim Sit = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 5).Fk_Situacao
                    If Sit <> 0 Then a_au.situacao = Sit
                    'Modulo
                    mod_ = 5

                ' Nine rows, year 15, period 3: 1 × 3 + 3 = module 6.
                Case habDisciplinasModulos.Count = 9 And anoTurma = 15 And periodo = 3

                    Nt = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 6).Nota
                    'Classificacao
                    If Nt = "0" Then
                        Dim al = habDisciplinasModulos.Find(Function(y) y.Fk_Modulo = 6).Fk_Alinea
                        'Option 4
                        If al <> 0 Then
                            Dim alinea As DAL.Alinea = lAlineasRef.Find(Function(x) x.PkAlinea = al)
                            lAlineas.Add(alinea)
                            Nt = alinea.Sigla
                        End If
                    End If
                    'Data Nota
                    dataNota = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 6).DataNota
                    'Situacao Matricula
                    Dim Sit = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 6).Fk_Situacao
                    If Sit <> 0 Then a_au.situacao = Sit
                    'Modulo
                    mod_ = 6

                ' Year 16 is where nine rows differ from six: (16 − 14) × 3 + 1 = module 7.
                Case habDisciplinasModulos.Count = 9 And anoTurma = 16 And periodo = 1

                    Nt = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 7).Nota
                    'Classificacao
                    If Nt = "0" Then
                        Dim al = habDisciplinasModulos.Find(Function(y) y.Fk_Modulo = 7).Fk_Alinea
                        'Option 4
                        If al <> 0 Then
                            Dim alinea As DAL.Alinea = lAlineasRef.Find(Function(x) x.PkAlinea = al)
                            lAlineas.Add(alinea)
                            Nt = alinea.Sigla
                        End If
                    End If
                    'Data Nota
                    dataNota = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 7).DataNota
                    'Situacao Matricula
                    Dim Sit = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 7).Fk_Situacao
                    If Sit <> 0 Then a_au.situacao = Sit
                    'Modulo
                    mod_ = 7

                ' Nine rows, year 16, period 2: 2 × 3 + 2 = module 8.
                Case habDisciplinasModulos.Count = 9 And anoTurma = 16 And periodo = 2

                    Nt = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 8).Nota
                    'Classificacao
                    If Nt = "0" Then
                        Dim al = habDisciplinasModulos.Find(Function(y) y.Fk_Modulo = 8).Fk_Alinea
                        'Option 4
                        If al <> 0 Then
                            Dim alinea As DAL.Alinea = lAlineasRef.Find(Function(x) x.PkAlinea = al)
                            lAlineas.Add(alinea)
                            Nt = alinea.Sigla
                        End If
                    End If
                    'Data Nota
                    dataNota = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 8).DataNota
                    'Situacao Matricula
                    Dim Sit = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 8).Fk_Situacao
                    If Sit <> 0 Then a_au.situacao = Sit
                    'Modulo
                    mod_ = 8

                ' Nine rows, year 16, period 3: 2 × 3 + 3 = module 9. A period outside 1 to 3
                ' matches none of the Cases.
                Case habDisciplinasModulos.Count = 9 And anoTurma = 16 And periodo = 3

                    Nt = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 9).Nota
                    'Classificacao
                    If Nt = "0" Then
                        Dim al = habDisciplinasModulos.Find(Function(y) y.Fk_Modulo = 9).Fk_Alinea
                        'Option 4
                        If al <> 0 Then
                            Dim alinea As DAL.Alinea = lAlineasRef.Find(Function(x) x.PkAlinea = al)
                            lAlineas.Add(alinea)
                            Nt = alinea.Sigla
                        End If
                    End If
                    'Data Nota
                    dataNota = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 9).DataNota
                    'Situacao Matricula
                    Dim Sit = habDisciplinasModulos.Find(Function(x) x.Fk_Modulo = 9).Fk_Situacao
                    If Sit <> 0 Then a_au.situacao = Sit
                    'Modulo
                    mod_ = 9

            End Select

            'Concluido,anulado,excluido,reenquadrado --> 

            'Faltando com o PeriodoLectivo
            If Not lSit.Contains(a_au.situacao) OrElse (dataNota < inicio And dataNota <> New Date(1900, 1, 1)) Then
                ' The student is dropped when the situation, possibly replaced by the module's, is
                ' not in lSit, or when the grade is dated before inicio. A DataNota of 1 Jan 1900
                ' never counts as before the range. For example, a grade dated one day before
                ' inicio drops the student.
                Continue For
            End If

            'Faltas

            Dim dtFaltaA = dtFalta.Select(DAL.LinhaMatricula.Columns.Fk_Matricula & " = " & a_au.Fk_Matricula)
            ' Because of the GROUP BY, dtFalta holds at most one row per enrolment. The first
            ' match's column 1 is the count, and no match leaves 0.
            Dim qttFaltas = 0
            If dtFaltaA.Length > 0 Then qttFaltas = CInt(dtFaltaA(0)(1))

            ' These labels replace the grade only when the situation date is on or before fim. The
            ' date compared is always the enrolment line's, even when the situation came from the
            ' module row. A missing date, read as 1 Jan 1900, always passes, so an Anulada line
            ' with no date shows AM. The three situations differ, so at most one label applies.
            If a_au.situacao = Enumerados.SituacaoLinhaMatricula.Anulada AndAlso a_au.dataSituacao.Date <= fim.Date Then Nt = "AM"
            If a_au.situacao = Enumerados.SituacaoLinhaMatricula.Transferida AndAlso a_au.dataSituacao.Date <= fim.Date Then Nt = "TR"
            If a_au.situacao = Enumerados.SituacaoLinhaMatricula.ExcluidoFaltas AndAlso a_au.dataSituacao.Date <= fim.Date Then Nt = "EF"


            ' Values go in the column order declared at the top. A student with several lines is
            ' listed once, from the first line kept.
            If alunosListados.Add(fk_aluno) Then retTable.Rows.Add(a_au.ni, aluno.Nome, Nt, qttFaltas, mod_)
        Next
        ' Commits the added rows before the legend column is added and the table is sorted.
        retTable.AcceptChanges()

        'Criar cabeçalho
        Dim nomeColunas As String = ""
        ' Each entry in lAlineas is an object taken from lAlineasRef, so repeats of one alinea are
        ' the same object and Distinct keeps a single copy. Alineas of students dropped after the
        ' Select are still present, because they were collected before the filter.
        For Each un As DAL.Alinea In lAlineas.Distinct.OrderBy(Function(z) z.Sigla)
            ' Sorted by Sigla, siglas B then A give "A - description; B - description; " with a
            ' trailing separator. No alineas leave the text empty.
            nomeColunas &= un.Sigla & " - " & un.Descricao & "; "
        Next
        ' The legend text is handed to AddColumn under the name Legenda.
        retTable.AddColumn("Legenda", nomeColunas)
        ' nOrdem True orders the result by class number; otherwise it is ordered by Nome.
        If nOrdem Then
            Return retTable.Sort("Numero", True).ToTable()
        End If
        Return retTable.Sort("Nome", True).ToTable()
    End Function


End Class
End Namespace
