' Builds the DataTables behind a student's record-sheet printout: the student's photo, an empty
' four-year biographical layout, and an information sheet of module grades and absences. The three
' functions share no state and each builds and returns its own table. The information sheet
' queries the student's enrolment lines for one school year and class, and counts absences over a
' date range with a raw SQL statement. It then joins both results in memory with the student's
' qualification records to produce one row per matched enrolment line.
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports GalmelioMais.Core

Namespace Services
Partial Public Class ImpressoesServicesNew

#Region "Imprimir Ficha de Aluno"

    ''' <summary>
    ''' Returns a one-column table with at most one row, holding the image bytes of the record whose
    ''' Fk_Aluno matches the given student.
    ''' </summary>
    Public Function ImprimirFotoAluno(IDAluno As Integer) As DataTable

        Dim dt As New DataTable
        dt.Columns.Add("Foto", GetType(Byte()))

        dt.AcceptChanges()

        ' When no image record matches, the object stays new, and the caller gets the table with
        ' its column but no rows.
        Dim imagemAluno As New GalmelioDal.DALIMAGENS.Imagem(GalmelioDal.DALIMAGENS.Imagem.Columns.Fk_Aluno, IDAluno)

        If Not imagemAluno.IsNew Then
            dt.Rows.Add(imagemAluno.ImagemX)
            dt.AcceptChanges()

        End If

        Return dt

    End Function

    ''' <summary>
    ''' Returns only the column layout, with no rows. The layout is a Disciplina column plus nine
    ''' columns for each of four school years, so a report can bind to a fixed schema.
    ''' </summary>
    Public Function ImprimeRegistoBiograficoAluno(idAluno As Integer) As DataTable

        Dim dt As New DataTable
        dt.Columns.Add("Disciplina", GetType(String))

        ' Each column name ends in the year index, so ano = 2 adds "AnoEscolar2" through
        ' "PK_Matricula2". That makes 1 + 4 × 9 = 37 columns in all.
        For ano = 1 To 4
            dt.Columns.Add("AnoEscolar" & ano, GetType(String))
            dt.Columns.Add("Ano" & ano, GetType(String))
            dt.Columns.Add("Turma" & ano, GetType(String))
            dt.Columns.Add("NumeroOrdem" & ano, GetType(String))
            dt.Columns.Add("PrimeiroPeriodo" & ano, GetType(String))
            dt.Columns.Add("SegundoPeriodo" & ano, GetType(String))
            dt.Columns.Add("TerceiroPeriodo" & ano, GetType(String))
            dt.Columns.Add("ResultadoFinal" & ano, GetType(String))
            dt.Columns.Add("PK_Matricula" & ano, GetType(Integer))
        Next

        dt.AcceptChanges()

        Dim lstMatriculas As New MatriculaCollection
        lstMatriculas.Where(Matricula.Columns.Fk_Aluno, idAluno).Load()

        Return dt

    End Function

    ''' <summary>
    ''' Builds one row per enrolment line of the student in the given class and school year whose
    ''' discipline also has a qualification record. Each row holds nine module grades, with "--"
    ''' where none is stored, and that line's unjustified and justified absence counts between
    ''' inicio and fim.
    ''' </summary>
    Public Function FichaInformacao(idAluno As Integer, anoLectivo As Integer, inicio As DateTime, fim As DateTime, idTurma As Integer) As DataTable

        Dim serv As New UtilService
        Dim aluno As GalmelioDal.DALIDENT.IdentAluno = New GalmelioDal.DALIDENT.IdentAluno(idAluno)
        Dim dt As New DataTable
        dt.Columns.Add("Nome", GetType(String))
        dt.Columns.Add("NumProcesso", GetType(String))
        dt.Columns.Add("Disciplina", GetType(String))
        ' Rows are added by position later on, so these columns must stay in this order.
        ' Campo1–Campo9 receive the module labels and Campo23–Campo31 the grades.
        dt.Columns.Add("Campo1", GetType(String))
        dt.Columns.Add("Campo2", GetType(String))
        dt.Columns.Add("Campo3", GetType(String))
        dt.Columns.Add("Campo4", GetType(String))
        dt.Columns.Add("Campo5", GetType(String))
        dt.Columns.Add("Campo6", GetType(String))
        dt.Columns.Add("Campo7", GetType(String))
        dt.Columns.Add("Campo8", GetType(String))
        dt.Columns.Add("Campo9", GetType(String))
        dt.Columns.Add("Campo23", GetType(String))
        dt.Columns.Add("Campo24", GetType(String))
        dt.Columns.Add("Campo25", GetType(String))
        dt.Columns.Add("Campo26", GetType(String))
        dt.Columns.Add("Campo27", GetType(String))
        dt.Columns.Add("Campo28", GetType(String))
        dt.Columns.Add("Campo29", GetType(String))
        dt.Columns.Add("Campo30", GetType(String))
        dt.Columns.Add("Campo31", GetType(String))
        dt.Columns.Add("FaltasInjustificadas", GetType(String))
        dt.Columns.Add("FaltasJustificadas", GetType(String))

        dt.AcceptChanges()

        ' Each result row is one enrolment line, reached through turn offer, curricular offer and
        ' curricular matrix down to discipline and class. Because every join is inner, a line
        ' missing any link in that chain is left out.
        Dim dataDisciplinasMatriculadas As DataTable = DB.Select(Matricula.Columns.Pk_Matricula,
                                                                 LinhaMatricula.Columns.Pk_LinhaMatricula,
                                                                 MatrizCurricular.Columns.Fk_Disciplina,
                                                                 MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar).From(Matricula.Schema) _
            .InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
            .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
            .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
            .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
            .InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn) _
            .InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
            .Where(Matricula.Columns.Fk_Aluno).IsEqualTo(idAluno) _
            .And(Turma.Columns.AnoLectivo).IsEqualTo(anoLectivo) _
            .And(Turma.Columns.Pk_Turma).IsEqualTo(idTurma).ExecuteDataSet().Tables(0)

        ' Distinct enrolment and discipline IDs taken from the query above feed the IN filters of
        ' the following loads and of the absence SQL.
        Dim listIdsMatricula = GalmelioMais.Core.Extensions.Data.DataTables.Distinct(dataDisciplinasMatriculadas,
                                                                   Matricula.Columns.Pk_Matricula)

        Dim listIdsDisciplinas = GalmelioMais.Core.Extensions.Data.DataTables.Distinct(dataDisciplinasMatriculadas,
                                                                   MatrizCurricular.Columns.Fk_Disciplina)

        ' Discipline entities are loaded only to supply the full name written into each output
        ' row.
        Dim lstDisciplinas As List(Of Disciplina) = DB.Select().From(Disciplina.Schema) _
                .Where(Disciplina.Columns.Pk_Disciplina).In(listIdsDisciplinas).ExecuteAsCollection(Of DisciplinaCollection)().GetList()

        Dim lstMatricula As MatriculaCollection = DB.Select().From(Matricula.Schema) _
            .Where(Matricula.Columns.Pk_Matricula).In(listIdsMatricula).ExecuteAsCollection(Of MatriculaCollection)()

        ' Counts absences per enrolment line and type for the enrolments found above. Both ends of
        ' the date range are inclusive and only types 1 and 4 are counted. CONVERT style 105 reads
        ' the dd-MM-yyyy text.
        Dim sqlFaltas As String = DB.Select(LinhaMatricula.Columns.Pk_LinhaMatricula,
                                            TempoTipoFaltum.Columns.Fk_TipoFalta,
                                            "COUNT(" & LinhaMatriculaFaltum.Columns.Pk_LinhaMatriculaFalta & ")") _
            .From(LinhaMatricula.Schema) _
            .InnerJoin(LinhaMatriculaFaltum.Fk_LinhaMatriculaColumn, LinhaMatricula.Pk_LinhaMatriculaColumn) _
            .InnerJoin(TempoTipoFaltum.Fk_LinhaMatriculaFaltaColumn, LinhaMatriculaFaltum.Pk_LinhaMatriculaFaltaColumn) _
            .BuildSqlStatement() & " Where " & LinhaMatricula.Columns.Fk_Matricula & " IN " & UtilService.BuildIN(listIdsMatricula, "") & " AND " & LinhaMatriculaFaltum.Columns.DataFalta & " >= CONVERT(DATETIME, '" & inicio.ToString("dd-MM-yyyy") & "', 105) AND " & LinhaMatriculaFaltum.Columns.DataFalta & " <= CONVERT(DATETIME, '" & fim.ToString("dd-MM-yyyy") & "', 105) AND " & TempoTipoFaltum.Columns.Fk_TipoFalta & " IN (1, 4) " &
            "GROUP BY " & LinhaMatricula.Columns.Pk_LinhaMatricula & ", " & TempoTipoFaltum.Columns.Fk_TipoFalta

        Dim dtFaltas As DataTable

        ' The statement runs on the Recorrente provider connection. Its result columns are, in
        ' order: enrolment line ID, absence type and count, so the count sits at index 2.
        dtFaltas = serv.GetDataSet(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, sqlFaltas).Tables(0)

        ' The student's qualification record ties the discipline entries to this student, and
        ' those entries give the grades read below.
        Dim habilitacoes As TelsaTraDAL.DAL.HabilitacoesRecorrente = New HabilitacoesRecorrente(HabilitacoesRecorrente.Columns.Fk_Aluno, idAluno)

        Dim listDisciplinas As List(Of HabilitacoesRecorrenteDisciplina) = (New HabilitacoesRecorrenteDisciplinaCollection()).Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente, habilitacoes.Pk_HabilitacoesRecorrente).Load().GetList()

        ' Modules for all of the student's qualification disciplines are fetched in one query and
        ' filtered in memory per row, which avoids a query per discipline.
        Dim lstModulos As List(Of HabilitacoesRecorrenteDisciplinasModulo) = DB.Select().From(HabilitacoesRecorrenteDisciplinasModulo.Schema).Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).In(GalmelioMais.Core.Extensions.Collections.Lists.Distinct(listDisciplinas, HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas)).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection)().GetList()

        ' The loop runs over enrolment lines, not disciplines, so a discipline that appears on two
        ' lines produces two output rows.
        For Each row As DataRow In dataDisciplinasMatriculadas.Rows

            Dim idMat As Integer = CInt(row(Matricula.Columns.Pk_Matricula))

            Dim idLinhaMat As Integer = CInt(row(LinhaMatricula.Columns.Pk_LinhaMatricula))

            Dim idDisciplina As Integer = CInt(row(MatrizCurricular.Columns.Fk_Disciplina))

            Dim idGrupoOpcao As Integer = CInt(row(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar))

            Dim myLinhasFaltas As DataRow() = dtFaltas.Select(LinhaMatricula.Columns.Pk_LinhaMatricula & " = " & idLinhaMat & " AND " & TempoTipoFaltum.Columns.Fk_TipoFalta & " = 1")
            Dim myLinhasFaltas1 As DataRow() = dtFaltas.Select(LinhaMatricula.Columns.Pk_LinhaMatricula & " = " & idLinhaMat & " AND " & TempoTipoFaltum.Columns.Fk_TipoFalta & " = 4")

            ' Both counts stay 0 when the line has no absences of that type in the date range.
            Dim contagemFaltasInjustificadas As Integer = 0
            Dim contagemFaltasJustificadas As Integer = 0

            If myLinhasFaltas.Length > 0 Then
                contagemFaltasInjustificadas = CType(myLinhasFaltas(0)(2), Integer)

            End If

            If myLinhasFaltas1.Length > 0 Then
                contagemFaltasJustificadas = CType(myLinhasFaltas1(0)(2), Integer)

            End If

            ' Only the first qualification entry for the discipline is used. Lines whose
            ' discipline has no entry are skipped entirely and add no row to the sheet.
            Dim disc As HabilitacoesRecorrenteDisciplina = listDisciplinas.Find(Function(x) x.Fk_Disciplina = idDisciplina)

            If disc IsNot Nothing Then

                Dim modulos As List(Of HabilitacoesRecorrenteDisciplinasModulo) = lstModulos.FindAll(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = disc.Pk_HabilitacoesRecorrenteDisciplinas)

                ' "--" is the printed value for any module from 1 to 9 that has no stored record
                ' for this discipline.
                Dim f1 As String = "--"
                Dim f2 As String = "--"
                Dim f3 As String = "--"
                Dim f4 As String = "--"
                Dim f5 As String = "--"
                Dim f6 As String = "--"
                Dim f7 As String = "--"
                Dim f8 As String = "--"
                Dim f9 As String = "--"

                ' Each lookup takes the first module record carrying that module enumeration
                ' value, so the modules land in fixed slots whatever order they were loaded in.
                Dim s1 As HabilitacoesRecorrenteDisciplinasModulo = modulos.Find(Function(x) x.Fk_Modulo = Modulo.Enumerations.Fk_Modulo.Modulo1)

                Dim s2 As HabilitacoesRecorrenteDisciplinasModulo = modulos.Find(Function(x) x.Fk_Modulo = Modulo.Enumerations.Fk_Modulo.Modulo2)

                Dim s3 As HabilitacoesRecorrenteDisciplinasModulo = modulos.Find(Function(x) x.Fk_Modulo = Modulo.Enumerations.Fk_Modulo.Modulo3)

                Dim s4 As HabilitacoesRecorrenteDisciplinasModulo = modulos.Find(Function(x) x.Fk_Modulo = Modulo.Enumerations.Fk_Modulo.Modulo4)

                Dim s5 As HabilitacoesRecorrenteDisciplinasModulo = modulos.Find(Function(x) x.Fk_Modulo = Modulo.Enumerations.Fk_Modulo.Modulo5)

                Dim s6 As HabilitacoesRecorrenteDisciplinasModulo = modulos.Find(Function(x) x.Fk_Modulo = Modulo.Enumerations.Fk_Modulo.Modulo6)

                Dim s7 As HabilitacoesRecorrenteDisciplinasModulo = modulos.Find(Function(x) x.Fk_Modulo = Modulo.Enumerations.Fk_Modulo.Modulo7)

                Dim s8 As HabilitacoesRecorrenteDisciplinasModulo = modulos.Find(Function(x) x.Fk_Modulo = Modulo.Enumerations.Fk_Modulo.Modulo8)

                Dim s9 As HabilitacoesRecorrenteDisciplinasModulo = modulos.Find(Function(x) x.Fk_Modulo = Modulo.Enumerations.Fk_Modulo.Modulo9)


                ' The grade is turned into text because the target columns are string-typed.
                If s1 IsNot Nothing Then
                    f1 = CStr(s1.Nota)


                End If


                If s2 IsNot Nothing Then
                    f2 = CStr(s2.Nota)

                End If

                If s3 IsNot Nothing Then
                    f3 = CStr(s3.Nota)

                End If

                If s4 IsNot Nothing Then
                    f4 = CStr(s4.Nota)

                End If

                If s5 IsNot Nothing Then
                    f5 = CStr(s5.Nota)

                End If

                If s6 IsNot Nothing Then
                    f6 = CStr(s6.Nota)

                End If

                If s7 IsNot Nothing Then
                    f7 = CStr(s7.Nota)

                End If

                If s8 IsNot Nothing Then
                    f8 = CStr(s8.Nota)

                End If

                If s9 IsNot Nothing Then
                    f9 = CStr(s9.Nota)

                End If

                ' The discipline ID came through an inner join with Disciplina, and the same IDs
                ' were loaded above, so the lookup finds its entity.
                Dim objDisciplina As Disciplina = lstDisciplinas.Find(Function(x) x.Pk_Disciplina = idDisciplina)

                ' The values follow the column order exactly: name, process number, discipline,
                ' the "Mod. 1"–"Mod. 9" labels, grades f1–f9, then the unjustified and justified
                ' counts. The integer counts are stored in string columns.
                dt.Rows.Add(aluno.Nome, aluno.NumeroProcesso, objDisciplina.NomeExtenso, "Mod. 1", "Mod. 2", "Mod. 3", "Mod. 4", "Mod. 5", "Mod. 6", "Mod. 7", "Mod. 8", "Mod. 9", f1, f2, f3, f4, f5, f6, f7, f8, f9, contagemFaltasInjustificadas, contagemFaltasJustificadas)

            End If
        Next

        ' The table can come back empty when no enrolment line matched, or when none of the
        ' matched disciplines has a qualification entry.
        Return dt

    End Function

#End Region

End Class

End Namespace
