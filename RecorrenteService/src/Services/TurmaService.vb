' Reads and maintains class groups (Turma) and their links down a chain of records: each turma
' owns curricular offers (OfertaCurricular), each offer owns numbered shifts (OfertaTurno), and
' enrolment lines (LinhaMatricula) and teacher links (ProfessorTurno) hang off those shifts. Every
' path that creates an offer also saves a shift numbered 1 for it, and GeraTurnosParaDisciplinas
' depends on that shift existing. The Verifica* functions are the checks meant to run before
' ApagaDisciplinaDaTurma, ApagaTurma and GeraTurnosParaDisciplinas, which delete without checking.
' Workload in minutes and counts of teaching periods (tempos) are converted with the value from
' UtilService.DaValorFormulaParaMinutosTempoLectivo(1). No state is shared between calls: each
' method opens its own UtilService and queries.
Imports RecorrenteService.DALDTOs
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports GalmelioDal
Imports SubSonic
Imports SubSonic.Sugar
Imports TelsaTraDAL.SubSonicHelper.ConnString
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core.Extensions.Collections

Namespace Services
    Public Class TurmaService

        ''' <summary>
        ''' Builds one DTO per turma of the given year using a few bulk queries: offers with
        ''' discipline and course, the highest shift number per offer, the teacher links, and the
        ''' teachers themselves. Everything is then matched in memory, so no query runs per turma or
        ''' per discipline.
        ''' </summary>
        Public Function DaListaTurmasDoAnoLectivo(anoLectivo As Integer) As List(Of DTOTurmaNew)
            Dim l As New List(Of DTOTurmaNew)
            Dim u As New UtilService
            Dim valorFormulaTempoLectivo As Double
            valorFormulaTempoLectivo = u.DaValorFormulaParaMinutosTempoLectivo(1)
            Dim lt As List(Of Turma) = New TurmaCollection().Where(TelsaTraDAL.DAL.Turma.Columns.AnoLectivo, anoLectivo).Load.GetList
            ' Despite its name this holds the Pk_Turma values of the loaded turmas, in Fk_Ano
            ' order. That order is the order of the returned list, and the values also filter the
            ' offer query below.
            Dim listaCursos As IEnumerable(Of Integer) = (From x In lt Order By x.Fk_Ano).ToList.Distinct(Turma.Columns.Pk_Turma)
            ' A single query for all the turmas' offers, joined to matrix, discipline and course
            ' and sorted by the matrix Ordem. Rows for one turma are picked out later with
            ' DataTable.Select on Fk_Turma.
            Dim dADisciplinas As DataTable = DB.Select("DISTINCT " & Curso.Columns.Nome, Curso.Columns.Pk_Curso,
                                                       Curso.Columns.CodigoInterno, Disciplina.Columns.Pk_Disciplina,
                                                       Disciplina.Columns.NomeExtenso,
                                                       MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar,
                                                       MatrizCurricular.Columns.Fk_ComponenteFormacao,
                                                       OfertaCurricular.Columns.Pk_OfertaCurricular,
                                                       OfertaCurricular.Columns.Fk_Turma,
                                                       OfertaCurricular.Columns.CargaHoraria,
                                                       MatrizCurricular.Columns.Pk_MatrizCurricular,
                                                       MatrizCurricular.OrdemColumn.QualifiedName) _
                .From(OfertaCurricular.Schema) _
                .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, TelsaTraDAL.DAL.OfertaCurricular.Fk_MatrizCurricularColumn) _
                .InnerJoin(Disciplina.Pk_DisciplinaColumn, TelsaTraDAL.DAL.MatrizCurricular.Fk_DisciplinaColumn) _
                .InnerJoin(Curso.Pk_CursoColumn, TelsaTraDAL.DAL.MatrizCurricular.Fk_CursoColumn) _
                .Where(TelsaTraDAL.DAL.OfertaCurricular.Columns.Fk_Turma).In(listaCursos) _
                .OrderAsc(TelsaTraDAL.DAL.MatrizCurricular.OrdemColumn.QualifiedName).ExecuteDataSet.Tables(0)
            ' The loop casts these columns straight to Integer and String, and a DBNull left in
            ' any of them would make that conversion throw.
            DataTables.UnNullify(dADisciplinas)
            Dim listaCurricular As List(Of Integer) = DataTables.Distinct(dADisciplinas, OfertaCurricular.Columns.Pk_OfertaCurricular)
            ' Groups the shifts by offer and keeps MAX(Numero), so nrTurnos becomes the highest
            ' shift number rather than a row count. For shifts numbered 1 and 3 it gives 3,
            ' whereas DaNumerosTurnosDisciplina would give 2.
            Dim dTurnos As DataTable = DB.Select(
                New Aggregate(OfertaTurno.Fk_OfertaCurricularColumn, "Fk_OfertaCurricular", AggregateFunction.GroupBy),
                New Aggregate(OfertaTurno.NumeroColumn, "Numero", AggregateFunction.Max)) _
                .From(OfertaTurno.Schema) _
                .Where(OfertaTurno.Columns.Fk_OfertaCurricular).In(listaCurricular) _
                .ExecuteDataSet.Tables(0)
            DataTables.UnNullify(dTurnos)
            Dim listaModulos As List(Of ModuloCurricular) = New ModuloCurricularCollection().Load().GetList
            ' Fetches every teacher link of every shift of the offers, with its Activo flag, so
            ' the active teacher can be found per offer without further queries.
            Dim dNrProfessores As DataTable = DB.Select(OfertaTurno.Columns.Fk_OfertaCurricular, ProfessorTurno.Columns.Fk_Professor, ProfessorTurno.Columns.Activo) _
                .From(OfertaTurno.Schema) _
                .InnerJoin(ProfessorTurno.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
                .Where(OfertaTurno.Columns.Fk_OfertaCurricular).In(listaCurricular) _
                .ExecuteDataSet.Tables(0)
            DataTables.UnNullify(dNrProfessores, False)
            Dim listaProfessoresIds As List(Of Integer) = DataTables.Distinct(dNrProfessores, ProfessorTurno.Columns.Fk_Professor)
            Dim listaProfessores As List(Of DALIDENT.Professor) = (DALIDENT.DB.Select.From(DALIDENT.Professor.Schema).Where(DALIDENT.Professor.Columns.Pk_Professor).In(listaProfessoresIds).ExecuteAsCollection(Of DALIDENT.ProfessorCollection)()).GetList


            For Each x In listaCursos
                ' The ids come from lt itself, so Find always locates the turma here.
                Dim turmaAtual As Turma = lt.Find(Function(y) y.Pk_Turma = x)
                ' Builds a DataTable filter expression from the numeric id, e.g. "Fk_Turma = 12"
                ' for turma 12.
                Dim dadoDisciplinas As DataRow() = dADisciplinas.Select(OfertaCurricular.Columns.Fk_Turma & " = " & x)
                ' These keep their empty defaults when the turma has no offers, so such a turma is
                ' returned with course id 0 and no disciplines.
                Dim dsCurso As String = ""
                Dim idCurso As Integer = 0
                Dim dsCodigoInterno As String = ""
                Dim ListaDisciplinasDaTurma As New List(Of DTODisciplinasDaTurma)

                ' The course fields are overwritten on each row, so the turma takes the course of
                ' its last offer row.
                For Each linha As DataRow In dadoDisciplinas
                    dsCurso = linha(Curso.Columns.Nome)
                    idCurso = linha(Curso.Columns.Pk_Curso)
                    dsCodigoInterno = linha(Curso.Columns.CodigoInterno)
                    Dim idDisciplina As Integer = linha(Disciplina.Columns.Pk_Disciplina)
                    Dim nomeDisciplina As String = linha(Disciplina.Columns.NomeExtenso)
                    Dim grupo As Integer = linha(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar)
                    Dim idOferta As Integer = linha(OfertaCurricular.Columns.Pk_OfertaCurricular)

                    Dim cargaHoraria As Integer = linha(OfertaCurricular.Columns.CargaHoraria)
                    Dim idMatriz As Integer = linha(MatrizCurricular.Columns.Pk_MatrizCurricular)
                    Dim ano As Integer = linha(MatrizCurricular.Columns.Ordem)
                    Dim fkComponete As Integer = linha(MatrizCurricular.Columns.Fk_ComponenteFormacao)
                    ' Rounds up to whole periods. With a divisor of 45, a CargaHoraria of 90 gives
                    ' 2 and 100 gives ceiling(2.22) = 3.
                    Dim nrTempos As Double = Math.Ceiling(cargaHoraria / valorFormulaTempoLectivo)
                    Dim tDTurnos As DataRow() = dTurnos.Select(OfertaTurno.Columns.Fk_OfertaCurricular & " = " & idOferta)
                    Dim nrTurnos As Integer = 0
                    If tDTurnos.Length > 0 Then
                        ' Only the first row is read, because the grouped query returns at most
                        ' one row per offer. If an offer has no shifts it is absent from dTurnos,
                        ' and the count stays 0.
                        nrTurnos = DataRows.Try(tDTurnos(0), OfertaTurno.Columns.Numero, 0)
                    End If
                    ' Keeps only active links. When several active teachers share the offer, only
                    ' the first row's teacher name is used.
                    Dim lProfessores As DataRow() = dNrProfessores.Select(OfertaTurno.Columns.Fk_OfertaCurricular & " = " & idOferta & " AND " & ProfessorTurno.Columns.Activo & " = True")
                    Dim nomeProfessor As String = ""
                    If lProfessores.Length > 0 Then
                        ' If that teacher id is missing from the DALIDENT result, pp is Nothing
                        ' and the name stays empty.
                        Dim pp As DALIDENT.Professor = listaProfessores.Find(Function(q) q.Pk_Professor = CInt(lProfessores(0)(ProfessorTurno.Columns.Fk_Professor)))
                        If Not pp Is Nothing Then
                            nomeProfessor = pp.Nome
                        End If
                    End If
                    ListaDisciplinasDaTurma.Add(New DTODisciplinasDaTurma(idOferta, idDisciplina, grupo, nomeDisciplina, cargaHoraria, nrTurnos, nrTempos, idMatriz, ano, nomeProfessor, fkComponete))
                Next
                ' Director, attendance, flag and year fields come from the Turma record. Course
                ' id, name and internal code come from the offer rows read above.
                l.Add(New DTOTurmaNew(x, turmaAtual.Fk_Ano, turmaAtual.Designacao, turmaAtual.Fk_ProfessorDirectorTurma,
                                      turmaAtual.DTDiaSemanaAtende, turmaAtual.Fk_ProfessorDirectorCurso, idCurso,
                                      ListaDisciplinasDaTurma, dsCurso, dsCodigoInterno, turmaAtual.Fk_TempoLectivoDTTempoAtende,
                                      turmaAtual.GlobalX, turmaAtual.ExportarMISI, turmaAtual.AnoLectivo))
            Next

            Return l
        End Function


        ''' <summary>
        ''' Loads the turma by id, overwrites only the two director ids and the attendance day and
        ''' period, then saves. All other columns keep their stored values.
        ''' </summary>
        Public Sub GuardaDTeDCeAtendimento(idTurma As Integer, idDT As Integer, idDC As Integer, idAtendimento As Integer, idTempoAtendimento As Integer)
            Dim t As New Turma(idTurma)
            t.Fk_ProfessorDirectorCurso = idDC
            t.Fk_ProfessorDirectorTurma = idDT
            t.DTDiaSemanaAtende = idAtendimento
            t.Fk_TempoLectivoDTTempoAtende = idTempoAtendimento
            t.Save()
        End Sub

        ''' <summary>
        ''' Lists the course's matrix disciplines for the year that matches the turma's FK_Ano and
        ''' that the turma does not have yet. Each item has PK_OfertaCurricular 0, one shift, no
        ''' teacher and component 0, so GuardaDisciplinasNaTurma can save it as a new offer.
        ''' </summary>
        Public Function DaListaDisciplinasParaAddTurma(turma As DTOTurmaNew) As List(Of DTODisciplinasDaTurma)

            ' FK_Ano 15 maps to distribution year 2 and 16 maps to 3. Any other value, including
            ' 0, falls back to year 1.
            Dim ano As Integer = 1
            Select Case turma.FK_Ano
                Case 15
                    ano = 2
                Case 16
                    ano = 3
            End Select
            ' The inner join keeps only matrix rows that have a distribution for the chosen year,
            ' and the workload used is that distribution's CargaHorariaMaxima.
            Dim dsDisciplinas As DataTable = DB.Select(MatrizCurricular.Columns.Fk_Disciplina, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar,
                          MatrizCurricular.OrdemColumn.QualifiedName, DistribuicaoCurricular.Columns.CargaHorariaMaxima,
                          MatrizCurricular.Columns.Pk_MatrizCurricular) _
                          .From(MatrizCurricular.Schema) _
                          .InnerJoin(DistribuicaoCurricular.Fk_MatrizCurricularColumn, MatrizCurricular.Pk_MatrizCurricularColumn) _
                          .Where(MatrizCurricular.Columns.Fk_Curso).IsEqualTo(turma.FK_Curso) _
                          .And(DistribuicaoCurricular.Columns.Ano).IsEqualTo(ano) _
                          .OrderAsc(MatrizCurricular.Columns.Ordem) _
                          .ExecuteDataSet.Tables(0)
            Dim u As New UtilService
            Dim valorFormulaTempoLectivo As Double
            valorFormulaTempoLectivo = u.DaValorFormulaParaMinutosTempoLectivo(1)

            DataTables.UnNullify(dsDisciplinas)
            Dim listaCurricular As List(Of ModuloCurricular) = New ModuloCurricularCollection().Load().GetList
            Dim Lista As New List(Of DTODisciplinasDaTurma)
            ' Any conversion below would throw on DBNull, which is why UnNullify runs on the table
            ' first.
            For Each linha As DataRow In dsDisciplinas.Rows
                Dim idDisciplina As Integer = linha(MatrizCurricular.Columns.Fk_Disciplina)
                Dim grupo As Integer = linha(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar)
                Dim cargaHoraria As Integer = linha(DistribuicaoCurricular.Columns.CargaHorariaMaxima)
                Dim idMatriz As Integer = linha(MatrizCurricular.Columns.Pk_MatrizCurricular)
                Dim anoMatriz As Integer = linha(MatrizCurricular.Columns.Ordem)
                ' A discipline is treated as present only when both the discipline and the option
                ' group match. The same discipline under a different group is still offered.
                If turma.ListaDisciplina.Find(Function(x) x.FK_Disciplina = idDisciplina And x.FK_GrupoOpcaoDisciplinar = grupo) Is Nothing Then
                    'disciplina nao existe na lista
                    Dim disc As New Disciplina(idDisciplina)
                    Dim nrTempos As Double = Math.Ceiling((cargaHoraria) / valorFormulaTempoLectivo)
                    Lista.Add(New DTODisciplinasDaTurma(0, idDisciplina, grupo,
                                                        disc.NomeExtenso, cargaHoraria, 1, nrTempos, idMatriz, anoMatriz, "", 0))
                End If
            Next
            Return Lista
        End Function

        ''' <summary>
        ''' Saves each DTO as an offer of the turma and then adds a shift numbered 1 for it. An id
        ''' of 0, as produced by DaListaDisciplinasParaAddTurma, matches no stored offer, so Save
        ''' creates one. The generated key is written back into the same DTO, and the caller's list
        ''' is returned with those changes.
        ''' </summary>
        Public Function GuardaDisciplinasNaTurma(turma As DTOTurmaNew, lista As List(Of DTODisciplinasDaTurma)) As List(Of DTODisciplinasDaTurma)

            For Each disciplinaTurma In lista
                Dim ofertaCurr As New OfertaCurricular(disciplinaTurma.PK_OfertaCurricular)
                ofertaCurr.CargaHoraria = disciplinaTurma.CargaHoraria
                ofertaCurr.Fk_MatrizCurricular = disciplinaTurma.FK_MatrizCurricular
                ofertaCurr.Fk_Escola = 1
                ofertaCurr.Fk_Turma = turma.PK_Turma
                ' Pk_OfertaCurricular is read after Save, so it holds the key the database
                ' assigned to a new offer.
                ofertaCurr.Save()

                ' A shift numbered 1 is added on every pass, even when the DTO's id pointed to an
                ' offer that already existed.
                Dim ofCurr As New OfertaTurno()
                ofCurr.Fk_OfertaCurricular = ofertaCurr.Pk_OfertaCurricular
                ofCurr.Numero = 1
                ofCurr.Save()
                disciplinaTurma.PK_OfertaCurricular = ofertaCurr.Pk_OfertaCurricular
            Next
            Return lista
        End Function
        ''' <summary>
        ''' Like GuardaDisciplinasNaTurma, but it takes matrix DTOs, always creates a new offer (id
        ''' 0) and returns fresh DTOs instead of changing the input. Each returned DTO has one
        ''' shift, zero periods and matrix id 0, although the saved offer does carry the real matrix
        ''' id.
        ''' </summary>
        Public Function GuardaDisciplinasNaTurmaForaDoCurso(turma As DTOTurmaNew, lista As List(Of DTOMatrizDoCursoNew)) As List(Of DTODisciplinasDaTurma)
            Dim listaGuardada As New List(Of DTODisciplinasDaTurma)
            For Each disciplinaTurma In lista
                Dim ofertaCurr As New OfertaCurricular(0)
                ofertaCurr.CargaHoraria = disciplinaTurma.CargaHoraria
                ofertaCurr.Fk_MatrizCurricular = disciplinaTurma.PK_MatrizCurricular
                ofertaCurr.Fk_Escola = 1
                ofertaCurr.Fk_Turma = turma.PK_Turma
                ofertaCurr.Save()

                Dim ofCurr As New OfertaTurno()
                ofCurr.Fk_OfertaCurricular = ofertaCurr.Pk_OfertaCurricular
                ofCurr.Numero = 1
                ofCurr.Save()
                Dim lcopy As New DTODisciplinasDaTurma(ofertaCurr.Pk_OfertaCurricular, disciplinaTurma.FK_Disciplina,
                                                       disciplinaTurma.FK_GrupoOpcaoDisciplinar, disciplinaTurma.NomeDisciplina,
                                                       disciplinaTurma.CargaHoraria, 1, 0, 0, disciplinaTurma.Ordem, "",
                                                       disciplinaTurma.FK_Componente)
                listaGuardada.Add(lcopy)
            Next
            Return listaGuardada
        End Function

        ''' <summary>
        ''' Returns True only when no shift of the offer has an enrolment line and none has a
        ''' teacher link. The teacher query runs only when the enrolment query finds nothing. Call
        ''' it before ApagaDisciplinaDaTurma.
        ''' </summary>
        Public Function VerificaSePodeApagarDisciplina(idOferta As Integer) As Boolean
            Dim ts As DataTable = DB.Select.From(OfertaTurno.Schema).InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn).Where(OfertaTurno.Columns.Fk_OfertaCurricular).IsEqualTo(idOferta).ExecuteDataSet.Tables(0)
            If ts.Rows.Count = 0 Then
                ts = DB.Select.From(OfertaTurno.Schema).InnerJoin(ProfessorTurno.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn).Where(OfertaTurno.Columns.Fk_OfertaCurricular).IsEqualTo(idOferta).ExecuteDataSet.Tables(0)
            End If
            Return ts.Rows.Count = 0
        End Function

        ''' <summary>
        ''' Removes the offer's shifts first and then the offer, so no shift is left pointing at a
        ''' deleted offer. Enrolment lines and teacher links are not touched here.
        ''' </summary>
        Public Sub ApagaDisciplinaDaTurma(idOferta As Integer)
            OfertaTurno.Delete(OfertaTurno.Columns.Fk_OfertaCurricular, idOferta)
            OfertaCurricular.Delete(idOferta)

        End Sub

        ''' <summary>
        ''' Returns only the courses whose CursoOficial flag is False.
        ''' </summary>
        Public Function DaListaCursosDisponiveis() As CursoCollection
            Return New CursoCollection().Where(Curso.Columns.CursoOficial, False).Load
        End Function

        ''' <summary>
        ''' With a non-zero idTurma it updates only the name and the two flags; year, school year
        ''' and course are ignored. With 0 it creates the turma and one offer with shift 1 for every
        ''' selected matrix row of idCurso.
        ''' </summary>
        Public Sub GuardaTurma(idTurma As Integer, idAno As Integer, idCurso As Integer, nome As String, anolectivo As Integer, tglobal As Boolean, exportarMISI As Boolean)
            Dim u As New UtilService
            If idTurma <> 0 Then
                Dim t As New Turma(idTurma)
                t.Designacao = nome
                t.GlobalX = tglobal
                t.ExportarMISI = exportarMISI
                t.Save()
            Else
                ' The director and attendance fields start at 0 and are set later through
                ' GuardaDTeDCeAtendimento.
                Dim t As New Turma()
                t.ExportarMISI = exportarMISI
                t.Fk_Ano = idAno
                t.AnoLectivo = anolectivo
                t.Designacao = nome
                t.Fk_ProfessorDirectorTurma = 0
                t.Fk_ProfessorDirectorCurso = 0
                t.DTDiaSemanaAtende = 0
                t.Fk_TempoLectivoDTTempoAtende = 0
                t.GlobalX = tglobal
                ' Saving first gives t its Pk_Turma, which each new offer below needs as its
                ' Fk_Turma.
                t.Save()
                ' Same FK_Ano to distribution-year mapping as DaListaDisciplinasParaAddTurma: 15
                ' gives 2, 16 gives 3, anything else gives 1.
                Dim ano As Integer = 1
                Select Case idAno
                    Case 15
                        ano = 2
                    Case 16
                        ano = 3
                End Select
                Dim dsDisciplinas As New DataTable

                If tglobal = True Then
                    ' The subquery in the select list keeps every active matrix row of the course,
                    ' even one with no distribution for the year, and its workload is then NULL.
                    ' This branch does not filter on MatrizOficial. idCurso and ano are Integers,
                    ' so only digits go into the SQL text.
                    Dim str As String = "SELECT " & MatrizCurricular.Columns.Pk_MatrizCurricular & ", (SELECT " & DistribuicaoCurricular.Columns.CargaHorariaMaxima & " FROM " & Tables.DistribuicaoCurricular & " WHERE " & DistribuicaoCurricular.Columns.Fk_MatrizCurricular & " = " & MatrizCurricular.Columns.Pk_MatrizCurricular & " AND " & DistribuicaoCurricular.Columns.Ano & " = " & ano & ") " & DistribuicaoCurricular.Columns.CargaHorariaMaxima & ", " & MatrizCurricular.Columns.Fk_Disciplina & ", " & MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar & " FROM " & Tables.MatrizCurricular & " WHERE " & MatrizCurricular.Columns.Fk_Curso & " = " & idCurso & " AND " & MatrizCurricular.Columns.Ativo & " <> 0"
                    Dim util As New UtilService
                    dsDisciplinas = util.GetDataSet(SubsonicProviderHelpers.Recorrente, str).Tables(0)
                Else
                    ' Unlike the global branch, the inner join drops matrix rows with no
                    ' distribution for the year. Only rows that are both active and official
                    ' (MatrizOficial not 0) are kept.
                    dsDisciplinas = DB.Select(MatrizCurricular.Columns.Pk_MatrizCurricular,
                          DistribuicaoCurricular.Columns.CargaHorariaMaxima,
                          MatrizCurricular.Columns.Fk_Disciplina,
                          MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar) _
                          .From(MatrizCurricular.Schema) _
                          .InnerJoin(DistribuicaoCurricular.Fk_MatrizCurricularColumn, MatrizCurricular.Pk_MatrizCurricularColumn) _
                          .Where(MatrizCurricular.Columns.Fk_Curso).IsEqualTo(idCurso) _
                          .And(DistribuicaoCurricular.Columns.Ano).IsEqualTo(ano) _
                          .And(MatrizCurricular.Columns.Ativo).IsNotEqualTo(0) _
                          .And(MatrizCurricular.Columns.MatrizOficial).IsNotEqualTo(0) _
                          .ExecuteDataSet.Tables(0)
                End If

                ' Runs before the direct Integer casts below, which would throw on a NULL workload
                ' from the global query.
                DataTables.UnNullify(dsDisciplinas)
                For Each linha As DataRow In dsDisciplinas.Rows
                    Dim idMatriz As Integer = linha(MatrizCurricular.Columns.Pk_MatrizCurricular)
                    Dim cargaHoraria As Integer = linha(DistribuicaoCurricular.Columns.CargaHorariaMaxima)
                    Dim idDisciplina As Integer = linha(MatrizCurricular.Columns.Fk_Disciplina)
                    Dim grupo As Integer = 0
                    ' A missing option group becomes 0. The value is read but not stored on the
                    ' offer, because the offer records only the matrix id.
                    grupo = u.TryGetValue(Of Integer)(linha(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar), 0)
                    Dim ofCurr As New OfertaCurricular()
                    ofCurr.Fk_Turma = t.Pk_Turma
                    ofCurr.Fk_Escola = 1
                    ofCurr.Fk_MatrizCurricular = idMatriz
                    ofCurr.CargaHoraria = cargaHoraria
                    ofCurr.Save()

                    ' Each new offer gets shift 1, which GeraTurnosParaDisciplinas later relies on
                    ' as its anchor.
                    Dim ofTurno As New OfertaTurno()
                    ofTurno.Fk_OfertaCurricular = ofCurr.Pk_OfertaCurricular
                    ofTurno.Numero = 1
                    ofTurno.Save()
                Next

            End If
        End Sub
        ''' <summary>
        ''' Counts the matrix/distribution rows for the discipline in the course, taken in the given
        ''' option group or with no group. That row count and idAno select a block of module
        ''' numbers. Only combinations listed in the Select Case return modules; all others give an
        ''' empty list.
        ''' </summary>
        Public Function DaListaModulosParaAnoMatricula(idDisciplina As Integer, idGrupo As Integer, idCurso As Integer, idAno As Integer) As List(Of Integer)
            ' Only the join is built with the query builder. The WHERE clause is appended as text
            ' because it needs the "IS NULL OR" grouping.
            Dim aa As String = DB.Select.From(MatrizCurricular.Schema) _
                .InnerJoin(DistribuicaoCurricular.Fk_MatrizCurricularColumn, MatrizCurricular.Pk_MatrizCurricularColumn) _
                .BuildSqlStatement()
            aa &= " WHERE " & MatrizCurricular.Columns.Fk_Disciplina & " = " & idDisciplina & " AND " &
                   MatrizCurricular.Columns.Fk_Curso & " = " & idCurso & " AND (" &
                   MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar & " IS NULL OR " &
                   MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar & " = " & idGrupo & ")"
            Dim u As New UtilService
            Dim matrizes As DataTable = u.GetDataSet(SubsonicProviderHelpers.Recorrente, aa).Tables(0)
            ' The cases are tested in order and the first true one wins. Example: 3 rows with
            ' idAno 15 returns {4, 5, 6}, and 1 row with idAno 14 returns an empty list.
            Select Case True
                Case matrizes.Rows.Count = 1 And idAno = 16
                    Return {1, 2, 3}.ToList
                ' With 2 rows and idAno 16 no inner case matches. VB does not fall through to the
                ' next case, so control reaches the empty list at the end.
                Case matrizes.Rows.Count = 2
                    Select Case idAno
                        Case 14
                            Return {1, 2, 3}.ToList
                        Case 15
                            Return {4, 5, 6}.ToList
                    End Select
                Case matrizes.Rows.Count = 3
                    Select Case idAno
                        Case 14
                            Return {1, 2, 3}.ToList
                        Case 15
                            Return {4, 5, 6}.ToList
                        Case 16
                            Return {7, 8, 9}.ToList
                    End Select
            End Select
            Return New List(Of Integer)
        End Function
        ''' <summary>
        ''' Returns False as soon as the turma has any enrolment line on any of its shifts, or
        ''' failing that any teacher link. Call it before ApagaTurma, which deletes without
        ''' checking.
        ''' </summary>
        Public Function VerificaPodeApagarTurma(idTurma As Integer) As Boolean
            Dim m As DataTable = DB.Select.From(Matricula.Schema) _
                .InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
                .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
                .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                .Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(idTurma) _
                .ExecuteDataSet.Tables(0)
            If m.Rows.Count > 0 Then
                Return False
            End If
            Dim p As DataTable = DB.Select.From(ProfessorTurno.Schema) _
                                        .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, ProfessorTurno.Fk_OfertaTurnoColumn) _
                                        .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                                        .Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(idTurma) _
                                        .ExecuteDataSet.Tables(0)
            If p.Rows.Count > 0 Then
                Return False
            End If
            Return True
        End Function


        Public Sub ApagaTurma(idTurma As Integer)
            ' Collects the ids of the turma's offers so their shifts can be deleted in one
            ' statement.
            Dim listaCurricular As IEnumerable(Of Integer) = Lists.Distinct(Of OfertaCurricular, Integer) _
            (New OfertaCurricularCollection().Where(OfertaCurricular.Columns.Fk_Turma, idTurma).Load, OfertaCurricular.Columns.Pk_OfertaCurricular)
            ' Deletion runs child-first: shifts, then offers, then the turma. Enrolment lines and
            ' teacher links are not removed here.
            DB.Delete().From(OfertaTurno.Schema).Where(OfertaTurno.Columns.Fk_OfertaCurricular).In(listaCurricular).Execute()
            OfertaCurricular.Delete(OfertaCurricular.Columns.Fk_Turma, idTurma)
            Turma.Delete(idTurma)

        End Sub
        ''' <summary>
        ''' Returns the raw shift rows of an offer with id and number, in whatever order the
        ''' database returns them.
        ''' </summary>
        Public Function DaTurnosDaDisciplina(idOferta As Integer) As DataTable
            Return DB.Select(OfertaTurno.Columns.Pk_OfertaTurno, OfertaTurno.Columns.Numero) _
                .From(OfertaTurno.Schema) _
                .Where(OfertaTurno.Columns.Fk_OfertaCurricular).IsEqualTo(idOferta) _
                .ExecuteDataSet.Tables(0)
        End Function
        ''' <summary>
        ''' Raising the shift count is always allowed. For a lower or equal count it returns False
        ''' if any shift numbered above nTurnos has an enrolment line or a teacher link. Example:
        ''' shifts 1–4 with nTurnos 2 checks shifts 3 and 4.
        ''' </summary>
        Public Function VerificaAlteracaoTurnos(disciplina As DTODisciplinasDaTurma, nTurnos As Integer) As Boolean
            Dim iTurnos As List(Of OfertaTurno) = (New OfertaTurnoCollection().Where(OfertaTurno.Columns.Fk_OfertaCurricular, disciplina.PK_OfertaCurricular).Load.GetList)
            ' This compares against the number of shift rows, not the highest shift number. With
            ' shifts 1 and 3 and nTurnos 3 it returns True without checking anything.
            If nTurnos > iTurnos.Count Then
                Return True
            End If
            Dim listaApagar As List(Of OfertaTurno) = iTurnos.FindAll(Function(xx) xx.Numero > nTurnos)
            For Each tOferta In listaApagar
                ' Each shift to be removed costs up to two queries.
                If New LinhaMatriculaCollection().Where(LinhaMatricula.Columns.Fk_OfertaTurno, tOferta.Pk_OfertaTurno).Load.Count > 0 Then
                    Return False
                End If
                If New ProfessorTurnoCollection().Where(ProfessorTurno.Columns.Fk_OfertaTurno, tOferta.Pk_OfertaTurno).Load.Count > 0 Then
                    Return False
                End If
            Next

            Return True
        End Function
        ''' <summary>
        ''' Brings an offer's shifts to exactly 1..nTurnos by creating the missing numbers and
        ''' deleting those above. It deletes without checking, so VerificaAlteracaoTurnos should
        ''' pass first. Example: shifts 1, 2, 3 with nTurnos 5 creates 4 and 5; with nTurnos 2 it
        ''' deletes 3.
        ''' </summary>
        Public Sub GeraTurnosParaDisciplinas(disciplina As DTODisciplinasDaTurma, nTurnos As Integer)
            Dim iTurnos As List(Of OfertaTurno) = (New OfertaTurnoCollection().Where(OfertaTurno.Columns.Fk_OfertaCurricular, disciplina.PK_OfertaCurricular).Load.GetList)
            Dim oferta As OfertaTurno = iTurnos.Find(Function(x) x.Numero = 1)
            For i = 1 To nTurnos
                Dim tOferta As OfertaTurno = iTurnos.Find(Function(x) x.Numero = i)
                If tOferta Is Nothing Then
                    Dim t As New OfertaTurno()
                    t.Fk_OfertaCurricular = oferta.Fk_OfertaCurricular
                    t.Numero = i
                    t.Save()
                End If
            Next
            ' With nTurnos 0 nothing is created and every shift is deleted, shift 1 included.
            Dim listaApagar As List(Of OfertaTurno) = iTurnos.FindAll(Function(xx) xx.Numero > nTurnos)
            For Each tOferta In listaApagar
                OfertaTurno.Delete(tOferta.Pk_OfertaTurno)
            Next

        End Sub

        ''' <summary>
        ''' Counts shift rows, whereas the listing queries report the highest shift number instead.
        ''' </summary>
        Public Function DaNumerosTurnosDisciplina(idOferta As Integer) As Integer
            Return New OfertaTurnoCollection().Where(OfertaTurno.Columns.Fk_OfertaCurricular, idOferta).Load.Count
        End Function
        Public Function DaFKAnoDaTurma(idTurma As Integer) As Integer
            Return New Turma(idTurma).Fk_Ano
        End Function

        ''' <summary>
        ''' Converts a period count back into workload: tempos × divisor, rounded with midpoint away
        ''' from zero. 3 periods at 45 gives 135; at 47.5 it gives 142.5, which rounds to 143.
        ''' </summary>
        Public Sub AlteraCargaHoraria(idOfertaCurricular As Integer, tempos As Integer)
            Dim ofertaCurricular As New OfertaCurricular(idOfertaCurricular)
            Dim uti As New UtilService
            Dim valorFormulaTempoLectivo As Double
            valorFormulaTempoLectivo = uti.DaValorFormulaParaMinutosTempoLectivo(1)
            ofertaCurricular.CargaHoraria = Math.Round((tempos * valorFormulaTempoLectivo), 0, MidpointRounding.AwayFromZero)
            ofertaCurricular.Save()
        End Sub
        ''' <summary>
        ''' Returns one row per offer of the turma with a positive workload and at least one shift,
        ''' because the inner join to OfertaTurno drops offers with no shifts. Grouping by the offer
        ''' columns collapses the shift rows and keeps the highest shift Numero. The caller supplies
        ''' the minutes-per-period value.
        ''' </summary>
        Public Function DaListaDisciplinasTurma(IDTurma As Integer, ValorFormulaParaMinutosTempoLectivo As Double) As List(Of DTODisciplinasTurma)
            Dim l As New List(Of DTODisciplinasTurma)

            Dim ds As DataSet
            ds = DB.Select(New Aggregate(Disciplina.Pk_DisciplinaColumn, "IDDisciplina", AggregateFunction.GroupBy),
                New Aggregate(Disciplina.NomeExtensoColumn, "Nome", AggregateFunction.GroupBy),
                New Aggregate(OfertaCurricular.OrdemColumn, "Ordem", AggregateFunction.GroupBy),
                New Aggregate(OfertaCurricular.Pk_OfertaCurricularColumn, "IDOfertaCurricular", AggregateFunction.GroupBy),
                New Aggregate(OfertaCurricular.CargaHorariaColumn, "CargaHoraria", AggregateFunction.GroupBy),
                New Aggregate(OfertaCurricular.Fk_TurmaColumn, AggregateFunction.GroupBy),
                New Aggregate(OfertaTurno.NumeroColumn, "Numero", AggregateFunction.Max),
                New Aggregate(Disciplina.SiglaColumn, "NomeAbreviado", AggregateFunction.GroupBy),
                New Aggregate(MatrizCurricular.Fk_GrupoOpcaoDisciplinarColumn, "IDGrupoOpcaoDisciplinar", AggregateFunction.GroupBy)) _
            .From(OfertaCurricular.Schema) _
            .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
            .InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn) _
            .InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn) _
            .Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma).And(OfertaCurricular.Columns.CargaHoraria).IsGreaterThan(0) _
            .OrderAsc(OfertaCurricular.Columns.Ordem) _
            .ExecuteDataSet()
            For Each drw As DataRow In ds.Tables(0).Rows
                Dim Nome As String = drw("Nome")
                Dim temposlectivos As Double = Math.Ceiling(CInt(drw("CargaHoraria")) / ValorFormulaParaMinutosTempoLectivo)
                ' The highest shift number is passed twice, once as text and once as an integer,
                ' next to the fixed "+" marker.
                l.Add(New DTODisciplinasTurma(DataRows.Try(drw, "IDDisciplina", 0),
                                              Nome, DataRows.Try(Of Double)(drw, "CargaHoraria", 0), temposlectivos, DataRows.Try(drw, "Ordem", 0),
                                              DataRows.Try(Of String)(drw, "Numero", ""), "+", DataRows.Try(drw, "IDOfertaCurricular", 0),
                                              DataRows.Try(drw, "Numero", 0), DataRows.Try(Of String)(drw, "NomeAbreviado", ""),
                                              0))
            Next
            Return l
        End Function
        ''' <summary>
        ''' Grouping by enrolment collapses a student's lines across the turma's shifts into one row
        ''' per enrolment. The list is not sorted.
        ''' </summary>
        Public Function DaListaAlunosTurma(IDTurma As Integer) As List(Of DTOListaAlunosDirectorTurma)
            Dim l As New List(Of DTOListaAlunosDirectorTurma)
            Dim ds As DataSet
            ds = DB.Select(New Aggregate(Matricula.NumeroOrdemTurmaColumn, "NumeroOrdem", AggregateFunction.GroupBy),
                New Aggregate(Matricula.Fk_AlunoColumn, "IDAluno", AggregateFunction.GroupBy),
                New Aggregate(Matricula.Pk_MatriculaColumn, "IDMatricula", AggregateFunction.GroupBy),
                New Aggregate(OfertaCurricular.Fk_TurmaColumn, AggregateFunction.GroupBy),
                New Aggregate(Matricula.PresencialColumn, "Presencial", AggregateFunction.GroupBy)) _
                .From(OfertaTurno.Schema) _
                .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                .InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
                .InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn) _
                .Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma) _
                .ExecuteDataSet
            For Each drw As DataRow In ds.Tables(0).Rows
                ' One Entidade load runs per enrolment row to get the student's name, age and
                ' process number.
                Dim x As New Entidade
                x.LoadAluno(drw("IDAluno"))
                l.Add(New DTOListaAlunosDirectorTurma(drw("NumeroOrdem"), drw("IDAluno"), x.Nome, x.Idade, x.Processo, drw("IDMatricula"), drw(Matricula.Columns.Presencial)))
            Next
            Return l
        End Function
        ''' <summary>
        ''' Looks up the turma's year designation and prefixes the turma name according to it. For
        ''' designation "11" and turma "B" it returns "2(11) B". Designations other than 10, 11 and
        ''' 12 give an empty string, and a non-numeric designation makes CInt throw.
        ''' </summary>
        Public Function DaNomeDaTurma(IDTurma As Integer) As String
            Dim s As String = ""
            Dim ds As New DataSet
            ds = DB.Select(Tables.NomeAnoEscolar & "." & NomeAnoEscolar.Columns.Designacao & " AS Ano",
                           Tables.Turma & "." & Turma.Columns.Designacao & " AS Turma") _
                .From(Turma.Schema) _
                .InnerJoin(NomeAnoEscolar.Pk_NomeAnoEscolarColumn, Turma.Fk_AnoColumn) _
                .Where(Turma.Columns.Pk_Turma).IsEqualTo(IDTurma) _
                .ExecuteDataSet

            For Each drws As DataRow In ds.Tables(0).Rows
                Select Case CInt(drws("Ano"))
                    Case 10
                        s = "1(10) " & CStr(drws("Turma"))
                    Case 11
                        s = "2(11) " & CStr(drws("Turma"))
                    Case 12
                        s = "3(12) " & CStr(drws("Turma"))
                End Select
            Next
            Return s
        End Function
        ''' <summary>
        ''' True only when the turma has a course director set and it equals IDProfessor. A turma
        ''' with no director, or with a different one, gives False.
        ''' </summary>
        Public Function VerificaDirectorCursoDaTurma(IDTurma As Integer, IDProfessor As Integer) As Boolean
            Dim t As New Turma(IDTurma)
            If t.Fk_ProfessorDirectorCursoHasValue Then
                If t.Fk_ProfessorDirectorCurso = IDProfessor Then
                    Return True
                Else
                    Return False
                End If
            End If
            Return False
        End Function
        ''' <summary>
        ''' Same rule as VerificaDirectorCursoDaTurma, applied to the class director field.
        ''' </summary>
        Public Function VerificaDirectorTumaDaTurma(IDTurma As Integer, IDProfessor As Integer) As Boolean
            Dim t As New Turma(IDTurma)
            If t.Fk_ProfessorDirectorTurmaHasValue Then
                If t.Fk_ProfessorDirectorTurma = IDProfessor Then
                    Return True
                Else
                    Return False
                End If
            End If
            Return False
        End Function
        ''' <summary>
        ''' Returns the turma reached through the enrolment's lines, shifts and offers, or 0 when
        ''' there is none or it is NULL. If the lines lead to several turmas, the first row returned
        ''' decides, and the query has no ordering.
        ''' </summary>
        Public Function DaIDTurmaPelaMatricula(IDMatricula As Integer) As Integer
            Dim ds As DataSet
            ds = DB.Select(New Aggregate(OfertaCurricular.Fk_TurmaColumn, "IDTurma", AggregateFunction.GroupBy),
                           New Aggregate(LinhaMatricula.Fk_MatriculaColumn, AggregateFunction.GroupBy)) _
                .From(LinhaMatricula.Schema) _
                .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
                .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                .Where(LinhaMatricula.Columns.Fk_Matricula).IsEqualTo(IDMatricula) _
                .ExecuteDataSet
            If ds.Tables(0).Rows.Count = 0 Then
                Return 0
            Else
                If ds.Tables(0).Rows(0)(0) Is DBNull.Value Then
                    Return 0
                End If
                Return ds.Tables(0).Rows(0)(0)
            End If
        End Function
        ''' <summary>
        ''' The left join keeps students who have no guardian record, whose guardian name and email
        ''' then come back as DBNull. A student is listed only if the student or the guardian has a
        ''' non-blank email. The result is sorted with ComparadorDTOAlunosTurmaEmail.
        ''' </summary>
        Public Function DaListaAlunosTurmaParaEmail(IDTurma As Integer) As List(Of DTOAlunoTurmaParaEmail)
            Dim l As New List(Of DTOAlunoTurmaParaEmail)
            Dim ds As New DataSet
            ds = DB.Select(New Aggregate(Matricula.NumeroOrdemTurmaColumn, "NumeroOrdem", AggregateFunction.GroupBy),
                New Aggregate(Matricula.Fk_AlunoColumn, "IDAluno", AggregateFunction.GroupBy),
                New Aggregate(Matricula.Pk_MatriculaColumn, "IDMatricula", AggregateFunction.GroupBy),
                New Aggregate(EncarregadoEducacao.NomeColumn, "NomeEE", AggregateFunction.GroupBy),
                New Aggregate(EncarregadoEducacao.EmailColumn, "EmailEE", AggregateFunction.GroupBy)) _
                .From(OfertaTurno.Schema) _
                .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                .InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
                .InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn) _
                .LeftOuterJoin(EncarregadoEducacao.Pk_EncarregadoEducacaoColumn, Matricula.EncarregadoEducacaoColumn) _
                .Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma) _
                .ExecuteDataSet

            Dim uti As New UtilService
            For Each drw As DataRow In ds.Tables(0).Rows
                ' One DALIDENT student load runs per enrolment row to get the email, name, process
                ' number and birth date.
                Dim e As New DALIDENT.IdentAluno(CInt(drw("IDAluno")))
                Dim Email As String = ""
                Dim emailee As String = ""
                Dim nome As String = ""
                Email = e.Email

                If Not drw("NomeEE") Is DBNull.Value Then
                    nome = drw("NomeEE")
                End If
                If Not drw("EmailEE") Is DBNull.Value Then
                    emailee = drw("EmailEE")
                End If

                If Trim(Email) <> "" Or Trim(emailee) <> "" Then

                    Dim idade As Integer = 0
                    ' Without a birth date the age stays 0. Otherwise it is computed against the
                    ' current date.
                    If e.NascimentoHasValue Then
                        idade = uti.CalculaIdade(e.Nascimento, Date.Now)
                    End If
                    l.Add(New DTOAlunoTurmaParaEmail(drw("NumeroOrdem"), drw("IDAluno"), e.Nome, e.NumeroProcesso,
                                                     idade, drw("IDMatricula"), Email, nome, emailee))
                End If

            Next
            l.Sort(New ComparadorDTOAlunosTurmaEmail())
            Return l
        End Function
        ''' <summary>
        ''' Grouping by shift id returns each of the turma's shift ids once.
        ''' </summary>
        Public Function DaListaOfertasTurnoTurma(IDTurma As Integer) As List(Of Integer)
            Dim l As New List(Of Integer)
            Dim ds As DataSet
            ds = DB.Select(New Aggregate(OfertaTurno.Pk_OfertaTurnoColumn, "IDOfertaTurno", AggregateFunction.GroupBy)) _
                .From(OfertaCurricular.Schema) _
                .InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn) _
                .Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma) _
                .ExecuteDataSet
            For Each drw As DataRow In ds.Tables(0).Rows
                l.Add(drw("IDOfertaTurno"))
            Next
            Return l
        End Function
        ''' <summary>
        ''' Returns at most one entry, for the turma's class director, with the attendance day and
        ''' period turned into display text. An unknown turma id yields an empty list.
        ''' </summary>
        Public Function DaDadosDirectorTurma(IDTurma As Integer) As List(Of DTODirectorTurma)
            Dim l As New List(Of DTODirectorTurma)
            Dim ds As DataSet
            ds = DB.Select(Turma.Columns.DTDiaSemanaAtende, Turma.Columns.Fk_TempoLectivoDTTempoAtende, Turma.Columns.Fk_ProfessorDirectorTurma).From(Turma.Schema).Where(Turma.Columns.Pk_Turma).IsEqualTo(IDTurma).ExecuteDataSet

            Dim listaProfessores As List(Of Integer) = DataTables.Distinct(ds.Tables(0), Turma.Columns.Fk_ProfessorDirectorTurma)
            Dim listaPro As List(Of DALIDENT.Professor) = (New DALIDENT.ProfessorCollection().Where(DALIDENT.Professor.Columns.Pk_Professor, Comparison.In, listaProfessores).Load.GetList)
            For Each drw As DataRow In ds.Tables(0).Rows
                Dim nomeDiaSemanaAtende As String = ""
                Dim e As String = ""
                ' Day codes 2 to 7 map to Portuguese weekday names from Monday to Saturday. Any
                ' other code, or a NULL value, leaves the name empty.
                If Not drw("DTDiaSemanaAtende") Is DBNull.Value Then
                    Select Case CInt(drw("DTDiaSemanaAtende"))
                        Case 2
                            nomeDiaSemanaAtende = "segunda-feira"
                        Case 3
                            nomeDiaSemanaAtende = "terça-feira"
                        Case 4
                            nomeDiaSemanaAtende = "quarta-feira"
                        Case 5
                            nomeDiaSemanaAtende = "quinta-feira"
                        Case 6
                            nomeDiaSemanaAtende = "sexta-feira"
                        Case 7
                            nomeDiaSemanaAtende = "sábado"
                    End Select
                End If

                ' A period id of 0 means none has been set, so the time text stays empty.
                ' Otherwise it reads "start às end horas" from the AnoLectivoTempoLectivo record.
                If Not drw("Fk_TempoLectivoDTTempoAtende") Is DBNull.Value Then
                    If CInt(drw("Fk_TempoLectivoDTTempoAtende")) <> 0 Then
                        Dim h As New AnoLectivoTempoLectivo(CInt(drw("Fk_TempoLectivoDTTempoAtende")))
                        e = h.HoraInicio & " às " & h.HoraTermo & " horas"
                    End If
                End If
                ' A NULL director reads as 0, which matches no loaded teacher, so the name stays
                ' empty.
                Dim prof As Integer = DataRows.Try(drw, Turma.Columns.Fk_ProfessorDirectorTurma, 0)
                Dim proff As DALIDENT.Professor = listaPro.Find(Function(pp) pp.Pk_Professor = prof)
                Dim nomePr As String = ""
                If Not proff Is Nothing Then
                    nomePr = proff.Nome
                End If
                l.Add(New DTODirectorTurma(prof, nomePr, drw("DTDiaSemanaAtende"), nomeDiaSemanaAtende, drw("Fk_TempoLectivoDTTempoAtende"), e))
            Next
            Return l
        End Function


    End Class

End Namespace
