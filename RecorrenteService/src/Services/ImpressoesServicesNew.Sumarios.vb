' Builds DataTables of lesson summaries for one class over a date range, ready for printing,
' either for a teacher or for a discipline. Each method builds a SQL query that joins summaries
' with class, discipline, school year and lesson time. It then loads the teachers found in the
' result and relabels the school-year codes in place. Finally it walks every summary row, adding a
' shift suffix to the discipline name and a comma-separated list of absent students' process
' numbers. A row is output only when its teacher was loaded. The teacher variant loads all
' absences in one query and matches them in memory using caches, while the discipline variant asks
' FaltasService once per row.
Imports RecorrenteService.Services.BaseService
Imports Recorrente
Imports TelsaTraDAL.Entities
Imports System.Web
Imports GalmelioServices.Entities
Imports GalmelioServices
Imports TelsaTraDAL.SubSonicHelper
Imports TelsaTraDAL.DAL
Imports System.ServiceModel
Imports GalmelioDal.DALIDENT
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions.Data

Namespace Services
Partial Public Class ImpressoesServicesNew

    ''' <summary>
    ''' Returns one row per summary of class IDTurma dated from DataInicio to DataFim, both ends
    ''' included, optionally limited to teacher IDProfessor. Rows keep the query order: newest date
    ''' first, then the highest lesson time first within a date.
    ''' </summary>
    Public Function ImprimirSumariosDocente(ByVal IDTurma As Integer, _
                                            ByVal DataInicio As Date, _
                                            ByVal DataFim As Date, _
                                            ByVal IDProfessor As Integer, _
                                            ByVal OrdemNaturalModulos As Boolean) As DataTable

        Dim TS As New TurmaService
        Dim CS As New CursoService
        Dim CLS As New UtilService
        ' Rows are added positionally further down, so the order of these columns must match the
        ' order of values in the Rows.Add call.
        Dim dtResultado As New DataTable
        dtResultado.Columns.Add("Data", GetType(Date))
        dtResultado.Columns.Add("Disciplina", GetType(String))
        dtResultado.Columns.Add("Docente", GetType(String))
        dtResultado.Columns.Add("NumSumario", GetType(Double))
        dtResultado.Columns.Add("Tempo", GetType(Double))
        dtResultado.Columns.Add("NumModulo", GetType(String))
        dtResultado.Columns.Add("TextoSumario", GetType(String))
        dtResultado.Columns.Add("FaltasAlunos", GetType(String))
        dtResultado.Columns.Add("Turma", GetType(String))
        dtResultado.AcceptChanges()


        ' sIN2 is an IN list built from the class's shift offers and is used only to restrict the
        ' absence query.
        Dim sIN2 As String = UtilService.BuildIN(TS.DaListaOfertasTurnoTurma(IDTurma), "")

        ' The aliases NomeDisciplina, Ano and Turma are read by those exact names in the loops
        ' below, so renaming them here breaks the row building.
        Dim sSQL As String = DB.Select(ProfessorSumario.Columns.Pk_ProfessorSumario, ProfessorSumario.Columns.DataSumario, AnoLectivoTempoLectivo.Columns.Pk_AnoLectivoTempoLectivo, AnoLectivoTempoLectivo.Columns.Tempo, AnoLectivoTempoLectivo.Columns.HoraInicio, AnoLectivoTempoLectivo.Columns.HoraTermo, ProfessorSumario.Columns.NumeroSumario, ProfessorSumario.Columns.DescricaoSumario, ProfessorSumario.Columns.DataGravacao, ProfessorSumario.Columns.Fk_DistribuicaoModulo, ProfessorSumario.Columns.Fk_Professor, String.Concat(Tables.Disciplina, ".", Disciplina.Columns.NomeExtenso, " AS NomeDisciplina"), String.Concat(Tables.NomeAnoEscolar, ".", NomeAnoEscolar.Columns.Designacao, " AS Ano"), String.Concat(Tables.Turma, ".", Turma.Columns.Designacao, " AS Turma"), ProfessorSumario.Columns.Fk_OfertaTurno).From(ProfessorSumario.Schema).InnerJoin(Turma.Pk_TurmaColumn, ProfessorSumario.Fk_TurmaColumn).InnerJoin(Disciplina.Pk_DisciplinaColumn, ProfessorSumario.Fk_DisciplinaColumn).InnerJoin(NomeAnoEscolar.Pk_NomeAnoEscolarColumn, Turma.Fk_AnoColumn).InnerJoin(AnoLectivoTempoLectivo.Pk_AnoLectivoTempoLectivoColumn, ProfessorSumario.Fk_TempoLectivoColumn).BuildSqlStatement()
        ' In VB an Integer compared with Nothing is compared with 0, so passing 0 as IDProfessor
        ' drops the teacher filter and returns all teachers of the class.
        If Not IDProfessor = Nothing Then
            ' Dates are written as dd-MM-yyyy and converted with SQL Server style 105, which reads
            ' that same day-month-year layout, so the server's locale does not matter; for example
            ' 3 February 2020 becomes '03-02-2020'.
            sSQL = sSQL & "WHERE (" & ProfessorSumario.Columns.Fk_Professor & " = " & IDProfessor & ") AND (" & ProfessorSumario.Columns.DataSumario & " BETWEEN CONVERT(DATETIME,'" & DataInicio.ToString("dd-MM-yyyy") & "',105) AND CONVERT(DATETIME,'" & DataFim.ToString("dd-MM-yyyy") & "',105)) AND (" & ProfessorSumario.Columns.Fk_Turma & " = " & IDTurma & ") "
        Else
            sSQL = sSQL & "WHERE (" & ProfessorSumario.Columns.DataSumario & " BETWEEN CONVERT(DATETIME,'" & DataInicio.ToString("dd-MM-yyyy") & "',105) AND CONVERT(DATETIME,'" & DataFim.ToString("dd-MM-yyyy") & "',105)) AND (" & ProfessorSumario.Columns.Fk_Turma & " = " & IDTurma & ") "
        End If

        sSQL = sSQL & "ORDER BY " & ProfessorSumario.Columns.DataSumario & " DESC, " & AnoLectivoTempoLectivo.Columns.Tempo & " DESC"

        Dim ds As DataSet = CLS.GetDataSet(ConnString.SubsonicProviderHelpers.Recorrente, sSQL)

        ' All teachers that appear in the result are fetched in one query, so names can be looked
        ' up in memory inside the row loop.
        Dim listaProfs As List(Of Integer) = DataTables.Distinct(ds.Tables(0), ProfessorSumario.Columns.Fk_Professor)
        Dim todosProfs As List(Of Professor) = (New ProfessorCollection).Where(Professor.Columns.Pk_Professor, SubSonic.Comparison.In, listaProfs).Load.GetList

        Dim dw As DataView = ds.Tables(0).DefaultView

        ' Sorting by FK_Professor places equal ids next to each other, so the loop keeps each
        ' distinct teacher once by comparing it with the previous id; because ultimoProf starts at
        ' 0, a teacher id of 0 is never added.
        dw.Sort = "FK_Professor"

        Dim professores As New List(Of Integer)
        Dim ultimoProf As Integer = 0
        For Each drw As DataRowView In dw
            If Not ultimoProf = CInt(drw("FK_Professor")) Then
                professores.Add(drw("FK_Professor"))
            End If
            ultimoProf = drw("FK_Professor")
        Next

        'Faltas
        Dim sSQLFaltas As String = DB.Select(Matricula.Columns.Fk_Aluno, LinhaMatricula.Columns.Fk_OfertaTurno, LinhaMatriculaFaltum.Columns.DataFalta, TempoTipoFaltum.Columns.Tempo).From(LinhaMatriculaFaltum.Schema).InnerJoin(LinhaMatricula.Pk_LinhaMatriculaColumn, LinhaMatriculaFaltum.Fk_LinhaMatriculaColumn).InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn).InnerJoin(TempoTipoFaltum.Fk_LinhaMatriculaFaltaColumn, LinhaMatriculaFaltum.Pk_LinhaMatriculaFaltaColumn).InnerJoin(TipoFaltum.Pk_TipoFaltaColumn, TempoTipoFaltum.Fk_TipoFaltaColumn).BuildSqlStatement()
        ' Absences for the class's shift offers in the same date range, one row per student,
        ' offer, date and lesson time; the GROUP BY collapses several absence types on the same
        ' time into one row.
        sSQLFaltas = sSQLFaltas & "WHERE (" & LinhaMatricula.Columns.Fk_OfertaTurno & " IN " & sIN2 & ") AND (" & LinhaMatriculaFaltum.Columns.DataFalta & " BETWEEN CONVERT(DATETIME,'" & DataInicio.ToString("dd-MM-yyyy") & "',105) AND CONVERT(DATETIME,'" & DataFim.ToString("dd-MM-yyyy") & "',105)) "
        sSQLFaltas = sSQLFaltas & "GROUP BY " & Matricula.Columns.Fk_Aluno & ", " & LinhaMatricula.Columns.Fk_OfertaTurno & ", " & LinhaMatriculaFaltum.Columns.DataFalta & ", " & TempoTipoFaltum.Columns.Tempo & " "
        sSQLFaltas = sSQLFaltas & "ORDER BY " & LinhaMatriculaFaltum.Columns.DataFalta & " "

        Dim dsFaltas As DataSet = CLS.GetDataSet(ConnString.SubsonicProviderHelpers.Recorrente, sSQLFaltas)

        For k2 As Integer = 0 To professores.Count - 1

            Dim faltasAe As Integer = ds.Tables(0).Select("FK_Professor = " & professores(k2) & "").Length
            For Each dr As DataRow In ds.Tables(0).Select("FK_Professor = " & professores(k2) & "")
                ' Year designations 10, 11 and 12 become 1(10), 2(11) and 3(12), and any other
                ' value is left as is; the rows are edited in place, so the main loop below sees
                ' the new labels.
                Select Case CStr(dr("Ano"))
                    Case "10"
                        dr("Ano") = "1(10)"
                    Case "11"
                        dr("Ano") = "2(11)"
                    Case "12"
                        dr("Ano") = "3(12)"
                End Select
                faltasAe -= 1
                ' Committing each edited row leaves the table with no pending changes.
                dr.AcceptChanges()

            Next

        Next

        ' Per-call caches filled on first use: lesson-time id to time number, student id to
        ' process number, shift offer to whether its discipline has shifts, and shift offer to its
        ' number.
        Dim dicTempos As New Dictionary(Of Integer, Integer)
        Dim DicAlunos As New Dictionary(Of Integer, Integer)
        Dim DicTemTurnos As New Dictionary(Of Integer, Boolean)
        Dim DicOfertasTurno As New Dictionary(Of Integer, Integer)

        For Each drw As DataRow In ds.Tables(0).Rows

            Dim ALUNOSSTRING As String = ""

            Dim IDTempoAux As Integer = drw("Pk_AnoLectivoTempoLectivo")
            Dim IDTempo As Integer

            ' A lesson time without a Tempo value is never cached, so it is loaded again on each
            ' such row and that row gets no absences.
            If Not dicTempos.ContainsKey(IDTempoAux) Then
                Dim tempoTemp As New AnoLectivoTempoLectivo(CInt(drw("Pk_AnoLectivoTempoLectivo")))
                If tempoTemp.TempoHasValue Then
                    dicTempos.Add(drw("Pk_AnoLectivoTempoLectivo"), tempoTemp.Tempo)
                End If
            End If

            Dim temTempo As Boolean = dicTempos.TryGetValue(IDTempoAux, IDTempo)


            'Alunos

            Dim DataFalta As Date
            ' Absences are matched on shift offer and lesson time number, and the date is checked
            ' below; for example a summary for offer 5, time 3 on 10-03 keeps only absences with
            ' FK_OfertaTurno 5, Tempo 3 and date 10-03.
            Dim ListaFaltas As DataRow() = If(temTempo, dsFaltas.Tables(0).Select("FK_OfertaTurno = " & CInt(drw("FK_OfertaTurno")) & " AND Tempo = " & IDTempo & ""), New DataRow() {})

            For Each drw2 As DataRow In ListaFaltas
                DataFalta = UtilService.CDateMinha(CStr(drw2("DataFalta")))
                ' Both dates pass through CDateMinha from their string form, so they are compared
                ' as that function parses them.
                If DataFalta = UtilService.CDateMinha(CStr(drw("DataSumario"))) Then
                    Dim IDALUNO As Integer
                    If Not DicAlunos.ContainsKey(drw2("FK_Aluno")) Then
                        Dim ai As New IdentAluno(CInt(drw2("FK_Aluno")))
                        DicAlunos.Add(drw2("FK_Aluno"), ai.NumeroProcesso)
                    End If
                    IDALUNO = DicAlunos(drw2("FK_Aluno"))

                    ' The first number is stored alone and each later one is prefixed with ", ";
                    ' process numbers 120 and 135 give "120, 135".
                    If Trim(ALUNOSSTRING) = "" Then
                        ALUNOSSTRING = IDALUNO
                    Else
                        ALUNOSSTRING = ALUNOSSTRING & ", " & IDALUNO
                    End If

                End If
            Next

            'Disciplina
            Dim disciplinaNome As String = drw("NomeDisciplina")

            'Tem turno ou não


            If Not DicTemTurnos.ContainsKey(drw("FK_OfertaTurno")) Then
                DicTemTurnos.Add(drw("FK_OfertaTurno"), CS.VerificaDisciplinaTemTurno(drw("FK_OfertaTurno")))
            End If

            ' The suffix is added only when the offer's discipline has shifts. Offer 0 gets "
            ' (T0)" without any load. Any other offer uses its Numero, cached per offer, so number
            ' 2 gives " (T2)".
            If DicTemTurnos(drw("FK_OfertaTurno")) Then
                If CInt(drw("FK_OfertaTurno")) = 0 Then
                    disciplinaNome &= " (T0)"
                Else

                    If Not DicOfertasTurno.ContainsKey(drw("FK_OfertaTurno")) Then
                        Dim ot As New OfertaTurno(CInt(drw("FK_OfertaTurno")))
                        DicOfertasTurno.Add(drw("FK_OfertaTurno"), ot.Numero)
                    End If

                    disciplinaNome &= " (T" & DicOfertasTurno(drw("FK_OfertaTurno")) & ")"

                End If
            End If


            ' Dados Simples
            Dim idProf As Integer = DataRows.Try(drw, ProfessorSumario.Columns.Fk_Professor, 0)
            ' Summaries whose teacher is not among the loaded teachers are left out of the result.
            Dim prof As Professor = todosProfs.Find(Function(s) s.Pk_Professor.Equals(idProf))
            If Not prof Is Nothing Then
                ' NumModulo is always empty here, and Ano and Turma are joined with a space, for
                ' example "1(10) A".
                dtResultado.Rows.Add(drw("DataSumario"), _
                                 disciplinaNome, _
                                 prof.Nome, _
                                 drw("NumeroSumario"), _
                                 drw("Tempo"), _
                                 "", _
                                 drw("DescricaoSumario"), _
                                 ALUNOSSTRING, _
                                 CStr(drw("Ano")) & " " & CStr(drw("Turma")))
            End If

        Next

        dtResultado.AcceptChanges()

        Return dtResultado

    End Function

    ''' <summary>
    ''' Same result as the teacher variant, but filtered by discipline IDDisciplina, where 0 means
    ''' any discipline. The columns are in a different order, and absences are fetched separately
    ''' for each summary row.
    ''' </summary>
    Public Function ImprimirSumariosDisciplina(ByVal IDTurma As Integer, ByVal DataInicio As Date, ByVal DataFim As Date, ByVal IDDisciplina As Integer, ByVal OrdemNaturalModulos As Boolean) As DataTable

        Dim CLS As New UtilService
        Dim FS As New FaltasService
        Dim CS As New CursoService
        Dim dtResultado As New DataTable

        dtResultado.Columns.Add("Docente", GetType(String))
        dtResultado.Columns.Add("Disciplina", GetType(String))
        dtResultado.Columns.Add("Turma", GetType(String))
        dtResultado.Columns.Add("Data", GetType(DateTime))
        dtResultado.Columns.Add("NumSumario", GetType(Integer))
        dtResultado.Columns.Add("NumTempo", GetType(Integer))
        dtResultado.Columns.Add("NumModulo", GetType(String))
        dtResultado.Columns.Add("TextoSumario", GetType(String))
        dtResultado.Columns.Add("FaltasAlunos", GetType(String))
        dtResultado.AcceptChanges()

        Dim ds As New DataSet

        Dim sSQL As String = DB.Select(ProfessorSumario.Columns.Pk_ProfessorSumario, ProfessorSumario.Columns.DataSumario, AnoLectivoTempoLectivo.Columns.Pk_AnoLectivoTempoLectivo, AnoLectivoTempoLectivo.Columns.Tempo, AnoLectivoTempoLectivo.Columns.HoraInicio, AnoLectivoTempoLectivo.Columns.HoraTermo, ProfessorSumario.Columns.NumeroSumario, ProfessorSumario.Columns.DescricaoSumario, ProfessorSumario.Columns.DataGravacao, ProfessorSumario.Columns.Fk_DistribuicaoModulo, ProfessorSumario.Columns.Fk_Professor, String.Concat(Tables.Disciplina, ".", Disciplina.Columns.NomeExtenso, " AS NomeDisciplina"), String.Concat(Tables.ProfessorSumario, ".", ProfessorSumario.Columns.Fk_Disciplina, " AS IDDisciplina"), String.Concat(Tables.NomeAnoEscolar, ".", NomeAnoEscolar.Columns.Designacao, " AS Ano"), String.Concat(Tables.Turma, ".", Turma.Columns.Designacao, " AS Turma"), ProfessorSumario.Columns.Fk_OfertaTurno).From(ProfessorSumario.Schema).InnerJoin(Turma.Pk_TurmaColumn, ProfessorSumario.Fk_TurmaColumn).InnerJoin(Disciplina.Pk_DisciplinaColumn, ProfessorSumario.Fk_DisciplinaColumn).InnerJoin(NomeAnoEscolar.Pk_NomeAnoEscolarColumn, Turma.Fk_AnoColumn).InnerJoin(AnoLectivoTempoLectivo.Pk_AnoLectivoTempoLectivoColumn, ProfessorSumario.Fk_TempoLectivoColumn).BuildSqlStatement()

        ' As with the teacher filter, an IDDisciplina of 0 equals Nothing and removes the
        ' discipline condition.
        If Not IDDisciplina = Nothing Then
            sSQL = sSQL & "WHERE (" & ProfessorSumario.Columns.Fk_Disciplina & " = " & IDDisciplina & ") AND (" & ProfessorSumario.Columns.DataSumario & " BETWEEN CONVERT(DATETIME,'" & DataInicio.ToString("dd-MM-yyyy") & "',105) AND CONVERT(DATETIME,'" & DataFim.ToString("dd-MM-yyyy") & "',105)) AND (" & ProfessorSumario.Columns.Fk_Turma & " = " & IDTurma & ") "
        Else
            sSQL = sSQL & "WHERE (" & ProfessorSumario.Columns.DataSumario & " BETWEEN CONVERT(DATETIME,'" & DataInicio.ToString("dd-MM-yyyy") & "',105) AND CONVERT(DATETIME,'" & DataFim.ToString("dd-MM-yyyy") & "',105)) AND (" & ProfessorSumario.Columns.Fk_Turma & " = " & IDTurma & ") "
        End If

        ' The order is newest date first and then the highest lesson time, and this order is kept
        ' in the output rows.
        sSQL = sSQL & "ORDER BY " & ProfessorSumario.Columns.DataSumario & " DESC, " & AnoLectivoTempoLectivo.Columns.Tempo & " DESC"

        ds = CLS.GetDataSet(ConnString.SubsonicProviderHelpers.Recorrente, sSQL)


        ' Loading every referenced teacher at once lets the row loop find names without a query
        ' per row.
        Dim listaProfs As List(Of Integer) = DataTables.Distinct(ds.Tables(0), ProfessorSumario.Columns.Fk_Professor)
        Dim todosProfs As List(Of Professor) = (New ProfessorCollection).Where(Professor.Columns.Pk_Professor, SubSonic.Comparison.In, listaProfs).Load.GetList


        Dim dw As DataView = ds.Tables(0).DefaultView

        ' The sorted view lets the following loop gather each distinct teacher id once; an id of 0
        ' matches the starting ultimoProf and is skipped.
        dw.Sort = "FK_Professor"

        Dim professores As New List(Of Integer)
        Dim ultimoProf As Integer = 0
        For Each drw As DataRowView In dw
            If Not ultimoProf = CInt(drw("FK_Professor")) Then
                professores.Add(drw("FK_Professor"))
            End If
            ultimoProf = drw("FK_Professor")
        Next


        For k2 As Integer = 0 To professores.Count - 1

            Dim faltasAe As Integer = ds.Tables(0).Select("FK_Professor = " & professores(k2) & "").Length
            For Each dr As DataRow In ds.Tables(0).Select("FK_Professor = " & professores(k2) & "")
                ' Years 10, 11 and 12 are relabelled in place as 1(10), 2(11) and 3(12) before the
                ' rows are read below.
                Select Case CStr(dr("Ano"))
                    Case "10"
                        dr("Ano") = "1(10)"
                    Case "11"
                        dr("Ano") = "2(11)"
                    Case "12"
                        dr("Ano") = "3(12)"
                End Select
                faltasAe -= 1
                dr.AcceptChanges()

            Next

        Next

        For Each drw As DataRow In ds.Tables(0).Rows

            ' Alunos
            Dim listafks As New List(Of Integer)
            ' The absence lookup accepts a list of shift offers, and here it receives only the
            ' summary's own offer.
            listafks.Add(drw("FK_OfertaTurno"))

            Dim listapks As New List(Of Integer)
            ' Returns the primary keys of students absent on the summary's date at this
            ' lesson-time id in that offer; each key is then loaded to get the process number
            ' shown.
            listapks = FS.DaListaPKAlunosFaltaramDiaTempoLectivoDisciplina(UtilService.CDateMinha(CStr(drw("DataSumario"))), drw("Pk_AnoLectivoTempoLectivo"), listafks)

            Dim listaAlunos As String = ""
            For k As Integer = 0 To listapks.Count - 1
                Dim ia As New IdentAluno(listapks(k))
                ' The list is built comma-separated, with the first number alone and ", " before
                ' each later one.
                If Trim(listaAlunos) = "" Then
                    listaAlunos = ia.NumeroProcesso
                Else
                    listaAlunos &= ", " & ia.NumeroProcesso
                End If
            Next

            'Disciplina
            Dim disciplinaNome As String = drw("NomeDisciplina")

            'Tem turno ou não
            If CS.VerificaDisciplinaTemTurno(drw("FK_OfertaTurno")) Then
                If CInt(drw("FK_OfertaTurno")) = 0 Then
                    disciplinaNome &= " (T0)"
                Else
                    Dim ot2 As New OfertaTurno(CInt(drw("FK_OfertaTurno")))
                    disciplinaNome &= " (T" & ot2.Numero & ")"
                End If
            End If

            ' Dados Simples

            Dim idProf As Integer = DataRows.Try(drw, ProfessorSumario.Columns.Fk_Professor, 0)
            ' Rows whose teacher was not loaded are skipped.
            Dim prof As Professor = todosProfs.Find(Function(s) s.Pk_Professor.Equals(idProf))

            If Not prof Is Nothing Then
                ' The values follow this method's column order: teacher, discipline, year with
                ' class, date, summary number, time, empty module, text and absences.
                dtResultado.Rows.Add(prof.Nome, disciplinaNome, CStr(drw("Ano")) & " " & CStr(drw("Turma")), drw("DataSumario"), drw("NumeroSumario"), drw("Tempo"), "", drw("DescricaoSumario"), listaAlunos)
            End If
        Next
        ' The table is returned with all added rows committed.
        dtResultado.AcceptChanges()
        Return dtResultado

    End Function

End Class

End Namespace
