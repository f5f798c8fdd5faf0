' Builds the DataTables behind three printouts: a meeting minute (acta), a student's module grade
' record (termo) and a list of disciplines from non-official courses. Each function runs its own
' queries through the TelsaTraDAL query builder and shapes the results into new tables or DTOs, so
' there is no shared state and no required call order. ImprimirActas produces either the
' agenda-point table or the participants table, depending on its flags. GeraTermosAluno walks the
' course matrix in order and emits one row per module. DaListaDisciplinasEmCursoNaoOficial maps
' distinct discipline rows to DTOs with a composite key.
Imports GalmelioDal
Imports GalmelioDal.DALIDENT
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioMais.Core.Extensions.Data
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports RecorrenteService.DALDTOs

Namespace Services
    Partial Public Class ImpressoesServicesNew

        ''' <summary>
        ''' SubReport chooses what is built and returned: the agenda points, or the participant
        ''' rows. ActaDireccaoTurma chooses the family of tables read for IDActa: the
        ''' EquipaPedagogicaActas tables when True, the ActasDireccaoCurso tables when False.
        ''' IDTurma and ProfessoresDaTurma are read only when SubReport is False.
        ''' </summary>
        Public Function ImprimirActas(IDActa As Integer, IDTurma As Integer, SubReport As Boolean, ActaDireccaoTurma As Boolean, ProfessoresDaTurma As Boolean) As DataTable

            ' Participant table: one row per listed teacher and discipline, then one per extra
            ' member. AssuntosDeliberacoes is filled at the end with the same minute text on every
            ' row.
            Dim _TableActasFinalAllPages As New DataTable
            _TableActasFinalAllPages.Columns.Add("Disciplina", GetType(String))
            _TableActasFinalAllPages.Columns.Add("Docente", GetType(String))
            _TableActasFinalAllPages.Columns.Add("AssuntosDeliberacoes", GetType(String))
            _TableActasFinalAllPages.AcceptChanges()

            ' Agenda-point table. Only DescricaoPonto is filled; NumeroPonto is always written as
            ' an empty string.
            Dim _tableWorkPoints As New DataTable
            _tableWorkPoints.Columns.Add("NumeroPonto", GetType(String))
            _tableWorkPoints.Columns.Add("DescricaoPonto", GetType(String))
            _tableWorkPoints.AcceptChanges()


            Dim dsWorkingProgram As New DataSet

            Dim dw As DataRow

            If SubReport Then

                If ActaDireccaoTurma Then
                    ' Agenda points come back ordered by their primary key, and the rows are added
                    ' to the table in that order.
                    dsWorkingProgram = TelsaTraDAL.DAL.DB.Select().From(EquipaPedagogicaActasOrdemTrabalho.Schema).Where(EquipaPedagogicaActasOrdemTrabalho.Columns.Fk_EquipaPedagogicaActas).IsEqualTo(IDActa).OrderAsc(EquipaPedagogicaActasOrdemTrabalho.Columns.Pk_EquipaPedagogicaActasOrdemTrabalhos).ExecuteDataSet()
                Else
                    dsWorkingProgram = TelsaTraDAL.DAL.DB.Select().From(ActasDireccaoCursoOrdemTrabalho.Schema).Where(ActasDireccaoCursoOrdemTrabalho.Columns.Fk_ActaDireccaoCurso).IsEqualTo(IDActa).OrderAsc(ActasDireccaoCursoOrdemTrabalho.Columns.Pk_ActaDireccaoCursoOrdemTrabalhos).ExecuteDataSet()
                End If

                For Each dw In dsWorkingProgram.Tables(0).Rows
                    _tableWorkPoints.Rows.Add("", dw("OrdemTrabalhos"))
                    _tableWorkPoints.AcceptChanges()
                Next

            Else

                ' True limits the offers to those of IDTurma itself. False widens them to every
                ' offer of any class in the same school year whose matrix belongs to the class's
                ' course.
                If ProfessoresDaTurma Then
                    ' Every column except OfertaTurno.Numero is grouped, so the many shift rows
                    ' collapse to one row per offer, teacher and active flag, with Numero taking
                    ' the Max. Offers with CargaHoraria of zero or less are excluded, and rows
                    ' follow the offer's Ordem.
                    dsWorkingProgram = TelsaTraDAL.DAL.DB.Select(
                        New SubSonic.Aggregate(Disciplina.Pk_DisciplinaColumn, "IDDisciplina", SubSonic.AggregateFunction.GroupBy),
                        New SubSonic.Aggregate(Disciplina.NomeExtensoColumn, "Nome", SubSonic.AggregateFunction.GroupBy),
                        New SubSonic.Aggregate(OfertaCurricular.OrdemColumn, "Ordem", SubSonic.AggregateFunction.GroupBy),
                        New SubSonic.Aggregate(OfertaCurricular.Pk_OfertaCurricularColumn, "IDOfertaCurricular", SubSonic.AggregateFunction.GroupBy),
                        New SubSonic.Aggregate(OfertaCurricular.CargaHorariaColumn, "CargaHoraria", SubSonic.AggregateFunction.GroupBy),
                        New SubSonic.Aggregate(OfertaCurricular.Fk_TurmaColumn, SubSonic.AggregateFunction.GroupBy),
                        New SubSonic.Aggregate(OfertaTurno.NumeroColumn, "Numero", SubSonic.AggregateFunction.Max),
                        New SubSonic.Aggregate(Disciplina.SiglaColumn, "NomeAbreviado", SubSonic.AggregateFunction.GroupBy),
                        New SubSonic.Aggregate(ProfessorTurno.Fk_ProfessorColumn, "IDProf", SubSonic.AggregateFunction.GroupBy),
                        New SubSonic.Aggregate(ProfessorTurno.ActivoColumn, "ProfessorActivo", SubSonic.AggregateFunction.GroupBy)
                        ).From(OfertaCurricular.Schema).InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn).InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn).InnerJoin(ProfessorTurno.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn).Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma).And(OfertaCurricular.Columns.CargaHoraria).IsGreaterThan(0).OrderAsc(OfertaCurricular.Columns.Ordem).ExecuteDataSet
                Else
                    ' The class is loaded only for its AnoLectivo, and the course id comes from
                    ' CursoServiceNew; both feed the Where clause below.
                    Dim _Turma = New Turma(IDTurma)
                    Dim _Course = New CursoServiceNew().DaCursoDaTurma(IDTurma).Pk_Curso
                    dsWorkingProgram = TelsaTraDAL.DAL.DB.Select(
                        New SubSonic.Aggregate(Disciplina.Pk_DisciplinaColumn, "IDDisciplina", SubSonic.AggregateFunction.GroupBy),
                        New SubSonic.Aggregate(Disciplina.NomeExtensoColumn, "Nome", SubSonic.AggregateFunction.GroupBy),
                        New SubSonic.Aggregate(OfertaCurricular.OrdemColumn, "Ordem", SubSonic.AggregateFunction.GroupBy),
                        New SubSonic.Aggregate(OfertaCurricular.Pk_OfertaCurricularColumn, "IDOfertaCurricular", SubSonic.AggregateFunction.GroupBy),
                        New SubSonic.Aggregate(OfertaCurricular.CargaHorariaColumn, "CargaHoraria", SubSonic.AggregateFunction.GroupBy),
                        New SubSonic.Aggregate(OfertaCurricular.Fk_TurmaColumn, SubSonic.AggregateFunction.GroupBy),
                        New SubSonic.Aggregate(OfertaTurno.NumeroColumn, "Numero", SubSonic.AggregateFunction.Max),
                        New SubSonic.Aggregate(Disciplina.SiglaColumn, "NomeAbreviado", SubSonic.AggregateFunction.GroupBy),
                        New SubSonic.Aggregate(ProfessorTurno.Fk_ProfessorColumn, "IDProf", SubSonic.AggregateFunction.GroupBy),
                        New SubSonic.Aggregate(ProfessorTurno.ActivoColumn, "ProfessorActivo", SubSonic.AggregateFunction.GroupBy)
                        ).From(OfertaCurricular.Schema).InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn).InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn).InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn).InnerJoin(ProfessorTurno.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn).Where(Turma.Columns.AnoLectivo).IsEqualTo(_Turma.AnoLectivo).And(MatrizCurricular.Columns.Fk_Curso).IsEqualTo(_Course).And(OfertaCurricular.Columns.CargaHoraria).IsGreaterThan(0).OrderAsc(OfertaCurricular.Columns.Ordem).ExecuteDataSet
                End If

                ' All teachers named in the result are loaded in a single IN query from the
                ' distinct IDProf values. Each row is then matched in memory with Find rather than
                ' by one query per row.
                Dim teachers = DataTables.Distinct(dsWorkingProgram.Tables(0), "IDProf")
                Dim listTeacher = New ProfessorCollection().Where(Professor.Columns.Pk_Professor, SubSonic.Comparison.In, teachers).Load.GetList
                Dim myDiscList As New List(Of String)

                Dim dr As DataRow
                Dim teacher As Professor
                Dim disciplinaStr As String
                For Each dr In dsWorkingProgram.Tables(0).Rows
                    ' A missing IDProf falls back to the default 0 passed here, and Find then
                    ' looks for a teacher with that key.
                    Dim idProf = DataRows.Try(dr, "IDProf", 0)
                    teacher = listTeacher.Find(Function(x As Professor) x.Pk_Professor = idProf)

                    ' Rows whose teacher was not loaded are skipped entirely, with no participant
                    ' row and no key recorded.
                    If teacher IsNot Nothing Then
                        ' This is the de-duplication key. With ActaDireccaoTurma the key is the
                        ' discipline id plus the teacher name, for example 12#Name and 15#Name, so
                        ' a teacher appears once per discipline. Otherwise the key is the name
                        ' alone, so a teacher appears once, with the first discipline met in Ordem
                        ' order.
                        disciplinaStr = ""
                        If ActaDireccaoTurma Then
                            disciplinaStr = CStr(dr("IDDisciplina")) & "#" & teacher.Nome
                        Else
                            disciplinaStr = teacher.Nome
                        End If

                        If Not myDiscList.Contains(disciplinaStr) Then
                            ' Rows with ProfessorActivo False are never listed, even when their
                            ' key is new.
                            If CBool(dr("ProfessorActivo")) Then
                                _TableActasFinalAllPages.Rows.Add(dr("Nome"), teacher.Nome, "")
                                _TableActasFinalAllPages.AcceptChanges()
                            End If
                        End If

                        ' The key is recorded only for a listed (active) row, so a later active
                        ' row with the key of a skipped inactive one is still listed.
                        If CBool(dr("ProfessorActivo")) Then myDiscList.Add(disciplinaStr)
                    End If

                Next

                ' Extra members recorded for the minute are appended after the teachers, ordered
                ' by their Disciplina column. They are added with no de-duplication and no active
                ' check.
                If ActaDireccaoTurma Then
                    dsWorkingProgram = TelsaTraDAL.DAL.DB.Select().From(EquipaPedagogicaActasOutrosElemento.Schema).Where(EquipaPedagogicaActasOutrosElemento.Columns.Fk_EquipaPedagogicaActas).IsEqualTo(IDActa).OrderAsc(EquipaPedagogicaActasOutrosElemento.Columns.Disciplina).ExecuteDataSet()
                Else
                    dsWorkingProgram = TelsaTraDAL.DAL.DB.Select().From(ActasDireccaoCursoOutrosElemento.Schema).Where(ActasDireccaoCursoOutrosElemento.Columns.Fk_ActaDireccaoCurso).IsEqualTo(IDActa).OrderAsc(ActasDireccaoCursoOutrosElemento.Columns.Disciplina).ExecuteDataSet()
                End If

                For Each dw In dsWorkingProgram.Tables(0).Rows
                    ' A missing Disciplina or Professor value is read through DataRows.Try rather
                    ' than by direct indexing.
                    _TableActasFinalAllPages.Rows.Add(DataRows.Try(dw, "Disciplina"), DataRows.Try(dw, "Professor"), "")
                    _TableActasFinalAllPages.AcceptChanges()
                Next

                ' This reads only the Acta text column of the minute whose key is IDActa.
                If ActaDireccaoTurma Then
                    dsWorkingProgram = TelsaTraDAL.DAL.DB.Select(EquipaPedagogicaActa.Columns.Acta).From(EquipaPedagogicaActa.Schema).Where(EquipaPedagogicaActa.Columns.Pk_EquipaPedagogicaActas).IsEqualTo(IDActa).ExecuteDataSet
                Else
                    dsWorkingProgram = TelsaTraDAL.DAL.DB.Select(ActasDireccaoCurso.Columns.Acta).From(ActasDireccaoCurso.Schema).Where(ActasDireccaoCurso.Columns.Pk_ActaDireccaoCurso).IsEqualTo(IDActa).ExecuteDataSet
                End If

                ' The row count is used as the condition, so any nonzero count is True. When the
                ' minute is not found, AssuntosDeliberacoes keeps its empty string.
                If dsWorkingProgram.Tables(0).Rows.Count Then
                    For Each dr In _TableActasFinalAllPages.Rows
                        ' The first column of the first row is copied into every participant row,
                        ' the extra members included.
                        dr("AssuntosDeliberacoes") = CStr(dsWorkingProgram.Tables(0).Rows(0)(0))
                        dr.AcceptChanges()
                    Next
                End If

            End If

            ' Only one of the two tables is populated in a call, and the other is returned by
            ' neither branch.
            If SubReport Then
                Return _tableWorkPoints
            Else
                Return _TableActasFinalAllPages
            End If
        End Function

        ''' <summary>
        ''' One row is produced per module, for each discipline of qualification idHab that also
        ''' appears in the matrix of hab.Fk_Curso, in matrix order. Student name and process number
        ''' are repeated on every row. With comEq True, modules flagged NotaEquivalencia get a
        ''' marker after the grade.
        ''' </summary>
        Function GeraTermosAluno(idHab As Integer, idAluno As Integer, comEq As Boolean) As DataTable

            Dim tabela = New DataTable
            tabela.Columns.Add("NomeAluno", GetType(String))
            tabela.Columns.Add("NumProcesso", GetType(String))
            tabela.Columns.Add("Disciplina", GetType(String))
            tabela.Columns.Add("DesignacaoModulo", GetType(String))
            tabela.Columns.Add("Classificacao", GetType(String))
            tabela.Columns.Add("ClassificacaoFinal", GetType(String))
            tabela.Columns.Add("Data", GetType(String))
            tabela.Columns.Add("NumTermo", GetType(String))
            tabela.Columns.Add("NumModulos", GetType(String))
            tabela.AcceptChanges()

            Dim uS As New UtilService
            Dim a = New IdentAluno(idAluno)
            Dim hab = New HabilitacoesRecorrente(idHab)
            If hab Is Nothing Then
                Return tabela
            End If
            ' These are the qualification's discipline records. Their discipline ids filter the
            ' matrix query, and their own keys filter the module query.
            Dim HabilitacoesDsList = New HabilitacoesRecorrenteDisciplinaCollection().Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente, idHab).Load.GetList
            Dim idsDiscPorTratar = HabilitacoesDsList.Distinct(HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina)
            Dim idsHabDsPorTratar = HabilitacoesDsList.Distinct(HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas)

            ' Disciplines are kept only if they are in the qualification and in its course's
            ' matrix. They are ordered by MatrizCurricular.Ordem, which sets the order of the
            ' output rows.
            Dim tblDiscEnCurso = TelsaTraDAL.DAL.DB.Select(Disciplina.Columns.Pk_Disciplina, Disciplina.Columns.NomeExtenso, MatrizCurricular.Columns.Ordem, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, MatrizCurricular.Columns.Fk_ComponenteFormacao) _
            .From(Disciplina.Schema) _
            .InnerJoin(MatrizCurricular.Fk_DisciplinaColumn, Disciplina.Pk_DisciplinaColumn) _
            .Where(Disciplina.Columns.Pk_Disciplina).In(CType(idsDiscPorTratar, System.Collections.IEnumerable)) _
            .And(MatrizCurricular.Columns.Fk_Curso).IsEqualTo(hab.Fk_Curso) _
            .OrderAsc(MatrizCurricular.OrdemColumn.QualifiedName) _
            .ExecuteDataSet.Tables(0)

            'linhas com informacao do modulo
            Dim modulosDList = TelsaTraDAL.DAL.DB.Select().From(HabilitacoesRecorrenteDisciplinasModulo.Schema).Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).In(CType(idsHabDsPorTratar, System.Collections.IEnumerable)).
                                                                                    ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection)().GetList
            ' indexModulo counts disciplines, not modules, so it becomes NumTermo. The first
            ' discipline with 3 modules yields three rows with NumTermo 1 and NumModulos 3, and
            ' the next discipline starts at 2.
            Dim indexModulo = 1

            For Each dr As DataRow In tblDiscEnCurso.Rows
                Dim disciplinaId = DataRows.Try(dr, Disciplina.Columns.Pk_Disciplina, 0)
                Dim gop = DataRows.Try(dr, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, 0)
                Dim dMNome = DataRows.Try(Of String)(dr, Disciplina.Columns.NomeExtenso, "")
                ' Find takes the first qualification record for the discipline. A matrix row with
                ' no such record produces no output and does not advance indexModulo.
                Dim hrd As HabilitacoesRecorrenteDisciplina = HabilitacoesDsList.Find(Function(k As HabilitacoesRecorrenteDisciplina) k.Fk_Disciplina = disciplinaId)
                If hrd IsNot Nothing Then

                    ' The display name gets a fixed suffix for option groups 21, 24 and 43; any
                    ' other group keeps the plain name.
                    Select Case gop
                        Case 21
                            dMNome += " (Geral 10/11)"
                        Case 24
                            dMNome += " (Esp. 10/11)"
                        Case 43
                            dMNome += " (Esp. 12)"
                    End Select
                    Dim idHabRecDSlist = hrd.Pk_HabilitacoesRecorrenteDisciplinas

                    ' These are the modules of this qualification discipline only; the list size
                    ' goes into NumModulos on each of its rows.
                    Dim modList As List(Of HabilitacoesRecorrenteDisciplinasModulo) = modulosDList.FindAll(Function(k) k.Fk_HabilitacoesRecorrenteDisciplinas = idHabRecDSlist)
                    For Each rM In modList
                        ' The module grade and the discipline's final grade are passed through
                        ' IfZeroReturnVal with "--" as the zero replacement. The final grade
                        ' repeats on every module row of the discipline. The grade date goes
                        ' through IfDefaultDataReturnVal with an empty string as the replacement.
                        tabela.Rows.Add(a.Nome, a.NumeroProcesso, dMNome, "Módulo " & rM.Fk_Modulo, uS.IfZeroReturnVal(CInt(rM.Nota), "--") & If(comEq AndAlso rM.NotaEquivalencia, " (Equi.)", ""), uS.IfZeroReturnVal(CInt(hrd.ClassificacaoFinal), "--"), uS.IfDefaultDataReturnVal(rM.DataNota, ""), indexModulo, modList.Count)
                    Next
                    ' The counter advances whenever a qualification record was found, even when
                    ' modList is empty, so NumTermo can skip a number.
                    indexModulo += 1
                End If
            Next

            Return tabela
        End Function

        ''' <summary>
        ''' Each distinct discipline and option-group pair that has at least one enrolment line
        ''' (LinhaMatricula) in a course with CursoOficial equal to 0 becomes one DTO.
        ''' usaNomeExterno True makes the full name the label.
        ''' </summary>
        Function DaListaDisciplinasEmCursoNaoOficial(Optional ByVal usaNomeExterno As Boolean = False) As List(Of DTODisciplinaParaImpressao)

            Dim disciplinasParaImpressao As List(Of DTODisciplinaParaImpressao) = New List(Of DTODisciplinaParaImpressao)

            ' The DISTINCT text in front of the first column makes the whole four-column select
            ' distinct. A discipline in two option groups therefore yields two rows.
            Dim discSet2 As DataTable = TelsaTraDAL.DAL.DB.Select(
                                                    "DISTINCT " & Disciplina.Columns.Pk_Disciplina,
                                                        MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar,
                                                        Disciplina.Columns.Sigla,
                                                        Disciplina.Columns.NomeExtenso
                                                    ).
                                                    From(OfertaCurricular.Schema).
                                                    InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn,
                                                                OfertaCurricular.Pk_OfertaCurricularColumn).
                                                    InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn,
                                                                OfertaTurno.Pk_OfertaTurnoColumn).
                                                    InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn,
                                                                OfertaCurricular.Fk_MatrizCurricularColumn).
                                                    InnerJoin(Disciplina.Pk_DisciplinaColumn,
                                                                MatrizCurricular.Fk_DisciplinaColumn).
                                                    InnerJoin(Curso.Pk_CursoColumn, MatrizCurricular.Fk_CursoColumn).
                                                    Where(Curso.Columns.CursoOficial).IsEqualTo(0).
                                                    ExecuteDataSet.Tables(0)

            For Each drDisc As DataRow In discSet2.Rows
                Dim _disciplinaId As Integer = CInt(drDisc(Disciplina.Columns.Pk_Disciplina))
                ' A missing option group becomes 0, and that 0 is also used in the DTO key.
                Dim _fkGrupoOpcaoDisciplinar As Integer = DataRows.Try(drDisc, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, 0)
                Dim _siglaDisciplina As String = DataRows.Try(Of String)(drDisc, Disciplina.Columns.Sigla, "")
                Dim _nomeExtensoDisciplina As String = CStr(drDisc(Disciplina.Columns.NomeExtenso))
                ' An empty Sigla falls back to the full name, and usaNomeExterno then forces the
                ' full name in any case.
                If _siglaDisciplina = "" Then _siglaDisciplina = _nomeExtensoDisciplina
                If (usaNomeExterno) Then _siglaDisciplina = _nomeExtensoDisciplina

                ' The key is the discipline id and group id concatenated as text, for example 7
                ' and 3 give "73". The other numeric DTO arguments are passed as 0.
                disciplinasParaImpressao.Add(New DTODisciplinaParaImpressao(CStr(_disciplinaId) & CStr(_fkGrupoOpcaoDisciplinar), _disciplinaId, _fkGrupoOpcaoDisciplinar, 0, 0, _siglaDisciplina, 0))
            Next

            Return disciplinasParaImpressao
        End Function

    End Class

End Namespace
