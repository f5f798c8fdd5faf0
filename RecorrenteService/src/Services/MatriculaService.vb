' Reads and writes school enrolment data: Matricula rows, their LinhaMatricula lines (one per
' subject offer and turno), the EncarregadoEducacao record a Matricula points to, and the
' student's HabilitacoesRecorrente record with its disciplines and modules. Read methods run one
' joined SubSonic query, load IdentAluno and EncarregadoEducacao rows in batches, and assemble
' DTOs such as DTOMatriculaNew row by row. CriaMatriculaNaTurma is the main write path: it
' creates, updates or deletes LinhaMatricula rows from a DTO list. It then keeps the
' HabilitacoesRecorrente disciplines in step through ActualizaOuCriaDisciplinaHabilitacoes, which
' sets module situations through GeraSituacoesMatricula. The class holds no fields, so methods
' share nothing between calls, and each method builds the helper services it needs.
Imports RecorrenteService.DALDTOs
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioMais.Core.Extensions.Collections.Lists
Imports Aggregate = SubSonic.Aggregate
Imports AggregateFunction = SubSonic.AggregateFunction
Imports IdentAluno = GalmelioDal.DALIDENT.IdentAluno
Imports IdentAlunoCollection = GalmelioDal.DALIDENT.IdentAlunoCollection
Imports T_Codigos_Postai = GalmelioDal.DALMISI.T_Codigos_Postai

Namespace Services
''' <summary>
''' Has no fields, so an instance carries no state between calls and can be created per use;
''' CursoServiceNew, UtilService and HabilitacoesServiceNew are created inside the methods that use
''' them.
''' </summary>
Public Class MatriculaService


    ''' <summary>
    ''' Builds one DTOMatriculaNew for each Matricula that has at least one LinhaMatricula in an
    ''' OfertaCurricular of the given turma. A single joined query returns one row per line. The
    ''' method collects the distinct matricula, student and EncarregadoEducacao ids and loads those
    ''' students and EncarregadoEducacao rows with two IN queries. It also loads the students'
    ''' HabilitacoesRecorrente rows for the turma's official course, so their grades can replace the
    ''' line grades. Each matricula is then rebuilt by filtering the joined table on its id.
    ''' </summary>
    Public Function DaMatriculasDaTurma(turma As DTOTurmaNew) As List(Of DTOMatriculaNew)

        ' - obter todas as disciplinas da turma no ano lectivo da mesma
        Dim CursoService As New CursoServiceNew
        Dim utilServ As New UtilService
        Dim idTurma = turma.PK_Turma
        Dim idCurso As Integer = 0

        ' Maps the turma's CodigoInterno to its official course. When none is found, idCurso stays
        ' 0 and the HabilitacoesRecorrente query further down filters on Fk_Curso = 0.
        Dim mmCurso = CursoService.DaCursoOficial(turma.CodigoInterno)
        If mmCurso IsNot Nothing Then
            idCurso = mmCurso.Pk_Curso
        End If

        ' This one result holds every column the DTOs need, one row per LinhaMatricula, with the
        ' Matricula columns repeated on each row of the same enrolment. All joins are inner joins,
        ' so a line is left out when its OfertaTurno, OfertaCurricular, MatrizCurricular or
        ' Disciplina row is absent. No ORDER BY is given, so disciplines inside a matricula come
        ' in the order the database returns.
        Dim ds As DataTable = DB.Select(Matricula.Columns.Pk_Matricula,
                                        Matricula.Columns.Fk_Aluno,
                                        Matricula.Columns.NumeroOrdemTurma,
                                        Matricula.Columns.EncarregadoEducacao,
                                        Matricula.Columns.Presencial,
                                        Disciplina.Columns.Pk_Disciplina,
                                        Disciplina.Columns.NomeExtenso,
                                        MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar,
                                        MatrizCurricular.Columns.Fk_ComponenteFormacao,
                                        MatrizCurricular.OrdemColumn.QualifiedName,
                                        OfertaTurno.Columns.Pk_OfertaTurno,
                                        LinhaMatricula.Columns.Pk_LinhaMatricula,
                                        LinhaMatricula.Columns.ClassificacaoFinal,
                                        LinhaMatricula.Columns.Fk_SituacaoMatricula,
                                        LinhaMatricula.Columns.DataSituacao,
                                        OfertaCurricular.Columns.Fk_Turma,
                                        Matricula.Columns.DataMatricula,
                                        Matricula.Columns.DataInicioContrato).From(Matricula.Schema) _
                                       .InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
                                       .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
                                       .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                                       .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
                                       .InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn) _
                                       .Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(idTurma) _
                                       .ExecuteDataSet _
                                      .Tables(0)


        ' convert nullos
        DataTables.UnNullify(ds)

        ' numeros de mats
        Dim lista = DataTables.Distinct(ds, Matricula.Columns.Pk_Matricula)

        ' obter numeros de alunos
        Dim lAlunos = DataTables.Distinct(ds, Matricula.Columns.Fk_Aluno)

        ' numeros de encedus
        Dim lEncarEdus = DataTables.Distinct(ds, Matricula.Columns.EncarregadoEducacao)

        ' IdentAluno is read through the DB class of the namespace that holds IdentAluno, not the
        ' DB used for the enrolment tables. It therefore cannot be joined into the query above and
        ' is fetched separately with an IN list of the distinct student ids.
        Dim QAlunos = GalmelioDal.DALIDENT.DB.Select().From(IdentAluno.Schema) _
                           .Where(IdentAluno.Columns.Pk_IdentAluno).In(lAlunos)
        ' One query for all students of the turma instead of one per matricula; the loop below
        ' finds each student in this list with Find.
        Dim lAlunosDados = QAlunos.ExecuteAsCollection(Of IdentAlunoCollection).GetList

        Dim QEncEdus = DB.Select().From(EncarregadoEducacao.Schema) _
                                   .Where(EncarregadoEducacao.Columns.Pk_EncarregadoEducacao).In(lEncarEdus)
        ' Same batching for EncarregadoEducacao: an id that matches no row leaves that matricula
        ' with an empty name and id 0 further down.
        Dim lEncaDados = QEncEdus.ExecuteAsCollection(Of EncarregadoEducacaoCollection).GetList

        ' obter as disciplinas das habilitacoes do aluno neste curso
        ' para poder alimentar tb classificacoes
        Dim habilis = DB.Select(HabilitacoesRecorrente.Columns.Pk_HabilitacoesRecorrente,
                                HabilitacoesRecorrente.Columns.Fk_Aluno,
                                HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas,
                                HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina,
                                HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina,
                                HabilitacoesRecorrenteDisciplina.Columns.Fk_Componente,
                                HabilitacoesRecorrenteDisciplina.Columns.ClassificacaoFinal,
                                HabilitacoesRecorrenteDisciplinasModulo.Columns.Pk_HabilitacoesRecorrenteDisciplinasModulos,
                                HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Modulo) _
                  .From(HabilitacoesRecorrente.Schema) _
                  .InnerJoin(HabilitacoesRecorrenteDisciplina.Fk_HabilitacoesRecorrenteColumn, HabilitacoesRecorrente.Pk_HabilitacoesRecorrenteColumn) _
                  .InnerJoin(HabilitacoesRecorrenteDisciplinasModulo.Fk_HabilitacoesRecorrenteDisciplinasColumn, HabilitacoesRecorrenteDisciplina.Pk_HabilitacoesRecorrenteDisciplinasColumn) _
                  .Where(HabilitacoesRecorrente.Columns.Fk_Curso).IsEqualTo(idCurso).And(HabilitacoesRecorrente.Columns.Fk_Aluno).In(lAlunos) _
                  .ExecuteDataSet.Tables(0)


        ' convert nullos
        DataTables.UnNullify(habilis)

        ' agora fazer objectos
        Dim retorno As New List(Of DTOMatriculaNew)
        ' lista holds each Pk_Matricula once, in the order DataTables.Distinct yields them, so the
        ' result list follows that order. The HabilitacoesRecorrente table loaded just above joins
        ' down to module level, so it holds one row per module of each discipline of each student.
        For Each idmat In lista

            ' DataTable.Select with a filter string built from the id returns every line row of
            ' this matricula. The enrolment-level fields are read from the first row because they
            ' are identical on all of them.
            Dim dtMatricula = ds.Select(Matricula.Columns.Pk_Matricula & " = " & idmat)

            ' The ids in lista come from ds itself, so a match is expected; the guard keeps
            ' dtMatricula(0) from being read on an empty array.
            If dtMatricula.Length = 0 Then
                Continue For
            End If

            ' matriculas
            ' objectos auxiliares
            Dim idAluno As Integer = dtMatricula(0).Item(Matricula.Columns.Fk_Aluno)
            ' These direct Item reads convert without a default, so they depend on the
            ' DataTables.UnNullify call made on ds after the query.
            Dim numOrdem = CInt(dtMatricula(0).Item(Matricula.Columns.NumeroOrdemTurma))
            Dim idEE As Integer = dtMatricula(0).Item(Matricula.Columns.EncarregadoEducacao)
            ' Presencial is read with DataRows.Try and falls back to False.
            Dim presencial As Boolean = DataRows.Try(Of Boolean)(dtMatricula(0), Matricula.Columns.Presencial, False)
            Dim idTurmaM As Integer = dtMatricula(0).Item(OfertaCurricular.Columns.Fk_Turma)
            ' IsDate rejects null or non-date values, which become 1/1/1900. This class uses that
            ' date as its no-date value, as DaDadosEncarregadoEducacao and
            ' GravaDadosMatriculaEncEdu also show.
            Dim dataMat = If(IsDate(dtMatricula(0).Item(Matricula.Columns.DataMatricula)),
                                    CDate(dtMatricula(0).Item(Matricula.Columns.DataMatricula)), #1/1/1900#)
            Dim dataInicioContrato = If(IsDate(dtMatricula(0).Item(Matricula.Columns.DataInicioContrato)),
                                    CDate(dtMatricula(0).Item(Matricula.Columns.DataInicioContrato)), #1/1/1900#)

            ' dados do aluno
            Dim aluno = lAlunosDados.Find(Function(x) x.Pk_IdentAluno = idAluno)
            ' A matricula whose student is not in lAlunosDados is dropped from the result rather
            ' than returned with blank student data.
            If aluno Is Nothing Then
                Continue For
            End If

            ' dados do EE
            Dim mmEE = lEncaDados.Find(Function(x) x.Pk_EncarregadoEducacao = idEE)
            ' A missing EncarregadoEducacao gives an empty name and id 0. The id is taken from the
            ' loaded row, not from idEE, so an id with no matching row is reported as 0.
            Dim nomeEE = If(mmEE Is Nothing, "", mmEE.Nome)
            Dim idEEdados = If(mmEE Is Nothing, 0, mmEE.Pk_EncarregadoEducacao)

            ' calculou a idade
            Dim idade = utilServ.CalculaIdade(aluno.Nascimento, Now.Date)

            ' vou tb obter as habilitacoes deste aluno
            Dim hAluno = habilis.Select(HabilitacoesRecorrente.Columns.Fk_Aluno & " = " & idAluno)
            If hAluno.Length > 0 Then
                Dim idHabilitacoes = DataRows.Try(hAluno(0), HabilitacoesRecorrente.Columns.Pk_HabilitacoesRecorrente, 0)
            End If

            ' agora obter as disciplinas/linhas nesta matricula
            Dim disciplinas As New List(Of DTODisciplinasMatriculaNew)
            ' Each row of dtMatricula is one LinhaMatricula of this enrolment and becomes one
            ' DTODisciplinasMatriculaNew.
            For Each dRow In dtMatricula
                Dim idDisc As Integer = dRow(Disciplina.Columns.Pk_Disciplina)
                Dim nomeDisc As String = dRow(Disciplina.Columns.NomeExtenso)
                Dim idGrupoOpcao As Integer = dRow(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar)
                Dim ordem As Integer = dRow(MatrizCurricular.Columns.Ordem)
                Dim idOfertaTurno As Integer = dRow(OfertaTurno.Columns.Pk_OfertaTurno)
                Dim idLinhaMatricula As Integer = dRow(LinhaMatricula.Columns.Pk_LinhaMatricula)
                ' Starts as the grade stored on the line; the habilitacoes lookup below may
                ' replace it.
                Dim classiFinal As Integer = dRow(LinhaMatricula.Columns.ClassificacaoFinal)
                Dim idSituacao As Integer = dRow(LinhaMatricula.Columns.Fk_SituacaoMatricula)
                Dim dataSituacao = If(IsDate(dRow(LinhaMatricula.Columns.DataSituacao)),
                                    CDate(dRow(LinhaMatricula.Columns.DataSituacao)), #1/1/1900#)
                Dim idComponente As Integer = dRow(MatrizCurricular.Columns.Fk_ComponenteFormacao)

                ' vamos aproveitar e tb tratar da classificacao
                Dim filtro = From row As DataRow In hAluno _
                             Where DataRows.Try(row, HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina, 0) = idDisc _
                                   And DataRows.Try(row, HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina, 0) _
                                        = idGrupoOpcao
                ' hAluno holds one row per module, so several rows can match the same discipline
                ' and grupo. ClassificacaoFinal belongs to the HabilitacoesRecorrenteDisciplina
                ' and is the same on all of them, so the first row is taken. Example: line grade 0
                ' with habilitacoes grade 14 gives 14 in the DTO; the habilitacoes value wins even
                ' when it is lower than the line's.
                If filtro.Count > 0 Then
                    classiFinal = filtro(0).Item(HabilitacoesRecorrenteDisciplina.Columns.ClassificacaoFinal)
                End If

                ' Argument order matters: discipline, grupo, line id, OfertaTurno id, situation,
                ' situation date, grade, name, Ordem, componente.
                disciplinas.Add(New DTODisciplinasMatriculaNew(idDisc, idGrupoOpcao, idLinhaMatricula, idOfertaTurno,
                                                               idSituacao, dataSituacao,
                                                               classiFinal, nomeDisc, ordem, idComponente))

            Next

            ' temos tudo -> ir buscar detatlhe duma matricula
            Dim nMatric As New DTOMatriculaNew(idmat, idAluno, aluno.Nome, numOrdem,
                                               presencial, idade, aluno.NumeroProcesso, nomeEE, idEEdados, idTurmaM, disciplinas,
                                               dataMat, dataInicioContrato)
            retorno.Add(nMatric)

        Next

        ' An empty list comes back when the turma has no lines that pass the joins.
        Return retorno

    End Function

    ''' <summary>
    ''' Writes a Log entry, then deletes the Matricula by PK_Matricula and each LinhaMatricula whose
    ''' id is listed in matric.ListaDisciplinasMatricula. Lines of the enrolment that are missing
    ''' from that list are not deleted here. The log description carries only the user name, not
    ''' which matricula was removed.
    ''' </summary>
    Public Sub ApagaMatricula(matric As DTOMatriculaNew, utilizador As String)

        ' log
        Dim nLog As New Log With {.Assuntos = "Matricula Apagada", .Descricao = "Matricula apagada por " & utilizador}
        ' Saved before the deletes, so the entry is already written if a later delete fails.
        nLog.Save()

        Matricula.Delete(matric.PK_Matricula)

        ' linhas
        For Each linha In matric.ListaDisciplinasMatricula
            ' FK_LinhaMatricula on the DTO holds the LinhaMatricula primary key, as
            ' CriaMatriculaNaTurma sets it after each line is saved.
            LinhaMatricula.Delete(linha.FK_LinhaMatricula)
        Next

    End Sub

    ''' <summary>
    ''' Makes sure the Matricula points at an EncarregadoEducacao and returns that id. A non-zero id
    ''' already on the Matricula is returned untouched. Otherwise a new EncarregadoEducacao row is
    ''' created by copying, in order of preference, one found on another of the student's matriculas
    ''' in the same AnoLectivo, one from an earlier AnoLectivo, or the student's own IdentAluno
    ''' data. The new row is saved, linked to the Matricula, and its id returned. An existing record
    ''' is copied, not shared, so later edits to one leave the other alone.
    ''' </summary>
    Public Function TentaCriarEE(idMatricula As Integer, anoLetivo As Integer) As Integer

        Dim MatriculaSel As New Matricula(idMatricula)
        Dim dadosAluno As New IdentAluno(MatriculaSel.Fk_Aluno)

        ' ver se o ee  existe no sitio da matricula
        If MatriculaSel.EncarregadoEducacao <> 0 Then
            ' No lookups or writes happen when the Matricula already has a link.
            Return MatriculaSel.EncarregadoEducacao
        End If

        ' obter o ee mais recente
        Dim dtEEdoAno As DataTable = SQL.Q(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente,
                                           "SELECT DISTINCT " & Matricula.Columns.EncarregadoEducacao & " FROM M_Matricula" _
                                           & " JOIN M_LinhaMatricula ON pk_matricula = fk_matricula JOIN m_ofertaturno ON fk_ofertaturno = pk_ofertaturno" _
                                           & " JOIN m_ofertacurricular ON fk_ofertacurricular = pk_ofertacurricular JOIN m_turma ON fk_turma = pk_turma WHERE" _
                                           & " FK_Aluno = @matriculaaluno" _
                                           & " AND AnoLectivo = @anoletivo" _
                                           & " AND ISNULL(" & Matricula.Columns.EncarregadoEducacao & ", 0) <> 0",
                                           SQL.Parameter(Of Integer)("@matriculaaluno", MatriculaSel.Fk_Aluno),
                                           SQL.Parameter(Of Integer)("@anoletivo", anoLetivo))
        ' Both lookups run before either result is used; they differ only in AnoLectivo = versus
        ' <. The joins down to m_turma reach AnoLectivo, and the ISNULL(...,0) <> 0 filter drops
        ' matriculas without a link. That filter also excludes this Matricula, whose id is 0 at
        ' this point. SELECT DISTINCT has no ORDER BY, so when several ids qualify, FirstCell
        ' takes whichever row the database returns first.
        Dim dtAntEEdo As DataTable = SQL.Q(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente,
                                           "SELECT DISTINCT " & Matricula.Columns.EncarregadoEducacao & " FROM M_Matricula" _
                                           & " JOIN M_LinhaMatricula ON pk_matricula = fk_matricula JOIN m_ofertaturno ON fk_ofertaturno = pk_ofertaturno" _
                                           & " JOIN m_ofertacurricular ON fk_ofertacurricular = pk_ofertacurricular JOIN m_turma ON fk_turma = pk_turma WHERE" _
                                           & " FK_Aluno = @matriculaaluno" _
                                           & " AND AnoLectivo < @anoletivo" _
                                           & " AND ISNULL(" & Matricula.Columns.EncarregadoEducacao & ", 0) <> 0",
                                           SQL.Parameter(Of Integer)("@matriculaaluno", MatriculaSel.Fk_Aluno),
                                           SQL.Parameter(Of Integer)("@anoletivo", anoLetivo))

        ' ha EE em matricula no ano lectivo
        If dtEEdoAno.Rows.Count > 0 Then
            ' duplicar o ee
            Dim idEEdoAno As Integer = DataTables.FirstCell(Of Integer)(dtEEdoAno, 0)
            ' The source row is loaded by id and its fields copied one by one into a new record.
            ' This method does not copy EmailInstitucional, DataNascimento, Sexo, IdTipoDoc or
            ' DocIdent, while CriaMatriculaNaTurma copies them as well.
            Dim EEdoAno As New EncarregadoEducacao(idEEdoAno)

            Dim NEncEdu As New EncarregadoEducacao

            NEncEdu.Email = EEdoAno.Email
            NEncEdu.Fax = EEdoAno.Fax
            NEncEdu.Fk_CodigoPostal = EEdoAno.Fk_CodigoPostal
            NEncEdu.Fk_Concelho = EEdoAno.Fk_Concelho
            NEncEdu.Fk_Distrito = EEdoAno.Fk_Distrito
            NEncEdu.Fk_FormacaoProfissional = EEdoAno.Fk_FormacaoProfissional
            NEncEdu.Fk_Freguesia = EEdoAno.Fk_Freguesia
            NEncEdu.Fk_Nacionalidade = EEdoAno.Fk_Nacionalidade
            NEncEdu.Fk_Naturalidade = EEdoAno.Fk_Naturalidade
            NEncEdu.Fk_Profissao = EEdoAno.Fk_Profissao
            NEncEdu.Fk_SituacaoEmprego = EEdoAno.Fk_SituacaoEmprego
            NEncEdu.Nif = EEdoAno.Nif
            NEncEdu.Nome = EEdoAno.Nome
            NEncEdu.Residencia = EEdoAno.Residencia
            NEncEdu.Telefone = EEdoAno.Telefone
            NEncEdu.Telemovel = EEdoAno.Telemovel
            NEncEdu.Tipo = EEdoAno.Tipo
            ' Saving first gives the new row its Pk_EncarregadoEducacao, which must exist before
            ' the Matricula can point at it.
            NEncEdu.Save()

            Dim nomeEE As String = NEncEdu.Nome

            ' Link and persist. Without this Save the Matricula keeps 0, and the next call would
            ' create another copy.
            MatriculaSel.EncarregadoEducacao = NEncEdu.Pk_EncarregadoEducacao
            MatriculaSel.Save()

            Return NEncEdu.Pk_EncarregadoEducacao

            ' caso nao ha EE no ano letivo mas ha anteriormente
        ElseIf dtAntEEdo.Rows.Count > 0 Then

            ' duplicar o ee
            Dim idEEdoAno As Integer = DataTables.FirstCell(Of Integer)(dtAntEEdo, 0)
            ' Same copy as the branch above, using the id found in an earlier AnoLectivo.
            Dim EEdoAno As New EncarregadoEducacao(idEEdoAno)

            Dim NEncEdu As New EncarregadoEducacao
            NEncEdu.Email = EEdoAno.Email
            NEncEdu.Fax = EEdoAno.Fax
            NEncEdu.Fk_CodigoPostal = EEdoAno.Fk_CodigoPostal
            NEncEdu.Fk_Concelho = EEdoAno.Fk_Concelho
            NEncEdu.Fk_Distrito = EEdoAno.Fk_Distrito
            NEncEdu.Fk_FormacaoProfissional = EEdoAno.Fk_FormacaoProfissional
            NEncEdu.Fk_Freguesia = EEdoAno.Fk_Freguesia
            NEncEdu.Fk_Nacionalidade = EEdoAno.Fk_Nacionalidade
            NEncEdu.Fk_Naturalidade = EEdoAno.Fk_Naturalidade
            NEncEdu.Fk_Profissao = EEdoAno.Fk_Profissao
            NEncEdu.Fk_SituacaoEmprego = EEdoAno.Fk_SituacaoEmprego
            NEncEdu.Nif = EEdoAno.Nif
            NEncEdu.Nome = EEdoAno.Nome
            NEncEdu.Residencia = EEdoAno.Residencia
            NEncEdu.Telefone = EEdoAno.Telefone
            NEncEdu.Telemovel = EEdoAno.Telemovel
            NEncEdu.Tipo = EEdoAno.Tipo
            NEncEdu.Save()

            Dim nomeEE As String = NEncEdu.Nome

            MatriculaSel.EncarregadoEducacao = NEncEdu.Pk_EncarregadoEducacao
            MatriculaSel.Save()

            Return NEncEdu.Pk_EncarregadoEducacao

        Else
            ' nao ha EE em matricula nenhuma
            ' copiar dados do EE do aluno
            Dim NEncEdu As New EncarregadoEducacao

            ' Fallback when no other matricula of the student has a link: the record is built from
            ' the student's IdentAluno fields.
            NEncEdu.Email = dadosAluno.Email
            NEncEdu.Fax = dadosAluno.Fax
            NEncEdu.Fk_CodigoPostal = dadosAluno.Id_Codigo_Postal
            Dim util As New UtilService
            Dim idFreguesia = util.DaCodFreguesia(dadosAluno.Id_Freguesia_Residencia)
            ' DaCodFreguesia returns a code string, empty when nothing is found, in which case
            ' Fk_Concelho and Fk_Distrito are not set. Otherwise its first four characters look up
            ' the concelho and its first two the distrito; for example, code 123456 gives 1234 and
            ' 12.
            If idFreguesia <> "" Then
                Dim strConc = Mid(idFreguesia, 1, 4) ' o concelho tem que ter mais 1 digito !!!!! lol
                Dim strDist = Mid(idFreguesia, 1, 2)
                NEncEdu.Fk_Concelho = util.DaIDConcelho(strConc)
                NEncEdu.Fk_Distrito = util.DaIDDistrito(strDist)
            End If
            ' These zeros differ from the 13, 9998 and 8 that CriaMatriculaNaTurma writes into the
            ' same three fields in its fallback branch.
            NEncEdu.Fk_FormacaoProfissional = 0 ' adquirir depois
            NEncEdu.Fk_Freguesia = dadosAluno.Id_Freguesia_Residencia
            NEncEdu.Fk_Nacionalidade = dadosAluno.Id_Nacionalidade
            ' Takes Id_Naturalidade, whereas the fallback in CriaMatriculaNaTurma takes
            ' Id_NaturalidadePais.
            NEncEdu.Fk_Naturalidade = dadosAluno.Id_Naturalidade
            NEncEdu.Fk_Profissao = 0 ' ja garantido que profissao existe !!!!
            NEncEdu.Fk_SituacaoEmprego = 0 ' qual a situacao de emprego ??
            NEncEdu.Nif = dadosAluno.NFiscal
            NEncEdu.Nome = dadosAluno.Nome
            NEncEdu.Residencia = dadosAluno.Residencia
            NEncEdu.Telefone = dadosAluno.TELEFONE1
            NEncEdu.Telemovel = dadosAluno.Telemovel
            NEncEdu.Tipo = 9 ' correspondente a Outro

            ' Saved before the link below so that Pk_EncarregadoEducacao is available.
            NEncEdu.Save()

            Dim nomeEE As String = NEncEdu.Nome

            ' actualizar Matricula
            MatriculaSel.EncarregadoEducacao = NEncEdu.Pk_EncarregadoEducacao
            MatriculaSel.Save()

            Return NEncEdu.Pk_EncarregadoEducacao
        End If ' fim do se ha ou nao ha EE

    End Function


    ''' <summary>
    ''' Creates a new Matricula when matricula is Nothing; otherwise reconciles an existing one with
    ''' the disciplinas list. Both paths persist only entries whose FK_Situacao is 6 or 7, and
    ''' mirror each persisted entry into the student's HabilitacoesRecorrente through
    ''' ActualizaOuCriaDisciplinaHabilitacoes. The new path also creates a copied or derived
    ''' EncarregadoEducacao and returns a fresh DTO. The update path creates, updates or deletes
    ''' lines, mutates matricula.ListaDisciplinasMatricula and the items of disciplinas in place,
    ''' and returns the same matricula object.
    ''' </summary>
    Public Function CriaMatriculaNaTurma(turma As DTOTurmaNew,
                                         pkAluno As Integer,
                                         disciplinas As List(Of DTODisciplinasMatriculaNew),
                                         matricula As DTOMatriculaNew,
                                         nomeUtilizador As String) As DTOMatriculaNew

        Dim utilServ As New UtilService

        Dim cursoHab As Integer = 0
        ' Loads all HabilitacoesRecorrente records of the student, whatever their course.
        Dim colHabs = New HabilitacoesRecorrenteCollection().Where(
                                  HabilitacoesRecorrente.Columns.Fk_Aluno, pkAluno).Load


        ' caso nao haja ou nao exista habilitacao para o curso, cria logo
        Dim idHab As Integer = 0

        ' Runs only when the student has no HabilitacoesRecorrente record at all. When one or more
        ' exist, the first one loaded is used below, whatever course it belongs to.
        If colHabs.Count = 0 Then
            ' criar habilitacoa
            ' obter curso
            Dim cCurso = New Curso(turma.FK_Curso)
            ' Looks for the official course (CursoOficial <> 0) that shares the turma course's
            ' CodigoInterno; FirstOrDefault keeps the first when several qualify.
            Dim mmOperCurso = (From row In DB.Select().From(Curso.Schema) _
                                                .Where(Curso.Columns.CodigoInterno).IsEqualTo(cCurso.CodigoInterno) _
                                                .And(Curso.Columns.CursoOficial).IsNotEqualTo(0) _
                                                .ExecuteAsCollection(Of CursoCollection)).FirstOrDefault()

            ' With no official course, cursoHab and idHab stay 0 and no habilitacoes record is
            ' created here.
            If mmOperCurso IsNot Nothing Then
                cursoHab = mmOperCurso.Pk_Curso

                ' The new record is seeded only with the entries whose situation is 6 or 7, the
                ' same filter applied to the lines below.
                Dim HServ As New HabilitacoesServiceNew

                ' reconstituir disciplinas concluidas 
                idHab = HServ.CriaCurriculoNasHabilitacoesComListaDisciplinas(mmOperCurso.Pk_Curso, pkAluno,
                                                                              disciplinas.FindAll(Function(x) IsIn(x.FK_Situacao, 6, 7)))
            End If

        Else
            ' Here cursoHab is the turma's own FK_Curso, not an official course as in the branch
            ' above. It is later passed as idCurso to ActualizaOuCriaDisciplinaHabilitacoes, where
            ' it sizes new module sets.
            cursoHab = turma.FK_Curso
            idHab = colHabs.First.Pk_HabilitacoesRecorrente
        End If

        ' obter disciplinas habilitacoes
        Dim colDiscsHabs = DB.Select().From(HabilitacoesRecorrenteDisciplina.Schema) _
                                       .InnerJoin(HabilitacoesRecorrente.Pk_HabilitacoesRecorrenteColumn, HabilitacoesRecorrenteDisciplina.Fk_HabilitacoesRecorrenteColumn) _
                                       .Where(HabilitacoesRecorrente.Columns.Fk_Aluno).IsEqualTo(pkAluno) _
                                       .ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinaCollection).GetList

        ' tb obter ID do aluno para facilitar
        Dim dadosAluno As New IdentAluno(pkAluno)

        ' caso nova matricula
        If matricula Is Nothing Then
            ' New-enrolment path. The defaults below set the flag and text columns to False, 0 or
            ' empty text, DataMatricula to today, and Presencial and ExportarAlunoMISI to True.
            ' EncarregadoEducacao starts at 0 and is filled after the lines are written.
            Dim neoMat As New TelsaTraDAL.DAL.Matricula()
            neoMat.Fk_Aluno = pkAluno
            ' NumeroOrdemTurma starts as the student's NumeroProcesso; OrdenaAlfabeticamente can
            ' later renumber it from 1 upward.
            neoMat.NumeroOrdemTurma = dadosAluno.NumeroProcesso
            neoMat.EncarregadoEducacao = 0
            neoMat.Observacoes = ""
            neoMat.AutorizaSairLivre = False
            neoMat.AutorizaSairAlmoco = False
            neoMat.AutorizaSairTempo = False
            neoMat.TrabalhadorEstudante = False
            neoMat.UsaTransporte = False
            neoMat.Fk_ContratoME = 6 ' nao existe
            neoMat.Zona = 0 ' nao existe
            neoMat.TemComputador = False
            neoMat.TemInternet = False
            neoMat.HorasApoio = 0
            neoMat.AbandonouApoio = False
            neoMat.ActividadeOrientacao = False
            neoMat.HorasActividade = 0
            neoMat.DataInicioContratoHasValue = False
            neoMat.EscalaoEIniciativas = ""
            neoMat.IDRegime_Patrocinio = 0
            neoMat.EscolaEnsinoRegular_Patrocinio = ""
            neoMat.Grau_Patrocinio = ""
            neoMat.Capitacao_Desenvolvimento = 0
            neoMat.Encaminhamento_Cooperacao = ""
            neoMat.Inicio_CooperacaoHasValue = False
            neoMat.Validade_CooperacaoHasValue = False
            neoMat.Despacho50_2005 = 0
            neoMat.EscalaoAbonoFamilia = 0
            neoMat.MatriculaActiva = False
            neoMat.AlunoComNEE = False
            neoMat.DataMatricula = Now.Date
            neoMat.Presencial = True
            neoMat.ExportarAlunoMISI = True

            ' Saved before the lines so that neoMat.Pk_Matricula exists for their foreign key.
            neoMat.Save()

            ' linhas <- disciplinas com flag
            For Each linha In disciplinas

                ' contrariar ausencia
                If IsIn(linha.FK_Situacao, 6, 7) Then

                    ' Entries with any other situation are not written as lines for a new
                    ' enrolment. They still stay in the disciplinas list returned in the DTO, with
                    ' FK_LinhaMatricula unchanged.
                    Dim idDisciplina = linha.PK_Disciplina
                    Dim idGrupo = linha.FK_GrupoOpcaoDisciplinar

                    ' obter hab disc
                    Dim hDisc = colDiscsHabs.Find(Function(x) _
                                                              x.Fk_Disciplina = idDisciplina _
                                                          And x.Fk_GrupoOpcaoDisciplina = idGrupo)

                    ' The OfertaTurno is loaded by id; after the line is saved, its key and the
                    ' new line id are written back to the DTO item.
                    Dim neoLinha As New LinhaMatricula()
                    Dim regtOfert As New OfertaTurno(linha.FK_OfertaTurno)
                    neoLinha.Fk_Matricula = neoMat.Pk_Matricula
                    neoLinha.Fk_OfertaTurno = linha.FK_OfertaTurno
                    neoLinha.Fk_SituacaoMatricula = linha.FK_Situacao
                    neoLinha.DataSituacaoHasValue = False
                    neoLinha.ClassificacaoFinal = linha.ClassificacaoFinal
                    neoLinha.Save()

                    ' Writes into the caller's DTO item, so the list passed in carries the new ids
                    ' afterwards.
                    linha.FK_LinhaMatricula = neoLinha.Pk_LinhaMatricula
                    linha.FK_OfertaTurno = regtOfert.Pk_OfertaTurno

                    ' When the student already has HabilitacoesRecorrenteDisciplina rows, the
                    ' parent of the first one replaces idHab. colDiscsHabs was loaded before this
                    ' loop, so disciplines created inside the loop do not change it and are not
                    ' found as hDisc by later iterations.
                    idHab = If(colDiscsHabs.Count > 0, colDiscsHabs(0).Fk_HabilitacoesRecorrente, idHab)

                    ' With no habilitacoes record at all (idHab 0), the line is still saved but
                    ' nothing is mirrored.
                    If idHab <> 0 Then
                        ActualizaOuCriaDisciplinaHabilitacoes(hDisc, idHab, idDisciplina, idGrupo, linha.FK_Componente,
                                                              CInt(linha.ClassificacaoFinal), linha.NomeDisciplina,
                                                              linha.FK_Situacao, turma.FK_Ano, cursoHab)
                    End If

                End If ' fim do contrariar ausencia


            Next

            ' ir buscar todas as matriculas ao aluno e obter o ultimo EE
            Dim ultEEmat As DataTable = SQL.Q(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente,
                                              "SELECT DISTINCT " & TelsaTraDAL.DAL.Matricula.Columns.EncarregadoEducacao & " FROM M_Matricula" _
                                              & " JOIN M_LinhaMatricula ON pk_matricula = fk_matricula JOIN m_ofertaturno ON fk_ofertaturno = pk_ofertaturno" _
                                              & " JOIN m_ofertacurricular ON fk_ofertacurricular = pk_ofertacurricular JOIN m_turma ON fk_turma = pk_turma WHERE" _
                                              & " FK_Aluno = @identaluno" _
                                              & " AND AnoLectivo = @turmaano" _
                                              & " AND ISNULL(" & TelsaTraDAL.DAL.Matricula.Columns.EncarregadoEducacao & ", 0) <> 0",
                                              SQL.Parameter(Of Integer)("turmaano", turma.AnoLetivo),
                                              SQL.Parameter(Of Integer)("identaluno", dadosAluno.Pk_IdentAluno))
            ' Lookup for earlier years; both queries run before the branch chooses. The new
            ' Matricula was saved with EncarregadoEducacao 0, so the ISNULL filter keeps it out of
            ' both results.
            Dim ultEEannterior As DataTable = SQL.Q(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente,
                                                    "SELECT DISTINCT " & TelsaTraDAL.DAL.Matricula.Columns.EncarregadoEducacao & " FROM M_Matricula" _
                                                    & " JOIN M_LinhaMatricula ON pk_matricula = fk_matricula JOIN m_ofertaturno ON fk_ofertaturno = pk_ofertaturno" _
                                                    & " JOIN m_ofertacurricular ON fk_ofertacurricular = pk_ofertacurricular JOIN m_turma ON fk_turma = pk_turma WHERE" _
                                                    & " FK_Aluno = @identaluno" _
                                                    & " AND AnoLectivo < @turmaano" _
                                                    & " AND ISNULL(" & TelsaTraDAL.DAL.Matricula.Columns.EncarregadoEducacao & ", 0) <> 0",
                                                    SQL.Parameter(Of Integer)("turmaano", turma.AnoLetivo),
                                                    SQL.Parameter(Of Integer)("identaluno", dadosAluno.Pk_IdentAluno))
            Dim mmNomeEE As String = ""
            Dim idEE As Integer = 0
            ' caso haja ee
            If ultEEmat.Rows.Count > 0 Then
                ' Same-year link found: its row is copied into a new EncarregadoEducacao,
                ' including EmailInstitucional, DataNascimento, Sexo, IdTipoDoc and DocIdent.
                idEE = DataTables.FirstCell(Of Integer)(ultEEmat, 0)
                Dim ultEE As New EncarregadoEducacao(idEE)
                ' duplicar dados
                Dim neoEE As New EncarregadoEducacao
                neoEE.Email = ultEE.Email
                neoEE.EmailInstitucional = ultEE.EmailInstitucional
                neoEE.Fax = ultEE.Fax
                neoEE.Fk_CodigoPostal = ultEE.Fk_CodigoPostal
                neoEE.Fk_Concelho = ultEE.Fk_Concelho
                neoEE.Fk_Distrito = ultEE.Fk_Distrito
                neoEE.Fk_FormacaoProfissional = ultEE.Fk_FormacaoProfissional
                neoEE.Fk_Freguesia = ultEE.Fk_Freguesia
                neoEE.Fk_Nacionalidade = ultEE.Fk_Nacionalidade
                neoEE.Fk_Naturalidade = ultEE.Fk_Naturalidade
                neoEE.Fk_Profissao = ultEE.Fk_Profissao
                neoEE.Fk_SituacaoEmprego = ultEE.Fk_SituacaoEmprego
                neoEE.Nif = ultEE.Nif
                neoEE.Nome = ultEE.Nome
                neoEE.Residencia = ultEE.Residencia
                neoEE.Telefone = ultEE.Telefone
                neoEE.Telemovel = ultEE.Telemovel
                neoEE.Tipo = ultEE.Tipo
                neoEE.DataNascimento = ultEE.DataNascimento
                neoEE.Sexo = ultEE.Sexo
                neoEE.IdTipoDoc = ultEE.IdTipoDoc
                neoEE.DocIdent = ultEE.DocIdent
                neoEE.Save()
                mmNomeEE = neoEE.Nome

                ' imprimir a matricula
                neoMat.EncarregadoEducacao = neoEE.Pk_EncarregadoEducacao
                ' Second Save of the Matricula, now with the link; the first Save ran before the
                ' lines.
                neoMat.Save()

                ' caso seja o primeiro ano do aluno e nao haja ainda um ano anterior
            ElseIf ultEEannterior.Rows.Count > 0 Then
                ' Same copy, taken from a matricula of an earlier AnoLectivo.
                idEE = DataTables.FirstCell(Of Integer)(ultEEannterior, 0)
                Dim ultEE As New EncarregadoEducacao(idEE)
                ' duplicar dados
                Dim neoEE As New EncarregadoEducacao
                neoEE.Email = ultEE.Email
                neoEE.EmailInstitucional = ultEE.EmailInstitucional
                neoEE.Fax = ultEE.Fax
                neoEE.Fk_CodigoPostal = ultEE.Fk_CodigoPostal
                neoEE.Fk_Concelho = ultEE.Fk_Concelho
                neoEE.Fk_Distrito = ultEE.Fk_Distrito
                neoEE.Fk_FormacaoProfissional = ultEE.Fk_FormacaoProfissional
                neoEE.Fk_Freguesia = ultEE.Fk_Freguesia
                neoEE.Fk_Nacionalidade = ultEE.Fk_Nacionalidade
                neoEE.Fk_Naturalidade = ultEE.Fk_Naturalidade
                neoEE.Fk_Profissao = ultEE.Fk_Profissao
                neoEE.Fk_SituacaoEmprego = ultEE.Fk_SituacaoEmprego
                neoEE.Nif = ultEE.Nif
                neoEE.Nome = ultEE.Nome
                neoEE.Residencia = ultEE.Residencia
                neoEE.Telefone = ultEE.Telefone
                neoEE.Telemovel = ultEE.Telemovel
                neoEE.Tipo = ultEE.Tipo
                neoEE.DataNascimento = ultEE.DataNascimento
                neoEE.Sexo = ultEE.Sexo
                neoEE.IdTipoDoc = ultEE.IdTipoDoc
                neoEE.DocIdent = ultEE.DocIdent
                neoEE.Save()
                mmNomeEE = neoEE.Nome

                ' imprimir a matricula
                neoMat.EncarregadoEducacao = neoEE.Pk_EncarregadoEducacao
                neoMat.Save()

            Else
                ' copia Dados do aluno
                Dim neoEE As New EncarregadoEducacao
                ' No linked record in any year, so the fields come from IdentAluno, with
                ' Fk_Concelho and Fk_Distrito derived from the freguesia code as in TentaCriarEE.
                neoEE.Email = dadosAluno.Email
                neoEE.EmailInstitucional = dadosAluno.EmailInstitucional
                neoEE.Fax = dadosAluno.Fax
                neoEE.Fk_CodigoPostal = dadosAluno.Id_Codigo_Postal
                Dim util As New UtilService
                Dim idFreguesia = util.DaCodFreguesia(dadosAluno.Id_Freguesia_Residencia)
                If idFreguesia <> "" Then
                    Dim strConc = Mid(idFreguesia, 1, 4) ' o concelho tem que ter mais 1 digito !!!!! lol
                    Dim strDist = Mid(idFreguesia, 1, 2)
                    neoEE.Fk_Concelho = util.DaIDConcelho(strConc)
                    neoEE.Fk_Distrito = util.DaIDDistrito(strDist)
                End If
                neoEE.Fk_FormacaoProfissional = 13 ' adquirir depois
                neoEE.Fk_Freguesia = dadosAluno.Id_Freguesia_Residencia
                neoEE.Fk_Nacionalidade = dadosAluno.Id_Nacionalidade
                ' Uses Id_NaturalidadePais, unlike TentaCriarEE, which uses Id_Naturalidade for
                ' the same field.
                neoEE.Fk_Naturalidade = dadosAluno.Id_NaturalidadePais
                neoEE.Fk_Profissao = 9998 ' ja garantido que profissao existe !!!!
                neoEE.Fk_SituacaoEmprego = 8 ' qual a situacao de emprego ??
                neoEE.Nif = dadosAluno.NFiscal
                neoEE.Nome = dadosAluno.Nome
                neoEE.Residencia = dadosAluno.Residencia
                neoEE.Telefone = dadosAluno.TELEFONE1
                neoEE.Telemovel = dadosAluno.Telemovel
                neoEE.Tipo = 9 ' correspondente a Outro
                neoEE.DataNascimento = dadosAluno.Nascimento
                neoEE.Sexo = dadosAluno.Sexo
                neoEE.IdTipoDoc = dadosAluno.Id_TipoDocIdent
                neoEE.DocIdent = dadosAluno.OutroDocIdent
                neoEE.Save()
                mmNomeEE = neoEE.Nome

                ' imprimir a matricula
                neoMat.EncarregadoEducacao = neoEE.Pk_EncarregadoEducacao
                neoMat.Save()

            End If


            ' Built from the saved Matricula plus the student data. disciplinas is the caller's
            ' list, including entries that were not saved as lines.
            Return New DTOMatriculaNew(neoMat.Pk_Matricula, neoMat.Fk_Aluno, dadosAluno.Nome, neoMat.NumeroOrdemTurma,
                                       neoMat.Presencial, utilServ.CalculaIdade(dadosAluno.Nascimento, Now.Date), dadosAluno.NumeroProcesso, mmNomeEE,
                                       neoMat.EncarregadoEducacao, turma.PK_Turma, disciplinas, neoMat.DataMatricula,
                                       neoMat.DataInicioContrato)
        End If ' fim do caso de nova matric

        ' Update path. For each requested entry: situation 6 or 7 without an existing line creates
        ' one; situation 6 or 7 with an existing line updates it; situation 0 with an existing
        ' line deletes it. Any other combination leaves the line alone.
        For Each linha In disciplinas

            Dim idOferta = linha.FK_OfertaTurno
            Dim idDisc = linha.PK_Disciplina
            ' Existing lines are matched by FK_OfertaTurno only, while habilitacoes disciplines
            ' are matched by discipline and grupo. Example: moving a discipline to another turno
            ' gives a different FK_OfertaTurno, so a new line is created, and the old one is
            ' untouched unless an entry for it is also passed.
            Dim idGrupo = linha.FK_GrupoOpcaoDisciplinar

            ' descobrir se Linha ja existe
            Dim mmLinha = matricula.ListaDisciplinasMatricula.Find(Function(x) _
                                                                       x.FK_OfertaTurno = idOferta)

            ' obter disc  de habs
            Dim hDisc = colDiscsHabs.Find(Function(x) _
                                                      x.Fk_Disciplina = idDisc _
                              And x.Fk_GrupoOpcaoDisciplina = idGrupo)

            ' caso nao exista e a accao seja criar classificacoes
            If mmLinha Is Nothing AndAlso IsIn(linha.FK_Situacao, 6, 7) Then

                ' Creates the line under the existing Matricula, with no situation date and the
                ' requested grade.
                Dim regtOfert As New OfertaTurno(linha.FK_OfertaTurno)
                Dim neoLinha As New LinhaMatricula()
                neoLinha.Fk_Matricula = matricula.PK_Matricula
                neoLinha.Fk_OfertaTurno = linha.FK_OfertaTurno
                neoLinha.Fk_SituacaoMatricula = linha.FK_Situacao
                neoLinha.DataSituacaoHasValue = False
                neoLinha.ClassificacaoFinal = linha.ClassificacaoFinal
                neoLinha.Save()
                linha.FK_LinhaMatricula = neoLinha.Pk_LinhaMatricula

                ' Appended to the matricula DTO so the returned object lists the new line.
                matricula.ListaDisciplinasMatricula.Add(linha)

                ' obter ID do curso
                Dim idRecCurso = If(colDiscsHabs.Count > 0, colDiscsHabs.First.Fk_HabilitacoesRecorrente, 0)
                ' Chooses the habilitacoes record: the parent of the first
                ' HabilitacoesRecorrenteDisciplina of the student, else the first
                ' HabilitacoesRecorrente loaded at the start, else 0, in which case nothing is
                ' mirrored. colDiscsHabs was loaded after the possible creation near the top, so a
                ' record created in this call can be picked up here.
                If idRecCurso = 0 AndAlso colHabs.FirstOrDefault IsNot Nothing Then
                    idRecCurso = colHabs.First.Pk_HabilitacoesRecorrente
                End If

                ' verificar se disciplina existe e colocar situacao a ausente
                If idRecCurso <> 0 Then
                    ActualizaOuCriaDisciplinaHabilitacoes(hDisc, idRecCurso, idDisc, idGrupo, linha.FK_Componente,
                                                          CInt(linha.ClassificacaoFinal), linha.NomeDisciplina,
                                                          linha.FK_Situacao, turma.FK_Ano, cursoHab)
                End If



                ' caso linha exista e passe para Ausente
            ElseIf mmLinha IsNot Nothing AndAlso IsIn(linha.FK_Situacao, 6, 7) Then

                #Disable Warning BC42016
                ' The existing line moves to situation 6 or 7: it is reloaded by id, its situation
                ' and grade are overwritten, and its situation date is cleared.
                Dim nLinha As New LinhaMatricula(mmLinha.FK_LinhaMatricula)
                nLinha.Fk_SituacaoMatricula = linha.FK_Situacao
                nLinha.DataSituacaoHasValue = False
                nLinha.ClassificacaoFinal = linha.ClassificacaoFinal
                nLinha.Save()

                Dim mmDds = matricula.ListaDisciplinasMatricula.Find(Function(x) _
                                                                         x.FK_LinhaMatricula = mmLinha.FK_LinhaMatricula)
                #Enable Warning BC42016

                ' The old DTO entry is swapped for the incoming one, so updated entries move to
                ' the end of ListaDisciplinasMatricula.
                matricula.ListaDisciplinasMatricula.Remove(mmDds)
                matricula.ListaDisciplinasMatricula.Add(linha)

                ' obter ID do curso
                Dim idRecCurso = If(colDiscsHabs.Count > 0, colDiscsHabs.First.Fk_HabilitacoesRecorrente, 0)
                ' Same choice of habilitacoes record as in the create branch.
                If idRecCurso = 0 AndAlso colHabs.FirstOrDefault IsNot Nothing Then
                   idRecCurso = colHabs.First.Pk_HabilitacoesRecorrente
                End If

                ' verificar se disciplina existe e colocar situacao a ausente
                If idRecCurso <> 0 Then
                    ActualizaOuCriaDisciplinaHabilitacoes(hDisc, idRecCurso, idDisc, idGrupo, linha.FK_Componente,
                                                          CInt(linha.ClassificacaoFinal), linha.NomeDisciplina,
                                                          linha.FK_Situacao, turma.FK_Ano, cursoHab)
                End If

            ElseIf mmLinha IsNot Nothing AndAlso linha.FK_Situacao = 0 Then
                ' limpar a linha e apagar disciplina
                DB.Delete.From(LinhaMatricula.Schema).Where(LinhaMatricula.Columns.Pk_LinhaMatricula).IsEqualTo(mmLinha.FK_LinhaMatricula).Execute()

                ' Situation 0 on an existing line deletes that LinhaMatricula row outright. The
                ' log keeps the line's discipline, grupo, situation and date, taken from the DTO,
                ' so the deletion can be traced. The habilitacoes disciplines and modules are left
                ' as they are.
                Dim logApagada As New Log With {
                    .Assuntos = "Disciplina Apagada Da Matricula - " & nomeUtilizador,
                    .Descricao = "NomeDisciplina:" & mmLinha.NomeDisciplina & "; IDLinhaMatricula:" & mmLinha.FK_LinhaMatricula _
                                & "; IDAluno:" & dadosAluno.Pk_IdentAluno _
                                & "; IDDisciplina:" & mmLinha.PK_Disciplina _
                                & "; IDGrupo:" & mmLinha.FK_GrupoOpcaoDisciplinar _
                                & "; IDSituacao:" & mmLinha.FK_Situacao _
                                & "; DataSituacao:" & mmLinha.DataSituacao.ToShortDateString & ";",
                    .Data = DateTime.Now,
                    .ProgressKey = "0"
                }
                logApagada.Save()

                ' remover
                Dim mmDds = matricula.ListaDisciplinasMatricula.Find(Function(x) x.FK_LinhaMatricula = mmLinha.FK_LinhaMatricula)
                ' Also removed from the DTO, so the returned matricula no longer lists it.
                matricula.ListaDisciplinasMatricula.Remove(mmDds)
            End If

        Next
        ' fim do loop das disciplinas

        ' caso a matricula ja exista entao temos de verificar
        Return matricula

    End Function

    ''' <summary>
    ''' Mirrors one enrolment line into the habilitacoes record. When hDisc is Nothing, it creates
    ''' the HabilitacoesRecorrenteDisciplina with the given grade and then one module row per
    ''' expected module. When hDisc exists, it raises the stored grade only if the new one is
    ''' higher. Both paths end by setting the module situations for the enrolment year through
    ''' GeraSituacoesMatricula.
    ''' </summary>
    Private Sub ActualizaOuCriaDisciplinaHabilitacoes(ByVal hDisc As HabilitacoesRecorrenteDisciplina,
                                                      idHab As Integer, idDisc As Integer,
                                                      idGrupo As Integer, idComp As Integer,
                                                      classificacao As Integer, nome As String,
                                                      idSituacao As Integer, idAnoMatricula As Integer,
                                                      idCurso As Integer)

        ' caso nao exista
        If hDisc Is Nothing Then
            ' criar
            Dim neoDisciplina As New HabilitacoesRecorrenteDisciplina()
            neoDisciplina.Fk_HabilitacoesRecorrente = idHab
            neoDisciplina.Fk_Disciplina = idDisc
            neoDisciplina.Fk_GrupoOpcaoDisciplina = idGrupo
            neoDisciplina.Fk_Componente = idComp
            neoDisciplina.ClassificacaoFinal = classificacao
            neoDisciplina.NomeDisciplina = nome
            ' Saved first so that Pk_HabilitacoesRecorrenteDisciplinas exists for the module rows.
            neoDisciplina.Save()

            ' gerar 3 modulos
            For index = 1 To (DB.Select(DistribuicaoCurricular.Columns.Pk_DistribuicaoCurricular) _
                .From(DistribuicaoCurricular.Schema) _
                .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, DistribuicaoCurricular.Fk_MatrizCurricularColumn)) _
                .Where(MatrizCurricular.Columns.Fk_Curso).IsEqualTo(idCurso).And(MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(idDisc) _
                .And(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(idGrupo) _
                .ExecuteDataSet.Tables(0).Rows.Count * 3
                ' The loop bound, evaluated once, is the number of DistribuicaoCurricular rows for
                ' this course, discipline and grupo, times 3. Example: 2 rows give modules
                ' numbered 1 to 6; no rows give no modules, and GeraSituacoesMatricula then has
                ' nothing to update. Fk_Modulo takes the loop index, the numbering
                ' GeraSituacoesMatricula filters on. Each module starts with Nota 0, situation 0
                ' and DataNota 1/1/1900.
                Dim moduloNeo As New HabilitacoesRecorrenteDisciplinasModulo() With {
                    .DataNota = #1/1/1900#,
                    .Fk_HabilitacoesRecorrenteDisciplinas = neoDisciplina.Pk_HabilitacoesRecorrenteDisciplinas,
                    .Fk_Modulo = index,
                    .Fk_Situacao = 0,
                    .NotaEquivalencia = False,
                    .Nota = 0,
                    .ProvaRecuperacao = False
                }
                moduloNeo.Save()
            Next

            ' verificar o ano lectivo da matricula para conferir se tem previstas todas as disciplinas ou nao
            GeraSituacoesMatricula(neoDisciplina.Pk_HabilitacoesRecorrenteDisciplinas, idSituacao, idAnoMatricula)

            ' Returns early, since the grade comparison below applies only to a discipline that
            ' already existed.
            Return
        End If

        ' caso exista obter objecto
        Dim hDiscObj As New HabilitacoesRecorrenteDisciplina(hDisc.Pk_HabilitacoesRecorrenteDisciplinas)

        ' verificar classificacao final
        If classificacao > hDiscObj.ClassificacaoFinal Then
            ' The row is reloaded by id rather than using hDisc, so the comparison uses the stored
            ' value. Example: stored 12 and new 10 leaves 12; new 15 saves 15. The grade is never
            ' lowered on this path.
            hDiscObj.ClassificacaoFinal = classificacao
            hDiscObj.Save()
        End If

        ' verificse existe em habilitacoes e adicionar no caso de nao existir
        GeraSituacoesMatricula(hDiscObj.Pk_HabilitacoesRecorrenteDisciplinas, idSituacao, idAnoMatricula)


    End Sub

    ''' <summary>
    ''' Sets the situation of one block of three modules of a HabilitacoesRecorrenteDisciplina,
    ''' chosen by the year id and the module count. Year 14 takes modules 1 to 3. Year 15 takes 1 to
    ''' 3 with three modules, and 4 to 6 with six or nine. Year 16 takes 1 to 3, 4 to 6 or 7 to 9
    ''' for three, six or nine modules. Any other year or count selects nothing, and nothing is
    ''' saved.
    ''' </summary>
    Private Sub GeraSituacoesMatricula(idHabDisciplina As Integer, idSituacao As Integer, idAno As Integer)

        ' obter modulos
        Dim modulos = New HabilitacoesRecorrenteDisciplinasModuloCollection().Where(
                             HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas, idHabDisciplina
                         ).Load.GetList

        ' Starts empty, so cases not listed leave nothing to save.
        Dim filtros As New List(Of HabilitacoesRecorrenteDisciplinasModulo)

        Select Case idAno

            Case 14 ' 10 ano
                filtros = modulos.FindAll(Function(x) IsIn(x.Fk_Modulo, 1, 2, 3))

            Case 15

                Select Case modulos.Count

                    Case 3 ' so 1-3
                        filtros = modulos.FindAll(Function(x) IsIn(x.Fk_Modulo, 1, 2, 3))

                    Case 6 ' so 4-6
                        filtros = modulos.FindAll(Function(x) IsIn(x.Fk_Modulo, 4, 5, 6))

                    ' Nine modules in year 15 select modules 4 to 6, the same block as six
                    ' modules.
                    Case 9 ' 1-3 e 4-6
                        filtros = modulos.FindAll(Function(x) IsIn(x.Fk_Modulo, 4, 5, 6))

                End Select

            Case 16

                Select Case modulos.Count

                    Case 3 ' so 1-3
                        filtros = modulos.FindAll(Function(x) IsIn(x.Fk_Modulo, 1, 2, 3))

                    Case 6 ' so 4-6
                        filtros = modulos.FindAll(Function(x) IsIn(x.Fk_Modulo, 4, 5, 6))

                    ' Example: year 16 with nine modules updates modules 7, 8 and 9; with six
                    ' modules it updates 4, 5 and 6.
                    Case 9
                        filtros = modulos.FindAll(Function(x) IsIn(x.Fk_Modulo, 7, 8, 9))

                End Select

        End Select

        ' actualizar a situacao dos modulos
        For Each modulo In filtros
            ' Each selected module is saved on its own.
            modulo.Fk_Situacao = idSituacao
            modulo.Save()
        Next

    End Sub

    ''' <summary>
    ''' Copies grades and situations from a list of enrolment disciplines into one
    ''' HabilitacoesRecorrente record of the student. Non-zero grades overwrite the matching
    ''' disciplines' ClassificacaoFinal, and those disciplines are saved together. Then, for each
    ''' discipline of the record, the block of modules for the year in idAnoTurma takes the
    ''' situation of the matching enrolment discipline, using the same table as
    ''' GeraSituacoesMatricula, and its modules are saved.
    ''' </summary>
    Public Sub ActualizaHabilitacoes(idAluno As Integer, idHabDoCurso As Integer, lDisciplinas As List(Of DTODisciplinasMatriculaNew),
                                     idAnoTurma As Integer, user As String)

        ' obter habilitacoes do aluno
        Dim HService As New HabilitacoesServiceNew
        ' idHabDoCurso must be one of the student's records, because hab is dereferenced below
        ' without a check.
        Dim hab As DTOHabilitacaoDoAluno = HService.DaListaHabilitacoesDoAluno(idAluno).Find(Function(x) _
                                                x.PK_HabilitacoesRecorrente = idHabDoCurso)

        ' alimentar classificacoes finais
        For Each disc In lDisciplinas
            Dim mmD As DTOHabilitacaoDisciplina = hab.ListaDisciplinasHabilitacao.Find(Function(x) _
                                                                                              x.FK_Disciplina = disc.PK_Disciplina _
                                                                                              And x.FK_GrupoOpcaoDisciplinar = disc.FK_GrupoOpcaoDisciplinar _
                                                                                              )
            ' nao importa nada que nao exista
            If mmD Is Nothing OrElse disc.ClassificacaoFinal = 0 Then
                ' Disciplines missing from the record are ignored. A grade of 0 is read as no
                ' grade, so this method cannot reset a grade to 0.
                Continue For
            End If

            ' Overwrites even with a lower grade, unlike ActualizaOuCriaDisciplinaHabilitacoes,
            ' which only raises it.
            mmD.ClassificacaoFinal = disc.ClassificacaoFinal

        Next

        ' guardar
        HService.GuardaDisciplinas(hab.ListaDisciplinasHabilitacao, user)

        ' criar modulos 
        For Each disc In hab.ListaDisciplinasHabilitacao

            Dim idDisc = disc.FK_Disciplina
            Dim idComp = disc.FK_Componente
            Dim idGrupo = disc.FK_GrupoOpcaoDisciplinar

            Dim mmListFiltro As New List(Of DTOHabilitacaoDisciplinaModulo)

            ' Same selection table as GeraSituacoesMatricula, applied to the DTO module list and
            ' counted by ListaModulos.Count.
            Select Case idAnoTurma

                Case 14 ' 10 ano

                    mmListFiltro = disc.ListaModulos.FindAll(Function(x) IsIn(x.FK_Modulo, 1, 2, 3))


                Case 15

                    Select Case disc.ListaModulos.Count

                        Case 3 ' so 1-3
                            mmListFiltro = disc.ListaModulos.FindAll(Function(x) IsIn(x.FK_Modulo, 1, 2, 3))

                        Case 6 ' so 4-6
                            mmListFiltro = disc.ListaModulos.FindAll(Function(x) IsIn(x.FK_Modulo, 4, 5, 6))

                        Case 9 ' 1-3 e 4-6
                            mmListFiltro = disc.ListaModulos.FindAll(Function(x) IsIn(x.FK_Modulo, 4, 5, 6))

                    End Select


                Case 16

                    Select Case disc.ListaModulos.Count

                        Case 3 ' so 1-3
                            mmListFiltro = disc.ListaModulos.FindAll(Function(x) IsIn(x.FK_Modulo, 1, 2, 3))

                        Case 6 ' so 4-6
                            mmListFiltro = disc.ListaModulos.FindAll(Function(x) IsIn(x.FK_Modulo, 4, 5, 6))

                        Case 9
                            mmListFiltro = disc.ListaModulos.FindAll(Function(x) IsIn(x.FK_Modulo, 7, 8, 9))

                    End Select


            End Select

            For Each modulo In mmListFiltro

                ' Matching is by discipline and grupo. A habilitacoes discipline with no entry in
                ' lDisciplinas keeps its module situations.
                Dim mmDisc = lDisciplinas.Find(Function(x) _
                                                x.PK_Disciplina = idDisc _
                                                And x.FK_GrupoOpcaoDisciplinar = idGrupo)

                If mmDisc IsNot Nothing Then
                    modulo.FK_Situacao = mmDisc.FK_Situacao
                End If

            Next ' fim dos modulos da desciplina da habilitacao

            ' Saves the discipline's whole module list, not only the filtered block, and does so
            ' for every discipline of the record.
            HService.GuardaModulos(disc.ListaModulos, user)

        Next ' fim das disciplinas

    End Sub

    ''' <summary>
    ''' Looks a student up by NumeroProcesso when eProcesso is True, otherwise by NArquivoMorto.
    ''' Blank or whitespace-only input returns Nothing without querying.
    ''' </summary>
    Public Function DaIDPorProcesso(txtProcesso As String, eProcesso As Boolean) As IdentAluno

        If Trim(txtProcesso) = "" Then
            Return Nothing
        End If

        Dim aluno As IdentAluno
        If eProcesso Then
            aluno = New IdentAluno(IdentAluno.Columns.NumeroProcesso, txtProcesso)
        Else
            aluno = New IdentAluno(IdentAluno.Columns.NArquivoMorto, txtProcesso)
        End If

        If aluno Is Nothing Then
            Return Nothing
        End If

        Return aluno
    End Function

    ''' <summary>
    ''' Turns the turma's discipline list into new enrolment entries: line id 0, situation 0, date
    ''' 1/1/1900, and the OfertaTurno numbered 1 of each OfertaCurricular. The grade comes from the
    ''' student's HabilitacoesRecorrente for the turma's official course when one exists, otherwise
    ''' 0.
    ''' </summary>
    Public Function ConverteDisciplinasTurmaParaMatricula(turma As DTOTurmaNew, idAluno As Integer, anoLectivo As Integer) As List(Of DTODisciplinasMatriculaNew)

        ' vamos ver se ha matricula e se ha dai obter as disciplinas matriculadas

        ' obter matricula do ano no aluno
        Dim MDeste As Matricula = DB.Select().From(Matricula.Schema) _
              .InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
              .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
              .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
              .InnerJoin(TelsaTraDAL.DAL.Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
              .Where(TelsaTraDAL.DAL.Turma.Columns.AnoLectivo).IsEqualTo(anoLectivo).And(Matricula.Columns.Fk_Aluno).IsEqualTo(idAluno) _
              .ExecuteAsCollection(Of MatriculaCollection)().FirstOrDefault()
        Dim idMatricula As Integer = 0
        If MDeste IsNot Nothing Then
            idMatricula = MDeste.Pk_Matricula
        End If

        ' obter habilitacoes curso
        Dim cursoDaTurma As Curso = DB.Select().From(Curso.Schema) _
                                              .Where(Curso.Columns.CodigoInterno).IsEqualTo(turma.CodigoInterno) _
                                              .And(Curso.Columns.CursoOficial).IsNotEqualTo(0) _
                                              .ExecuteSingle(Of Curso)()


        ' With no official course, idCursoDest stays 0 and lHabs filters on Fk_Curso = 0.
        Dim idCursoDest As Integer = 0
        If cursoDaTurma IsNot Nothing Then
            idCursoDest = cursoDaTurma.Pk_Curso
        End If

        Dim lHabs = DB.Select().From(HabilitacoesRecorrente.Schema) _
                                 .Where(HabilitacoesRecorrente.Columns.Fk_Aluno).IsEqualTo(idAluno) _
                                 .And(HabilitacoesRecorrente.Columns.Fk_Curso).IsEqualTo(idCursoDest) _
                                 .ExecuteAsCollection(Of HabilitacoesRecorrenteCollection)()

        Dim habilito As DTOHabilitacaoDoAluno = Nothing

        ' Only the first matching record supplies grades.
        If lHabs.Count > 0 Then
            Dim hService As New HabilitacoesServiceNew
            habilito = hService.DaHabilitacaoDoAluno(lHabs(0).Pk_HabilitacoesRecorrente)

        End If

        ' converter para lista
        Dim retorno As New List(Of DTODisciplinasMatriculaNew)
        For Each Disc In turma.ListaDisciplina

            Dim idDisc = Disc.FK_Disciplina
            Dim idGrupo = Disc.FK_GrupoOpcaoDisciplinar
            Dim idComp = Disc.FK_Componente
            Dim classiFinal As Integer = 0

            ' vamos directo buscar classificacao se existir
            If habilito IsNot Nothing Then
                ' Matched by discipline and grupo; unmatched disciplines keep grade 0.
                Dim hDiscipli As DTOHabilitacaoDisciplina = habilito.ListaDisciplinasHabilitacao.Find(Function(x) _
                                                                                                         x.FK_Disciplina = idDisc _
                                                                                                     And x.FK_GrupoOpcaoDisciplinar = idGrupo)

                If hDiscipli IsNot Nothing Then
                    classiFinal = hDiscipli.ClassificacaoFinal
                End If
            End If

            ' obter oferta turno
            Dim oferta As OfertaTurno = DB.Select().From(OfertaTurno.Schema) _
                                                   .Where(OfertaTurno.Columns.Fk_OfertaCurricular).IsEqualTo(Disc.PK_OfertaCurricular) _
                                                   .And(OfertaTurno.Columns.Numero).IsEqualTo(1) _
                                                   .ExecuteSingle(Of OfertaTurno)()

            ' oferta is dereferenced without a check, so each OfertaCurricular in the turma's list
            ' is expected to have an OfertaTurno with Numero 1.
            Dim nD As New DTODisciplinasMatriculaNew(Disc.FK_Disciplina, Disc.FK_GrupoOpcaoDisciplinar,
                                                     0, oferta.Pk_OfertaTurno, 0, #1/1/1900#, classiFinal, Disc.NomeDisciplina,
                                                     Disc.Ordem, Disc.FK_Componente)
            retorno.Add(nD)

        Next

        Return retorno

    End Function

    ''' <summary>
    ''' Lists one DTOMatriculaDisciplinaTurno per LinhaMatricula in any turno of the given
    ''' OfertaCurricular. Student names and NumeroProcesso are looked up in one batch query, and
    ''' lines whose student is not found are skipped.
    ''' </summary>
    Public Function DaListaMatriculasNaDisciplina(idOfertaCurricular As Integer) As List(Of DTOMatriculaDisciplinaTurno)

        ' criar dataset
        Dim dSet = DB.Select(LinhaMatricula.Columns.Pk_LinhaMatricula,
                             OfertaTurno.Columns.Numero,
                             OfertaTurno.Columns.Pk_OfertaTurno,
                             Matricula.Columns.Fk_Aluno,
                             Matricula.Columns.NumeroOrdemTurma,
                             Matricula.Columns.Pk_Matricula) _
                         .From(OfertaTurno.Schema) _
                         .InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
                         .InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn) _
                         .Where(OfertaTurno.Columns.Fk_OfertaCurricular).IsEqualTo(idOfertaCurricular) _
                         .ExecuteDataSet.Tables(0)

        ' numeros de alunos
        Dim lAlunos = DataTables.Distinct(Of Integer)(dSet, Matricula.Columns.Fk_Aluno)

        ' obter eles todo
        Dim RAlunos = GalmelioDal.DALIDENT.DB.Select().From(IdentAluno.Schema) _
                                           .Where(IdentAluno.Columns.Pk_IdentAluno).In(lAlunos) _
                                           .ExecuteAsCollection(Of IdentAlunoCollection)().GetList()

        Dim retorno As New List(Of DTOMatriculaDisciplinaTurno)

        ' preencher
        For Each linha As DataRow In dSet.Rows
            Dim idLinhaMatriculaM As Integer = linha.Item(LinhaMatricula.Columns.Pk_LinhaMatricula)
            Dim turnoNumero As Integer = linha.Item(OfertaTurno.Columns.Numero)
            Dim idTurno As Integer = linha.Item(OfertaTurno.Columns.Pk_OfertaTurno)
            Dim idAlunoM As Integer = linha.Item(Matricula.Columns.Fk_Aluno)
            ' NumeroOrdemTurma from the Matricula, passed to the DTO right after the IdentAluno
            ' NumeroProcesso.
            Dim numeroProces As Integer = linha.Item(Matricula.Columns.NumeroOrdemTurma)
            Dim idMatri As Integer = linha.Item(Matricula.Columns.Pk_Matricula)

            ' vamos resgatar o objecto do aluno
            Dim mmAluno As IdentAluno = RAlunos.Find(Function(x) x.Pk_IdentAluno = idAlunoM)
            If mmAluno Is Nothing Then
                Continue For
            End If

            Dim nomeAluno As String = mmAluno.Nome
            Dim numProcesso As Integer = mmAluno.NumeroProcesso


            ' Argument order: line id, matricula id, turno Numero, NumeroProcesso,
            ' NumeroOrdemTurma, OfertaTurno id, a constant 0, name.
            retorno.Add(New DTOMatriculaDisciplinaTurno(idLinhaMatriculaM,
                                                        idMatri,
                                                        turnoNumero,
                                                        numProcesso,
                                                        numeroProces,
                                                        idTurno,
                                                        0,
                                                        nomeAluno))

        Next

        Return retorno

    End Function

    ''' <summary>
    ''' Moves a LinhaMatricula to the OfertaTurno of the same OfertaCurricular whose Numero equals
    ''' turno. Example: turno 2 finds the offer's turno 2 and writes its key into the line. When no
    ''' such turno exists, the method returns and the line is unchanged.
    ''' </summary>
    Public Sub GuardaTurnoMatricula(idLM As Integer, idOfertaC As Integer, turno As Integer)
        ' obter id especifica oferta turno
        Dim numero = DB.Select().From(OfertaTurno.Schema) _
                                 .Where(OfertaTurno.Columns.Fk_OfertaCurricular).IsEqualTo(idOfertaC) _
                                 .And(OfertaTurno.Columns.Numero).IsEqualTo(turno) _
                                 .ExecuteSingle(Of OfertaTurno)()

        If numero Is Nothing Then
            Return
        End If

        ' mudar o valor
        Dim nLinha As New LinhaMatricula(idLM)
        ' Only the OfertaTurno key changes; situation, grade and date stay as stored.
        nLinha.Fk_OfertaTurno = numero.Pk_OfertaTurno
        nLinha.Save()

    End Sub

    ''' <summary>
    ''' Returns the designations of the turmas where the student has lines in the given AnoLectivo,
    ''' leaving out lines with situation 10. If any line has situation 3, the result is replaced by
    ''' a single "Transferido (...)" entry holding that line's DataSituacao, or 1/1/1900 when the
    ''' date is missing.
    ''' </summary>
    Public Function DaTurmasAlunoDoAno(idAluno As Integer, anoLectivo As Integer) As List(Of String)

        ' DISTINCT covers designation, situation and date together, so one turma can appear on
        ' several rows; the final Distinct on Designacao collapses them.
        Dim dtSource As DataTable = DB.Select("DISTINCT " & Turma.Columns.Designacao,
                                               LinhaMatricula.Columns.Fk_SituacaoMatricula,
                                               LinhaMatricula.Columns.DataSituacao) _
                                   .From(Turma.Schema) _
                                   .InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn) _
                                   .InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn) _
                                   .InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
                                   .InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn) _
                                   .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
                                   .InnerJoin(Curso.Pk_CursoColumn, MatrizCurricular.Fk_CursoColumn) _
                                   .Where(Matricula.Columns.Fk_Aluno).IsEqualTo(idAluno) _
                                   .And(Turma.Columns.AnoLectivo).IsEqualTo(anoLectivo) _
                                   .And(LinhaMatricula.Columns.Fk_SituacaoMatricula).IsNotEqualTo(10) _
                                   .ExecuteDataSet.Tables(0)


        ' caso haja alguma transf 
        For Each row As DataRow In dtSource.Rows
            ' The first situation-3 row found decides the date shown.
            If DataRows.Try(row, LinhaMatricula.Columns.Fk_SituacaoMatricula, 0) = 3 Then
                Return New List(Of String) From {"Transferido (" & DataRows.Try(Of Date)(row, LinhaMatricula.Columns.DataSituacao, #1/1/1900#).
                    To_ddmmyyyy_ZeroPadded & ")"}
            End If
        Next

        ' With no situation-3 row, the result can hold several designations when the lines span
        ' turmas.
        Return DataTables.Distinct(Of String)(dtSource, Turma.Columns.Designacao)


    End Function

    ''' <summary>
    ''' Returns a two-column table, PKMatricula and Nome, with one label per enrolment row of the
    ''' student in the year. Fk_Ano 14, 15 and 16 become the prefixes 10º, 11º and 12º; other values
    ''' get no prefix. Example: Fk_Ano 15, designation B and course name X give "11º B - X".
    ''' DISTINCT covers all four columns, so a matricula whose lines span turmas or courses yields
    ''' one row per combination.
    ''' </summary>
    Public Function DaMatriculasAlunoAno(idAluno As Integer, anoLectivo As Integer) As DataTable

        Dim dtSource As DataTable = DB.Select("DISTINCT " & Matricula.Columns.Pk_Matricula,
                                               Turma.Columns.Fk_Ano,
                                               Turma.Columns.Designacao,
                                               Curso.Columns.Nome) _
                                    .From(Turma.Schema) _
                                    .InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn) _
                                    .InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn) _
                                    .InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
                                    .InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn) _
                                    .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
                                    .InnerJoin(Curso.Pk_CursoColumn, MatrizCurricular.Fk_CursoColumn) _
                                    .Where(Matricula.Columns.Fk_Aluno).IsEqualTo(idAluno) _
                                    .And(Turma.Columns.AnoLectivo).IsEqualTo(anoLectivo) _
                                    .ExecuteDataSet.Tables(0)


        Dim dtRetorno As New DataTable
        dtRetorno.Columns.Add("PKMatricula", GetType(Integer))
        dtRetorno.Columns.Add("Nome", GetType(String))
        ' AcceptChanges runs on the empty table, so the rows added below are still in the Added
        ' state when returned.
        dtRetorno.AcceptChanges()

        For Each row As DataRow In dtSource.Rows

            Dim nome As String = ""
            Dim turmaAno As Integer = row.Item(Turma.Columns.Fk_Ano)
            Dim designacao As String = row.Item(Turma.Columns.Designacao)
            Dim nomeCurso As String = row.Item(Curso.Columns.Nome)
            Select Case turmaAno
                Case 14
                    nome &= "10º "
                Case 15
                    nome &= "11º "
                Case 16
                    nome &= "12º "
            End Select

            nome &= designacao & " - " & nomeCurso


            ' grava dados
            dtRetorno.Rows.Add(row.Item(Matricula.Columns.Pk_Matricula), nome)

        Next

        Return dtRetorno

    End Function

    ''' <summary>
    ''' Builds one DTOMenuMatriculaNew per discipline of the student's HabilitacoesRecorrente record
    ''' for the official course of the matricula's turma. Each entry marks whether the matricula has
    ''' a line for that discipline and fills up to nine module slots. Returns an empty list when the
    ''' turma has no course, no official course matches, or the student has no record for it.
    ''' </summary>
    Public Function DaRegistosDaMatriculaHabilitacao(matricula As DTOMatriculaNew) As List(Of DTOMenuMatriculaNew)

        Dim menus As New List(Of DTOMenuMatriculaNew)
        ' obter curso de matriculado
        Dim idTurma As Integer = matricula.FK_Turma
        Dim dtRes = DB.Select("DISTINCT " & Curso.Columns.CodigoInterno) _
                   .From(OfertaCurricular.Schema) _
                   .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
                   .InnerJoin(Curso.Pk_CursoColumn, MatrizCurricular.Fk_CursoColumn) _
                   .Where(OfertaCurricular.Fk_TurmaColumn).IsEqualTo(idTurma) _
                   .ExecuteDataSet.Tables(0)

        If dtRes.Rows.Count = 0 Then
            Return menus
        End If

        ' Only the first CodigoInterno is used if the turma's offers span several courses.
        Dim idCodCursoAtual As Integer = dtRes.Rows(0).Item(0)

        ' obter Curso concreto
        Dim cursoM = (From row In DB.Select().From(Curso.Schema) _
              .Where(Curso.Columns.CodigoInterno).IsEqualTo(idCodCursoAtual) _
              .And(Curso.Columns.CursoOficial).IsNotEqualTo(0) _
              .ExecuteAsCollection(Of CursoCollection)).FirstOrDefault()

        If cursoM Is Nothing Then
            Return menus
        End If

        Dim habili = (From row In DB.Select().From(HabilitacoesRecorrente.Schema) _
                               .Where(HabilitacoesRecorrente.Columns.Fk_Aluno).IsEqualTo(matricula.FK_Aluno) _
                               .And(HabilitacoesRecorrente.Columns.Fk_Curso).IsEqualTo(cursoM.Pk_Curso) _
                               .ExecuteAsCollection(Of HabilitacoesRecorrenteCollection)).FirstOrDefault()

        If habili Is Nothing Then
            Return menus
        End If

        ' obter disciplinas habilitacoes
        Dim ldisciplinas = New HabilitacoesRecorrenteDisciplinaCollection().Where(
                                                       HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente, habili.Pk_HabilitacoesRecorrente).
                                                       Load.GetList

        ' obter modulos
        Dim lIdsDisciplinas As IEnumerable(Of Integer) = ldisciplinas.Distinct(Of Integer)(
                                                        HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas)

        ' All modules of all the record's disciplines come back in one IN query and are split per
        ' discipline in the loop.
        Dim lModulos = DB.Select().From(HabilitacoesRecorrenteDisciplinasModulo.Schema) _
                                  .Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).In(lIdsDisciplinas) _
                                  .ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection)().GetList()

        ' varrer disc
        For Each disc In ldisciplinas

            Dim idDisc = disc.Fk_Disciplina
            Dim idGrupo = disc.Fk_GrupoOpcaoDisciplina
            Dim idDHab = disc.Pk_HabilitacoesRecorrenteDisciplinas

            ' obter disciplina matricula
            Dim DMatrix = matricula.ListaDisciplinasMatricula.Find(Function(x) _
                                                                           x.PK_Disciplina = idDisc _
                                                                       And x.FK_GrupoOpcaoDisciplinar = idGrupo)
            ' ver se existe
            Dim existe = True
            ' Disciplines without an enrolment line are still listed, with existe False, line id 0
            ' and turno 0.
            Dim numTurno = 0
            Dim idLinhaMatricula = 0
            If DMatrix Is Nothing Then
                existe = False
            Else
                idLinhaMatricula = DMatrix.FK_LinhaMatricula
                ' The turno number comes from the OfertaTurno loaded by the line's FK_OfertaTurno.
                Dim tt = New OfertaTurno(DMatrix.FK_OfertaTurno)
                numTurno = tt.Numero
            End If

            ' obter modulos
            Dim mds = lModulos.FindAll(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = idDHab)
            ' A blank slot template; each slot gets its own Clone so that filling one slot does
            ' not change another.
            Dim modVazio As New DTOMenuMatriculaModuloNew(0, 0, 0, #1/1/1900#, 0, "", False)
            Dim mod1 = modVazio.Clone
            Dim mod2 = modVazio.Clone
            Dim mod3 = modVazio.Clone
            Dim mod4 = modVazio.Clone
            Dim mod5 = modVazio.Clone
            Dim mod6 = modVazio.Clone
            Dim mod7 = modVazio.Clone
            Dim mod8 = modVazio.Clone
            Dim mod9 = modVazio.Clone
            ' pode ter 3, 6 ou 9 modulos
            Dim ultimo = mds.Count - 1
            ' Placement goes by position in mds, not by Fk_Modulo. Three modules land in slots 7
            ' to 9, six in slots 1 to 6, and nine in slots 1 to 9; any other count leaves every
            ' slot blank. Example: positions 0, 1 and 2 of a three-module discipline fill mod7,
            ' mod8 and mod9. mds keeps the order of the query result, which has no ORDER BY.
            For index = 0 To ultimo

                Dim mAct = mds(index)
                Dim mObj As New DTOMenuMatriculaModuloNew(mAct.Pk_HabilitacoesRecorrenteDisciplinasModulos, mAct.Fk_Modulo, mAct.Nota,
                                                          mAct.DataNota, mAct.Fk_Situacao, "", mAct.NotaEquivalencia)

                ' Select Case True runs the first case whose condition is True.
                Select Case True

                    Case ultimo = 2 And index = 0
                        mod7 = mObj
                    Case ultimo = 2 And index = 1
                        mod8 = mObj
                    Case ultimo = 2 And index = 2
                        mod9 = mObj

                    Case ultimo = 5 And index = 0
                        mod1 = mObj
                    Case ultimo = 5 And index = 1
                        mod2 = mObj
                    Case ultimo = 5 And index = 2
                        mod3 = mObj
                    Case ultimo = 5 And index = 3
                        mod4 = mObj
                    Case ultimo = 5 And index = 4
                        mod5 = mObj
                    Case ultimo = 5 And index = 5
                        mod6 = mObj

                    Case ultimo = 8 And index = 0
                        mod1 = mObj
                    Case ultimo = 8 And index = 1
                        mod2 = mObj
                    Case ultimo = 8 And index = 2
                        mod3 = mObj
                    Case ultimo = 8 And index = 3
                        mod4 = mObj
                    Case ultimo = 8 And index = 4
                        mod5 = mObj
                    Case ultimo = 8 And index = 5
                        mod6 = mObj
                    Case ultimo = 8 And index = 6
                        mod7 = mObj
                    Case ultimo = 8 And index = 7
                        mod8 = mObj
                    Case ultimo = 8 And index = 8
                        mod9 = mObj
                End Select

            Next ' modulos


            ' criar DTO
            menus.Add(New DTOMenuMatriculaNew(idLinhaMatricula, matricula.PK_Matricula, disc.Fk_Disciplina, disc.Fk_GrupoOpcaoDisciplina, disc.Fk_Componente,
                   disc.NomeDisciplina, numTurno, existe, CInt(disc.ClassificacaoFinal), mod1, mod2, mod3, mod4, mod5, mod6, mod7, mod8, mod9))

        Next

        Return menus

    End Function

    ''' <summary>
    ''' Builds the DTOMatriculaNew for one matricula, with its lines ordered by MatrizCurricular
    ''' Ordem. Returns Nothing when the matricula has no lines that pass the joins. Grades here come
    ''' straight from LinhaMatricula, whereas DaMatriculasDaTurma replaces them with the
    ''' habilitacoes grades.
    ''' </summary>
    Public Function DaMatriculasAluno(idMatricula As Integer) As DTOMatriculaNew

        Dim UtilServ As New UtilService

        Dim linhaMat As New Matricula(idMatricula)
        ' Same columns and joins as in DaMatriculasDaTurma, filtered on one matricula and sorted.
        Dim ds As DataTable = DB.Select(Matricula.Columns.Pk_Matricula,
                                        Matricula.Columns.Fk_Aluno,
                                        Matricula.Columns.NumeroOrdemTurma,
                                        Matricula.Columns.EncarregadoEducacao,
                                        Matricula.Columns.Presencial,
                                        Disciplina.Columns.Pk_Disciplina,
                                        Disciplina.Columns.NomeExtenso,
                                        MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar,
                                        MatrizCurricular.Columns.Fk_ComponenteFormacao,
                                        MatrizCurricular.OrdemColumn.QualifiedName,
                                        OfertaTurno.Columns.Pk_OfertaTurno,
                                        LinhaMatricula.Columns.Pk_LinhaMatricula,
                                        LinhaMatricula.Columns.ClassificacaoFinal,
                                        LinhaMatricula.Columns.Fk_SituacaoMatricula,
                                        LinhaMatricula.Columns.DataSituacao,
                                        OfertaCurricular.Columns.Fk_Turma,
                                        Matricula.Columns.DataMatricula,
                                        Matricula.Columns.DataInicioContrato).From(Matricula.Schema) _
                                       .InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
                                       .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
                                       .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                                       .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
                                       .InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn) _
                                       .Where(LinhaMatricula.Columns.Fk_Matricula).IsEqualTo(idMatricula) _
                                       .OrderAsc(MatrizCurricular.OrdemColumn.QualifiedName) _
                                       .ExecuteDataSet.Tables(0)

        DataTables.UnNullify(ds)

        ' Must come before ds(0) is read below.
        If ds.Rows.Count = 0 Then
            Return Nothing
        End If

        ' turma
        Dim numTurma As Integer = ds(0).Item(OfertaCurricular.Columns.Fk_Turma)
        ' escolher curso a usar do aluno
        Dim mmOp = New CursoServiceNew
        ' cursoDaTurma is dereferenced on the next lines without a check, so the turma must
        ' resolve to a course.
        Dim cursoDaTurma As Curso = mmOp.DaCursoDaTurma(numTurma)
        Dim cursoHab As Integer = 0
        Dim cursoFromHab As Curso = New CursoServiceNew().DaCursoOficial(cursoDaTurma.CodigoInterno)
        If cursoFromHab IsNot Nothing Then
            cursoHab = cursoFromHab.Pk_Curso
        End If

        ' obter lista de habilitacoes
        Dim habilis = DB.Select(HabilitacoesRecorrente.Columns.Pk_HabilitacoesRecorrente,
                                HabilitacoesRecorrente.Columns.Fk_Aluno,
                                HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas,
                                HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina,
                                HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina,
                                HabilitacoesRecorrenteDisciplina.Columns.Fk_Componente,
                                HabilitacoesRecorrenteDisciplinasModulo.Columns.Pk_HabilitacoesRecorrenteDisciplinasModulos,
                                HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_Modulo) _
                  .From(HabilitacoesRecorrente.Schema) _
                  .InnerJoin(HabilitacoesRecorrenteDisciplina.Fk_HabilitacoesRecorrenteColumn, HabilitacoesRecorrente.Pk_HabilitacoesRecorrenteColumn) _
                  .InnerJoin(HabilitacoesRecorrenteDisciplinasModulo.Fk_HabilitacoesRecorrenteDisciplinasColumn, HabilitacoesRecorrenteDisciplina.Pk_HabilitacoesRecorrenteDisciplinasColumn) _
                  .Where(HabilitacoesRecorrente.Columns.Fk_Curso).IsEqualTo(cursoHab).And(HabilitacoesRecorrente.Columns.Fk_Aluno) _
                    .IsEqualTo(linhaMat.Fk_Aluno) _
                  .ExecuteDataSet.Tables(0)


        DataTables.UnNullify(habilis)


        ' informes do aluno
        Dim dadosAluno As New IdentAluno(linhaMat.Fk_Aluno)
        ' Constructed from the stored id even when it is 0; the name and id read below come from
        ' whatever this object holds.
        Dim dadosEE As New EncarregadoEducacao(linhaMat.EncarregadoEducacao)

        ' ir construir o DTO
        If ds.Rows.Count = 0 Then
            Return Nothing
        End If

        Dim dataMatric As Date = If(IsDate(ds.Rows(0)(Matricula.Columns.DataMatricula)),
                               CDate(ds.Rows(0)(Matricula.Columns.DataMatricula)), #1/1/1900#)
        Dim dataInicio As Date = If(IsDate(ds.Rows(0)(Matricula.Columns.DataInicioContrato)),
                                    CDate(ds.Rows(0)(Matricula.Columns.DataInicioContrato)), #1/1/1900#)
        Dim nomeEE = If(dadosEE Is Nothing, "", dadosEE.Nome)
        Dim idEE = If(dadosEE Is Nothing, 0, dadosEE.Pk_EncarregadoEducacao)
        Dim idade = UtilServ.CalculaIdade(dadosAluno.Nascimento, Now.Date)

        ' vou tb obter as habilitacoes deste aluno
        Dim hAluno = habilis.Select(HabilitacoesRecorrente.Columns.Fk_Aluno & " = " & linhaMat.Fk_Aluno)
        If hAluno.Length > 0 Then
            Dim idHabilitacoes = DataRows.Try(hAluno(0), HabilitacoesRecorrente.Columns.Pk_HabilitacoesRecorrente, 0)
        End If

        ' disciplinas
        Dim lDisciplinas As New List(Of DTODisciplinasMatriculaNew)
        ' One DTODisciplinasMatriculaNew per line, in the Ordem order of the query.
        For Each rowM As DataRow In ds.Rows

            ' objectos auxiliares
            Dim idDisc As Integer = rowM.Item(Disciplina.Columns.Pk_Disciplina)
            Dim nomeDisc As String = rowM.Item(Disciplina.Columns.NomeExtenso)
            Dim idGrupoOpcao As Integer = rowM.Item(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar)
            Dim ordem As Integer = rowM.Item(MatrizCurricular.Columns.Ordem)
            Dim idOfertaTurno As Integer = rowM.Item(OfertaTurno.Columns.Pk_OfertaTurno)
            Dim idLinhaMatricula As Integer = rowM.Item(LinhaMatricula.Columns.Pk_LinhaMatricula)
            Dim classiFinal As Integer = rowM.Item(LinhaMatricula.Columns.ClassificacaoFinal)
            Dim idSituacao As Integer = rowM.Item(LinhaMatricula.Columns.Fk_SituacaoMatricula)
            Dim dataSituacao = If(IsDate(rowM.Item(LinhaMatricula.Columns.DataSituacao)),
                                    CDate(rowM.Item(LinhaMatricula.Columns.DataSituacao)), #1/1/1900#)
            Dim idComponente As Integer = rowM.Item(MatrizCurricular.Columns.Fk_ComponenteFormacao)

            lDisciplinas.Add(New DTODisciplinasMatriculaNew(idDisc, idGrupoOpcao, idLinhaMatricula, idOfertaTurno,
                                                            idSituacao, dataSituacao, classiFinal, nomeDisc, ordem,
                                                            idComponente))

        Next

        Return New DTOMatriculaNew(idMatricula, linhaMat.Fk_Aluno, dadosAluno.Nome, linhaMat.NumeroOrdemTurma, linhaMat.Presencial, idade,
                                   dadosAluno.NumeroProcesso, nomeEE, idEE, numTurma, lDisciplinas, dataMatric, dataInicio)

    End Function

    ''' <summary>
    ''' Accepts the date as text. Anything IsDate rejects, including an empty string, clears
    ''' DataMatricula instead of raising an error.
    ''' </summary>
    Public Sub GuardaDatasMatricula(idMatricula As Integer, dataMatricula As String)

        Dim linhaM As New Matricula(idMatricula)

        If IsDate(dataMatricula) Then
            linhaM.DataMatricula = CDate(dataMatricula)
        Else
            linhaM.DataMatriculaHasValue = False
        End If

        linhaM.Save()

    End Sub

    ''' <summary>
    ''' Sets the same DataSituacao on every line of the matricula and writes them with one
    ''' BatchSave; the situations are unchanged.
    ''' </summary>
    Public Sub RefreshDataSit(idMatricula As Integer, data As Date)

        ' caso esteja a MT
        Dim linhas = (New LinhaMatriculaCollection().Where(
                       LinhaMatricula.Columns.Fk_Matricula, idMatricula
                       ).Load)

        For Each linha In linhas
            linha.DataSituacao = data
        Next
        linhas.BatchSave()

    End Sub

    ''' <summary>
    ''' Marks every line of the matricula with situation MT and the given date, saved in one batch.
    ''' </summary>
    Public Sub PassaAMT(idMatricula As Integer, data As Date)
        ' caso esteja a MT
        Dim linhas = (New LinhaMatriculaCollection().Where(
                      LinhaMatricula.Columns.Fk_Matricula, idMatricula
                      ).Load)

        For Each linha In linhas
            linha.Fk_SituacaoMatricula = Enumerados.SituacaoLinhaMatricula.MT
            linha.DataSituacao = data
        Next
        linhas.BatchSave()

    End Sub

    ''' <summary>
    ''' Resets every line of the matricula to situation 6 and clears DataSituacao; the lines are
    ''' found through the loaded Matricula's key.
    ''' </summary>
    Public Sub LimpaMT(idMatricula As Integer)

        Dim linhaM As New Matricula(idMatricula)

        Dim linhas = (New LinhaMatriculaCollection().Where(
                       LinhaMatricula.Columns.Fk_Matricula, linhaM.Pk_Matricula
                       ).Load)

        For Each linha In linhas
            linha.Fk_SituacaoMatricula = 6
            linha.DataSituacaoHasValue = False
        Next
        linhas.BatchSave()

    End Sub

    ''' <summary>
    ''' Writes the situation and date of each listed line, one Save per line, and leaves the
    ''' habilitacoes modules alone. GuardaAnulacaoMatricula does the same line update and also
    ''' copies the situation to the modules.
    ''' </summary>
    Public Sub GuardaSituacoesMatricula(lista As List(Of DTODisciplinasMatriculaNew))

        For Each disc As DTODisciplinasMatriculaNew In lista

            Dim linhaM As New LinhaMatricula(disc.FK_LinhaMatricula)
            linhaM.Fk_SituacaoMatricula = disc.FK_Situacao
            linhaM.DataSituacao = disc.DataSituacao
            linhaM.Save()

        Next


    End Sub

    ''' <summary>
    ''' Loads the MatriculaTransferida row through its Fk_Matricula column.
    ''' </summary>
    Public Function CarregaTransicao(pkMatricula As Integer) As MatriculaTransferida

        Return New MatriculaTransferida(MatriculaTransferida.Columns.Fk_Matricula, pkMatricula)

    End Function

    Public Sub ApagaTransferencia(idTranferencia As Integer)
        MatriculaTransferida.Delete(idTranferencia)
    End Sub

    ''' <summary>
    ''' Saves the transfer details on the MatriculaTransferida row with key pkMatriculaTransferida,
    ''' then sets every line of the matricula to situation Transferida. The lines' DataSituacao is
    ''' left as it was.
    ''' </summary>
    Public Sub GuardaTransferencia(pkMatriculaTransferida As Integer,
                                   pkMatricula As Integer, pkTipoEscola As Integer, codigoEscola As Integer, nomeEscola As String)

        Dim mmHis As New MatriculaTransferida(pkMatriculaTransferida)

        mmHis.Fk_Matricula = pkMatricula
        mmHis.Fk_TipologiaEscolaMISI = pkTipoEscola
        mmHis.CodigoEscola = codigoEscola
        mmHis.NomeEscola = nomeEscola
        mmHis.Save()

        ' actualizar situacao
        Dim linhas = New LinhaMatriculaCollection().Where(LinhaMatricula.Columns.Fk_Matricula, pkMatricula).Load
        For Each linha In linhas
            linha.Fk_SituacaoMatricula = Enumerados.SituacaoLinhaMatricula.Transferida
        Next

        linhas.BatchSave()

    End Sub

    Public Sub GuardaOrdemNaTurma(ordem As Integer, idMatricula As Integer)
        Dim mmM As New Matricula(idMatricula)
        mmM.NumeroOrdemTurma = ordem
        mmM.Save()
    End Sub

    ''' <summary>
    ''' Saves the matricula's DataMatricula, then each listed line's situation and date. The same
    ''' situation is also copied to every HabilitacoesRecorrenteDisciplinasModulo of the student for
    ''' that discipline and grupo, across all of the student's HabilitacoesRecorrente records. One
    ''' module query and one BatchSave run per line.
    ''' </summary>
    Public Sub GuardaAnulacaoMatricula(lMatrics As List(Of DTODisciplinasMatriculaNew), matric As DTOMatriculaNew)

        Dim mTurma As New Turma(matric.FK_Turma)
        ' gravar data e avancar
        Dim nMat As New Matricula(matric.PK_Matricula)
        nMat.DataMatricula = matric.DataMatricula
        nMat.Save()

        For Each disc As DTODisciplinasMatriculaNew In lMatrics

            Dim linhaM As New LinhaMatricula(disc.FK_LinhaMatricula)
            linhaM.Fk_SituacaoMatricula = disc.FK_Situacao
            linhaM.DataSituacao = disc.DataSituacao
            linhaM.Save()

            ' vamos aproveitar e guardar as classificacoes nas habilitacoes do aluno
            Dim listaModulosDisciplinasHab As HabilitacoesRecorrenteDisciplinasModuloCollection = DB.Select().From(HabilitacoesRecorrenteDisciplinasModulo.Schema) _
                    .InnerJoin(HabilitacoesRecorrenteDisciplina.Pk_HabilitacoesRecorrenteDisciplinasColumn, HabilitacoesRecorrenteDisciplinasModulo.Fk_HabilitacoesRecorrenteDisciplinasColumn) _
                    .InnerJoin(HabilitacoesRecorrente.Pk_HabilitacoesRecorrenteColumn, HabilitacoesRecorrenteDisciplina.Fk_HabilitacoesRecorrenteColumn) _
                    .Where(HabilitacoesRecorrente.Columns.Fk_Aluno).IsEqualTo(matric.FK_Aluno) _
                    .And(HabilitacoesRecorrenteDisciplina.Columns.Fk_Disciplina).IsEqualTo(disc.PK_Disciplina) _
                    .And(HabilitacoesRecorrenteDisciplina.Columns.Fk_GrupoOpcaoDisciplina).IsEqualTo(disc.FK_GrupoOpcaoDisciplinar) _
                    .ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection)()


            For Each modDisc In listaModulosDisciplinasHab
                modDisc.Fk_Situacao = disc.FK_Situacao
            Next

            listaModulosDisciplinasHab.BatchSave()

        Next

    End Sub

    ''' <summary>
    ''' Renumbers NumeroOrdemTurma from 1 upward in ascending order of student Nome. Example: a name
    ''' starting with A gets 1 and one starting with B gets 2. Students not found in IdentAluno
    ''' receive no number and are not counted.
    ''' </summary>
    Public Sub OrdenaAlfabeticamente(turma As DTOTurmaNew)

        ' obter alunos desta turma pela ordem
        Dim ds As DataTable = DB.Select("DISTINCT " & Matricula.Columns.Pk_Matricula,
                                        Matricula.Columns.Fk_Aluno) _
                                 .From(Matricula.Schema) _
                                 .InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
                                 .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
                                 .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
                                 .Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(turma.PK_Turma) _
                                 .ExecuteDataSet.Tables(0)

        ' obter cada aluno e ir atribuindo ordem
        Dim lAlunos = DataTables.Distinct(ds, Matricula.Columns.Fk_Aluno)

        ' Sorted by Nome in the query, so the loop index doubles as the new order number.
        Dim colAlunos = GalmelioDal.DALIDENT.DB.Select().From(IdentAluno.Schema) _
                            .Where(IdentAluno.Columns.Pk_IdentAluno).In(lAlunos) _
                            .OrderAsc(IdentAluno.Columns.Nome) _
                            .ExecuteAsCollection(Of IdentAlunoCollection)()

        For index = 1 To colAlunos.Count

            ' The student id comes from ds, so the filter finds at least one row. When the student
            ' has several matriculas in the turma, only the first row's matricula is renumbered.
            Dim idM As Integer = ds.Select(Matricula.Columns.Fk_Aluno & " = " & colAlunos(index - 1).Pk_IdentAluno)(0).Item(
                Matricula.Columns.Pk_Matricula)

            Dim mMat As New Matricula(idM)
            mMat.NumeroOrdemTurma = index
            mMat.Save()

        Next

    End Sub

    ''' <summary>
    ''' Overwrites every listed field of the EncarregadoEducacao linked to the matricula. If the
    ''' stored id loads no existing row (IsNew), a new row is created and the matricula is linked to
    ''' it; for an existing row the link is left as is.
    ''' </summary>
    Public Sub GravaDadosMatriculaEncEdu(IDMatricula As Integer, TipoEncEdu As Integer, Nome As String, Residencia As String, IDCodPostal As Integer, Telefone As String, Telemovel As String, Fax As String, Email As String, NIF As Integer, IDNacionalidade As Integer, IDNaturalidade As Integer, IDDistrito As Integer, IDConcelho As Integer, IDFreguesia As Integer, IDFormacaoProfissional As Integer, IDProfissao As Integer, IDSituacaoEmprego As Integer, sexo As String, dataNascimento As DateTime, idTipoDoc As Integer, docIdent As String, emailInstitucional As String)

        Dim neoEE As Boolean = False
        Dim linhaM As New Matricula(IDMatricula)
        Dim linhaEE As New EncarregadoEducacao(linhaM.EncarregadoEducacao)
        If linhaEE.IsNew Then
            neoEE = True
        End If
        linhaEE.Tipo = TipoEncEdu
        linhaEE.Nome = Nome
        linhaEE.Residencia = Residencia
        linhaEE.Fk_CodigoPostal = IDCodPostal
        linhaEE.Telefone = Telefone
        linhaEE.Telemovel = Telemovel
        linhaEE.Fax = Fax
        linhaEE.Email = Email
        linhaEE.EmailInstitucional = emailInstitucional
        linhaEE.Nif = NIF
        linhaEE.Fk_Nacionalidade = IDNacionalidade
        linhaEE.Fk_Naturalidade = IDNaturalidade
        linhaEE.Fk_Distrito = IDDistrito
        linhaEE.Fk_Concelho = IDConcelho
        linhaEE.Fk_Freguesia = IDFreguesia
        linhaEE.Fk_FormacaoProfissional = IDFormacaoProfissional
        linhaEE.Fk_Profissao = IDProfissao
        linhaEE.Fk_SituacaoEmprego = IDSituacaoEmprego
        linhaEE.Sexo = sexo
        linhaEE.IdTipoDoc = idTipoDoc
        linhaEE.DocIdent = docIdent
        ' A Date value always passes IsDate, so the year test decides: a year before 1900, such as
        ' that of a default DateTime, clears DataNascimento.
        If IsDate(dataNascimento) AndAlso dataNascimento.Year >= 1900 Then
            linhaEE.DataNascimento = dataNascimento
        Else
            linhaEE.DataNascimentoHasValue = False
        End If

        linhaEE.Save()

        ' Only a newly created record needs its id written into the matricula.
        If neoEE Then

            ' Grava novo EncEdu na matricula
            linhaM.EncarregadoEducacao = linhaEE.Pk_EncarregadoEducacao
            linhaM.Save()

        End If

    End Sub

    Public Sub GravaDadosMatriculaObservacoes(IDMatricula As Integer, Observacoes As String)

        Dim linhaM As New Matricula(IDMatricula)
        linhaM.Observacoes = Observacoes
        linhaM.Save()

    End Sub

    ''' <summary>
    ''' Saves the supplementary fields. The Integer flags become True only when equal to 1, so 0, 2
    ''' or -1 all give False. Inicio_Cooperacao and Validade_Cooperacao are parsed with
    ''' UtilService.CDateMinha and cut to the date; a blank or whitespace string clears them.
    ''' </summary>
    Public Sub GravaDadosMatriculaSuplementar(IDMatricula As Integer, SairLivre As Integer, SairAlmoco As Integer, SairTempo As Integer _
                                              , Trabalhador As Boolean, AlunoNEE As Boolean, EscalaoASe As String, EscalaoEIniciativas As String, Transporte As Integer _
                                              , Zona As Integer, ContratoME As Integer, IDRegime_Patrocinio As Integer, Escola_Patrocinio As String, Grau_Patrocinio As Integer _
                                              , Capitacao_Desenvol As Double, Encaminhamento_Cooperacao As String, Inicio_Cooperacao As String _
                                              , Validade_Cooperacao As String, EscalaoAbono As Integer, ExpMISI As Boolean,
                                              reduzTurma As Integer, Acompanhado As Integer, Furos As Integer, Intervalos As Integer)

        Dim linhaM As New Matricula(IDMatricula)

        linhaM.AutorizaSairLivre = (SairLivre = 1)
        linhaM.AutorizaSairAlmoco = (SairAlmoco = 1)
        linhaM.AutorizaSairTempo = (SairTempo = 1)
        linhaM.AutorizaSairAcompanhado = (Acompanhado = 1)
        linhaM.AutorizaSairFuros = (Furos = 1)
        linhaM.AutorizaSairIntervalos = (Intervalos = 1)
        linhaM.UsaTransporte = (Transporte = 1)
        ' ReduzTurma takes the integer as given, unlike the Integer flags above, which become
        ' booleans.
        linhaM.ReduzTurma = reduzTurma
        linhaM.TrabalhadorEstudante = Trabalhador
        linhaM.AlunoComNEE = AlunoNEE
        linhaM.EscalaoAse = EscalaoASe
        linhaM.EscalaoEIniciativas = EscalaoEIniciativas
        linhaM.EscalaoAbonoFamilia = EscalaoAbono
        linhaM.Zona = Zona
        linhaM.Fk_ContratoME = ContratoME
        linhaM.IDRegime_Patrocinio = IDRegime_Patrocinio
        linhaM.EscolaEnsinoRegular_Patrocinio = Escola_Patrocinio
        linhaM.Grau_Patrocinio = Grau_Patrocinio
        linhaM.Capitacao_Desenvolvimento = Capitacao_Desenvol
        linhaM.Encaminhamento_Cooperacao = Encaminhamento_Cooperacao
        linhaM.ExportarAlunoMISI = ExpMISI
        If Trim(Inicio_Cooperacao) <> "" Then
            linhaM.Inicio_Cooperacao = UtilService.CDateMinha(Inicio_Cooperacao).Date
        Else
            linhaM.Inicio_CooperacaoHasValue = False
        End If
        If Trim(Validade_Cooperacao) <> "" Then
            linhaM.Validade_Cooperacao = UtilService.CDateMinha(Validade_Cooperacao).Date
        Else
            linhaM.Validade_CooperacaoHasValue = False
        End If

        linhaM.Save()

    End Sub

    Public Sub GravaDadosMatriculaEstatistico(IDMatricula As Integer, TemComputador As Integer, TemInternet As Integer _
                                              , HorasApoio As Double, AbandonouApoio As Boolean, Actividade As Boolean, HorasActividade As Integer _
                                              , Despacho50_2005 As Integer, dataTrabEstudante As String)

        Dim linhaM As New Matricula(IDMatricula)
        ' Same pattern for the statistical fields: only 1 means True for TemComputador and
        ' TemInternet, and a dataTrabEstudante that IsDate rejects clears the date.
        linhaM.TemComputador = (TemComputador = 1)
        linhaM.TemInternet = (TemInternet = 1)
        linhaM.HorasApoio = HorasApoio
        linhaM.AbandonouApoio = AbandonouApoio
        linhaM.ActividadeOrientacao = Actividade
        linhaM.HorasActividade = HorasActividade
        linhaM.Despacho50_2005 = Despacho50_2005
        If IsDate(dataTrabEstudante) Then
            linhaM.DataTrabalhadorEstudante = CDate(dataTrabEstudante)
        Else
            linhaM.DataTrabalhadorEstudanteHasValue = False
        End If
        linhaM.Save()

    End Sub

    ''' <summary>
    ''' Returns the EncarregadoEducacao as a flat list of 25 strings per row, in fixed positions
    ''' that must be read by index. The order is Tipo, Nome, Residencia, Fk_CodigoPostal, then the
    ''' postal code's Codigo, CP3 and Localidade, then the phones, Email, Nif, the location and job
    ''' ids, DataNascimento, IdTipoDoc, DocIdent, Sexo and EmailInstitucional. Returns an empty list
    ''' when no row has the id.
    ''' </summary>
    Public Function DaDadosEncarregadoEducacao(IDEncEdu As Integer) As List(Of String)


        Dim ListaResultados As New List(Of String)

        Dim dtdados As DataTable = DB.Select(
                            EncarregadoEducacao.Columns.Tipo,
                            EncarregadoEducacao.Columns.Nome,
                            EncarregadoEducacao.Columns.Residencia,
                            EncarregadoEducacao.Columns.Fk_CodigoPostal,
                            EncarregadoEducacao.Columns.Telefone,
                            EncarregadoEducacao.Columns.Telemovel,
                            EncarregadoEducacao.Columns.Fax,
                            EncarregadoEducacao.Columns.Email,
                            EncarregadoEducacao.Columns.Nif,
                            EncarregadoEducacao.Columns.Fk_Nacionalidade,
                            EncarregadoEducacao.Columns.Fk_Naturalidade,
                            EncarregadoEducacao.Columns.Fk_Distrito,
                            EncarregadoEducacao.Columns.Fk_Concelho,
                            EncarregadoEducacao.Columns.Fk_Freguesia,
                            EncarregadoEducacao.Columns.Fk_FormacaoProfissional,
                            EncarregadoEducacao.Columns.Fk_Profissao,
                            EncarregadoEducacao.Columns.Fk_SituacaoEmprego,
                            EncarregadoEducacao.Columns.DataNascimento,
                            EncarregadoEducacao.Columns.IdTipoDoc,
                            EncarregadoEducacao.Columns.DocIdent,
                            EncarregadoEducacao.Columns.Sexo,
                            EncarregadoEducacao.Columns.EmailInstitucional
                ).From(EncarregadoEducacao.Schema _
                ).Where(EncarregadoEducacao.Columns.Pk_EncarregadoEducacao).IsEqualTo(IDEncEdu
                    ).ExecuteDataSet.Tables(0)
        DataTables.UnNullify(dtdados)

        If dtdados.Rows.Count = 0 Then
            Return ListaResultados
        End If

        ' The postal code row is loaded once, from the first row's Fk_CodigoPostal, and reused for
        ' each row.
        Dim idCodPostal = DataRows.Try(dtdados.Rows(0), EncarregadoEducacao.Columns.Fk_CodigoPostal, 0)
        Dim codpostal = New T_Codigos_Postai(idCodPostal)

        For Each LinhaDT As DataRow In dtdados.Rows

            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.Tipo))
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.Nome))
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.Residencia))
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.Fk_CodigoPostal))
            ListaResultados.Add(codpostal.Codigo)
            ListaResultados.Add(codpostal.CP3)
            ListaResultados.Add(codpostal.Localidade)
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.Telefone))
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.Telemovel))
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.Fax))
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.Email))
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.Nif))
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.Fk_Nacionalidade))
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.Fk_Naturalidade))
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.Fk_Distrito))
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.Fk_Concelho))
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.Fk_Freguesia))
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.Fk_FormacaoProfissional))
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.Fk_Profissao))
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.Fk_SituacaoEmprego))
            Dim dataNasc As String = ""
            Dim dDatNasc As Date = DataRows.Try(Of Date)(LinhaDT, EncarregadoEducacao.Columns.DataNascimento, #1/1/1900#)
            ' 1/1/1900 is the fallback for a missing date and becomes an empty string; any other
            ' year is formatted with To_ddmmyyyy_ZeroPadded.
            If dDatNasc.Year <> 1900 Then
                dataNasc = dDatNasc.To_ddmmyyyy_ZeroPadded
            End If
            ListaResultados.Add(dataNasc)
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.IdTipoDoc))
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.DocIdent))
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.Sexo))
            ListaResultados.Add(DataRows.Try(LinhaDT, EncarregadoEducacao.Columns.EmailInstitucional))

        Next

        Return ListaResultados

    End Function

    ''' <summary>
    ''' Returns IDLinhaMatricula first, followed by the student's lines for IDDisciplina in earlier
    ''' school years of the same course and NumeroOfertaCurso, outside the given AnoLectivo. The
    ''' turma's school year comes from the NomeAnoEscolar Designacao, and year 10 returns the given
    ''' line alone. Example: year 12 looks for lines of year 11 and then year 10, one query each.
    ''' </summary>
    Public Function DaListaIDLinhasMatriculasCursoAluno(PKAluno As Integer, IDTurma As Integer, IDLinhaMatricula As Integer, IDMatricula As Integer, IDDisciplina As Integer, AnoLectivo As Integer) As List(Of Integer)
        Dim DataSet As New DataSet
        Dim IDCurso As Integer
        Dim AnoEscola As Integer
        Dim NumeroAnoC As Integer
        Dim ListaIDLinhaMat As New List(Of Integer)
        Dim NumOfertaCurso As Integer

        AnoEscola = 0
        ListaIDLinhaMat.Add(IDLinhaMatricula)

        DataSet = DB.Select(Tables.NomeAnoEscolar & "." & NomeAnoEscolar.Columns.Designacao, Turma.Columns.Designacao, Turma.Columns.NumeroOfertaCurso).From(Turma.Schema).InnerJoin(NomeAnoEscolar.Pk_NomeAnoEscolarColumn, Turma.Fk_AnoColumn).Where(Turma.Columns.Pk_Turma).IsEqualTo(IDTurma).ExecuteDataSet
        For Each DR1 As DataRow In DataSet.Tables(0).Rows
            NumOfertaCurso = DR1.Item("NumeroOfertaCurso")
            ' Designacao is converted with CInt. Only 10, 11 and 12 set AnoEscola, so other values
            ' leave it at 0, and the year loop below then runs no iteration.
            Select Case CInt(DR1.Item(0))
                Case 10
                    AnoEscola = 10
                Case 11
                    AnoEscola = 11
                Case 12
                    AnoEscola = 12
            End Select
        Next

        If AnoEscola = 10 Then
            Return ListaIDLinhaMat
        End If


        DataSet = DB.Select(New Aggregate(MatrizCurricular.Fk_CursoColumn, "IDCurso", AggregateFunction.GroupBy), New Aggregate(OfertaCurricular.Fk_TurmaColumn, AggregateFunction.GroupBy)).From(OfertaCurricular.Schema).InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma).ExecuteDataSet

        ' Takes the first course found for the turma's offers; the turma must have at least one
        ' OfertaCurricular, or Rows(0) fails.
        IDCurso = DataSet.Tables(0).Rows(0)(0)

        For NumeroAnoC = AnoEscola - 1 To 10 Step -1
            ' The school year is matched through a subquery on the NomeAnoEscolar Designacao equal
            ' to NumeroAnoC; grouping on every selected column makes each line appear once.
            DataSet = DB.Select(New Aggregate(LinhaMatricula.Pk_LinhaMatriculaColumn, "IDLinhaMatricula", AggregateFunction.GroupBy), New Aggregate(Turma.DesignacaoColumn, "NomeTurma", AggregateFunction.GroupBy), New Aggregate(MatrizCurricular.Fk_CursoColumn, "IDCurso", AggregateFunction.GroupBy), New Aggregate(Matricula.Fk_AlunoColumn, AggregateFunction.GroupBy), New Aggregate(Turma.AnoLectivoColumn, AggregateFunction.GroupBy), New Aggregate(Turma.Fk_AnoColumn, AggregateFunction.GroupBy), New Aggregate(MatrizCurricular.Fk_DisciplinaColumn, AggregateFunction.GroupBy)).From(Turma.Schema).InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn).InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn).InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).InnerJoin(Curso.Pk_CursoColumn, MatrizCurricular.Fk_CursoColumn).InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn).InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn).InnerJoin(NomeAnoEscolar.Pk_NomeAnoEscolarColumn, Turma.Fk_AnoColumn).Where(Matricula.Columns.Fk_Aluno).IsEqualTo(PKAluno).And(MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(IDDisciplina).[And](Turma.Columns.Fk_Ano).In(DB.Select(NomeAnoEscolar.Columns.Pk_NomeAnoEscolar).From(NomeAnoEscolar.Schema).Where(NomeAnoEscolar.Columns.Designacao).IsEqualTo(NumeroAnoC)).[And](MatrizCurricular.Columns.Fk_Curso).IsEqualTo(IDCurso).[And](Turma.Columns.AnoLectivo).IsNotEqualTo(AnoLectivo).[And](Turma.Columns.NumeroOfertaCurso).IsEqualTo(NumOfertaCurso).ExecuteDataSet
            For Each linhaBD1 As DataRow In DataSet.Tables(0).Rows
                ListaIDLinhaMat.Add(linhaBD1.Item("IDLinhaMatricula"))
            Next
        Next

        Return ListaIDLinhaMat

    End Function

    ''' <summary>
    ''' Returns the ids of the student's matriculas in any turma sharing the NumeroOfertaCurso of
    ''' IDTurma, in any year; the Contains check keeps duplicates out of the list.
    ''' </summary>
    Public Function DaListaIDsMatriculasCursoAluno(IDAluno As Integer, IDTurma As Integer) As List(Of Integer)

        Dim ListaIDsMatriculas As New List(Of Integer)
        Dim turma1 As New Turma(IDTurma)

        Dim NumTurno = turma1.NumeroOfertaCurso

        Dim DataTable1 As DataSet = DB.Select(New Aggregate(LinhaMatricula.Fk_MatriculaColumn, "IDMatricula", AggregateFunction.GroupBy)).From(Turma.Schema) _
            .InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn) _
            .InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn) _
            .InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
            .InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn) _
            .Where(Matricula.Columns.Fk_Aluno).IsEqualTo(IDAluno).[And](Turma.Columns.NumeroOfertaCurso).IsEqualTo(NumTurno).ExecuteDataSet

        For Each DataRow1 As DataRow In DataTable1.Tables(0).Rows
            If Not ListaIDsMatriculas.Contains(DataRow1.Item("IDMatricula")) Then
                ListaIDsMatriculas.Add(DataRow1.Item("IDMatricula"))
            End If
        Next

        Return ListaIDsMatriculas

    End Function

    ''' <summary>
    ''' Returns the id of the student's matricula in the turma, or 0 when there is none; if there
    ''' are several, the first row returned wins.
    ''' </summary>
    Public Function DaIDMatriculaAluno(IDAluno As Integer, IDTurma As Integer) As Integer

        Dim dt As DataSet = DB.Select(New Aggregate(Matricula.Pk_MatriculaColumn, "IDMatricula", AggregateFunction.GroupBy), New Aggregate(OfertaCurricular.Fk_TurmaColumn, AggregateFunction.GroupBy), New Aggregate(Matricula.Fk_AlunoColumn, AggregateFunction.GroupBy)).From(Matricula.Schema) _
            .InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
            .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
            .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
            .Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma) _
            .And(Matricula.Columns.Fk_Aluno).IsEqualTo(IDAluno).ExecuteDataSet

        If dt.Tables(0).Rows.Count = 0 Then
            Return 0
        Else
            Return dt.Tables(0).Rows(0)("IDMatricula")
        End If

    End Function

    ''' <summary>
    ''' Returns the id of the matricula's line for IDDisciplina, or 0 when there is none. The inner
    ''' joins down to NomeAnoEscolar and Curso also drop lines whose turma year or course rows are
    ''' missing.
    ''' </summary>
    Public Function DaIDLinhaMatriculaPelaMatriculaDisciplina(IDMatricula As Integer, IDDisciplina As Integer) As Integer
        Dim LinhaBDD As DataSet

        LinhaBDD = DB.Select(New Aggregate(LinhaMatricula.Pk_LinhaMatriculaColumn, "IDLinhaMatricula", AggregateFunction.GroupBy), New Aggregate(Matricula.Pk_MatriculaColumn, AggregateFunction.GroupBy), New Aggregate(MatrizCurricular.Fk_DisciplinaColumn, AggregateFunction.GroupBy)).From(Turma.Schema).InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn).InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn).InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).InnerJoin(Curso.Pk_CursoColumn, MatrizCurricular.Fk_CursoColumn).InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn).InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn).InnerJoin(NomeAnoEscolar.Pk_NomeAnoEscolarColumn, Turma.Fk_AnoColumn).Where(Matricula.Columns.Pk_Matricula).IsEqualTo(IDMatricula).[And](MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(IDDisciplina).ExecuteDataSet

        ' A non-zero row count converts to True.
        If LinhaBDD.Tables(0).Rows.Count Then
            Return LinhaBDD.Tables(0).Rows(0)(0)
        End If

        Return 0

    End Function

    ''' <summary>
    ''' True when the student has at least one line in an offer of this turma.
    ''' </summary>
    Public Function VerificaAlunoJaMatriculaNaTurma(idAluno As Integer, idTurma As Integer) As Boolean

        Return (DB.Select(Matricula.Columns.Pk_Matricula) _
            .From(Turma.Schema) _
            .InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn) _
            .InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn) _
            .InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
            .InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn) _
            .Where(Turma.Columns.Pk_Turma).IsEqualTo(idTurma) _
            .And(Matricula.Columns.Fk_Aluno).IsEqualTo(idAluno)) _
            .ExecuteDataSet.Tables(0).Rows.Count > 0


    End Function

    ''' <summary>
    ''' True when the student has a line in a different turma in the same AnoLectivo; the given
    ''' turma itself is excluded.
    ''' </summary>
    Public Function VerificaAlunoJaMatricula(idAluno As Integer, anoLectivo As Integer, idTurma As Integer) As Boolean

        Return (DB.Select(Matricula.Columns.Pk_Matricula) _
            .From(Turma.Schema) _
            .InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn) _
            .InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn) _
            .InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
            .InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn) _
            .Where(Turma.Columns.AnoLectivo).IsEqualTo(anoLectivo) _
            .And(Matricula.Columns.Fk_Aluno).IsEqualTo(idAluno) _
            .And(Turma.Columns.Pk_Turma).IsNotEqualTo(idTurma)) _
            .ExecuteDataSet.Tables(0).Rows.Count > 0


    End Function

    ''' <summary>
    ''' Returns "NumeroProcesso - Nome" for the matricula's student.
    ''' </summary>
    Public Function DaNomeAlunoComProcesso(idMatricula As Integer) As String
        Dim matric As New Matricula(idMatricula)
        Dim aluno As New IdentAluno(matric.Fk_Aluno)

        Return CStr(aluno.NumeroProcesso) & " - " & aluno.Nome

    End Function


End Class
End Namespace
