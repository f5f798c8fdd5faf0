' Builds enrolment menu rows for recurrent courses from a student's stored habilitations, meaning
' the per-discipline module grades and situations, and writes module situations back. The
' constructor caches one course's curricular rows so that VerificaDisciplinaOferecidaNoAno can
' answer by filtering in memory; no other method reads that cache. Both DaRegistos methods first
' resolve the official course linked to the enrolment's class. They then load the student's
' habilitation, its disciplines and their modules, and turn each discipline into one
' DTOMenuMatriculaNew with nine module slots. The second variant delegates that conversion to
' GeraListaDisciplinas and also appends disciplines from habilitations in other courses.
' GuardaSituacaoHabilitacoes goes the other way, saving the situations of three module records
' chosen by a year id.
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core.Extensions.Collections
Imports TelsaTraDAL
Imports RecorrenteService.DALDTOs
Imports System.ServiceModel
Imports TelsaTraDAL.DAL
Imports SubSonic

Namespace Services
    Public Class CursoRecorrenteService

        ''' <summary>
        ''' Holds the curricular rows of the course given to the constructor, one row per course,
        ''' matrix entry and distribution year combination.
        ''' </summary>
        Private dtCurso As DataTable


        ''' <summary>
        ''' Uses inner joins, so matrix entries without any distribution year are left out, and an
        ''' unknown course id yields an empty table, which makes every later check false.
        ''' </summary>
        Public Sub New(idCurso As Integer)

            dtCurso = DB.Select(Curso.Columns.Pk_Curso,
                       Curso.Columns.Nome,
                       Curso.Columns.CodigoInterno,
                       MatrizCurricular.Columns.Pk_MatrizCurricular,
                       MatrizCurricular.Columns.Fk_Disciplina,
                       MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar,
                       DistribuicaoCurricular.Columns.Pk_DistribuicaoCurricular,
                       DistribuicaoCurricular.Columns.Ano).From(Curso.Schema).InnerJoin(MatrizCurricular.Fk_CursoColumn, Curso.Pk_CursoColumn).InnerJoin(
                   DistribuicaoCurricular.Fk_MatrizCurricularColumn, MatrizCurricular.Pk_MatrizCurricularColumn).Where(Curso.Columns.Pk_Curso).IsEqualTo(idCurso).ExecuteDataSet().Tables(0)
            dtCurso.UnNullify()
        End Sub
        ''' <summary>
        ''' Answers from the table cached at construction without querying again, so it reflects the
        ''' data as it was when the service was created.
        ''' </summary>
        Public Function VerificaDisciplinaOferecidaNoAno(idDisciplina As Integer, idGrupo As Integer, idComp As Integer, ano As Integer) As Boolean
            ' For idDisciplina 12, idGrupo 0 and ano 11, the filter reads "<discipline column> =
            ' 12 AND <group column> = 0 AND <year column> = 11". The integers are concatenated
            ' straight into the DataTable expression, and any matching row makes Length positive.
            Return dtCurso.Select(MatrizCurricular.Columns.Fk_Disciplina & " = " & idDisciplina & " AND " & MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar & _
                                " = " & idGrupo & " AND " & DistribuicaoCurricular.Columns.Ano & _
                               " = " & ano).Length > 0

        End Function

        ''' <summary>
        ''' Returns an empty list as soon as a step finds nothing: no offer for the class, no
        ''' official course for its code, or no habilitation for the student in that course.
        ''' </summary>
        Public Function DaRegistosDaMatriculaHabilitacao(matricula As DTOMatriculaNew) As List(Of DTOMenuMatriculaNew)
            Dim menu As New List(Of DTOMenuMatriculaNew)

            Dim idTurma As Integer = matricula.FK_Turma

            ' Follows the class's curricular offers through the matrix to their courses and keeps
            ' the distinct internal codes.
            Dim dados As DataTable = DB.Select("DISTINCT " & Curso.Columns.CodigoInterno).From(OfertaCurricular.Schema).InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
                            .InnerJoin(Curso.Pk_CursoColumn, MatrizCurricular.Fk_CursoColumn).Where(OfertaCurricular.Fk_TurmaColumn).IsEqualTo(idTurma).ExecuteDataSet().Tables(0)

            If dados.Rows.Count = 0 Then Return menu

            ' Only the first returned code is used, so a class whose offers span several codes
            ' resolves through whichever row comes first.
            Dim idMCIST As Integer = CInt(dados.Rows(0)(0))
            ' The official course shares that internal code and has CursoOficial different from 0.
            ' ExecuteSingle gives Nothing when no course matches, which ends the method.
            Dim cursoOf As Curso = DB.Select().From(Curso.Schema).Where(Curso.Columns.CodigoInterno).IsEqualTo(idMCIST).And(Curso.Columns.CursoOficial).IsNotEqualTo(0).ExecuteSingle(Of Curso)
            If cursoOf Is Nothing Then Return menu
            ' This habilitation is the student's record for the official course, and its key
            ' drives every load that follows.
            Dim montarHab As HabilitacoesRecorrente = DB.Select().From(HabilitacoesRecorrente.Schema).Where(HabilitacoesRecorrente.Columns.Fk_Aluno).IsEqualTo(matricula.FK_Aluno).And(HabilitacoesRecorrente.Columns.Fk_Curso).IsEqualTo(cursoOf.Pk_Curso).ExecuteSingle(Of HabilitacoesRecorrente)
            If montarHab Is Nothing Then Return menu

            Dim habDisciplina As List(Of HabilitacoesRecorrenteDisciplina) = (New HabilitacoesRecorrenteDisciplinaCollection).Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente, montarHab.Pk_HabilitacoesRecorrente).Load().GetList()

            'disciplinas 
            Dim lDisciplinas As IEnumerable(Of Integer) = habDisciplina.Distinct(Of Integer)(HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas)

            'modulos das disciplinas 
            Dim habDmodulos As List(Of HabilitacoesRecorrenteDisciplinasModulo) = DB.Select().From(HabilitacoesRecorrenteDisciplinasModulo.Schema).Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).In(lDisciplinas).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection).GetList()

            ' Loads all situations once, so the loop can turn situation ids into abbreviations in
            ' memory.
            Dim lSitMatricula As List(Of SituacaoMatricula) = (New SituacaoMatriculaCollection).Load().GetList()

            For Each d In habDisciplina
                Dim idA = d.Fk_Disciplina
                Dim idG = d.Fk_GrupoOpcaoDisciplina
                Dim pkHabDisc = d.Pk_HabilitacoesRecorrenteDisciplinas

                ' Matches the habilitation discipline to the enrolment by both discipline id and
                ' option group. A miss marks the row as not enrolled and leaves the enrolment line
                ' and offer number at 0.
                Dim dtoD = matricula.ListaDisciplinasMatricula.Find(Function(x) x.PK_Disciplina = idA And x.FK_GrupoOpcaoDisciplinar = idG)
                Dim estaMatriculado As Boolean = True
                Dim pkLinMatr As Integer = 0
                Dim idOferta As Integer = 0
                If dtoD Is Nothing Then
                    estaMatriculado = False
                Else
                    pkLinMatr = dtoD.FK_LinhaMatricula
                    idOferta = (New OfertaTurno(dtoD.FK_OfertaTurno)).Numero
                End If
                ' Collects this discipline's modules in the order the module query returned them.
                ' Their count and position decide which slot each one fills below.
                Dim hrdm = habDmodulos.FindAll(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = pkHabDisc)

                ' Builds a placeholder with zero ids, grade 0, date 1900-01-01, empty text and
                ' False. Each slot takes its own Clone, so a slot left unfilled is still a
                ' separate object.
                Dim modulo As New DTOMenuMatriculaModuloNew(0, 0, 0, New Date(1900, 1, 1), 0, "", False)
                Dim modulo1 As DTOMenuMatriculaModuloNew = modulo.Clone
                Dim modulo2 As DTOMenuMatriculaModuloNew = modulo.Clone
                Dim modulo3 As DTOMenuMatriculaModuloNew = modulo.Clone
                Dim modulo4 As DTOMenuMatriculaModuloNew = modulo.Clone
                Dim modulo5 As DTOMenuMatriculaModuloNew = modulo.Clone
                Dim modulo6 As DTOMenuMatriculaModuloNew = modulo.Clone
                Dim modulo7 As DTOMenuMatriculaModuloNew = modulo.Clone
                Dim modulo8 As DTOMenuMatriculaModuloNew = modulo.Clone
                Dim modulo9 As DTOMenuMatriculaModuloNew = modulo.Clone

                For i = 0 To hrdm.Count - 1
                    Dim nota As Double = hrdm(i).Nota
                    Dim notaF As String = (New UtilService).IfZeroReturnVal(nota, "")

                    ' A zero grade with a nonzero module situation (the Integer is tested as a
                    ' Boolean) replaces the grade text with that situation's abbreviation from
                    ' lSitMatricula.
                    If hrdm(i).Nota = 0 Then
                        If hrdm(i).Fk_Situacao Then
                            notaF = lSitMatricula.Find(Function(x) x.Pk_SituacaoMatricula = hrdm(i).Fk_Situacao).Abreviatura
                        End If
                    End If

                    Dim dtoMModuloN = New DTOMenuMatriculaModuloNew(hrdm(i).Pk_HabilitacoesRecorrenteDisciplinasModulos, hrdm(i).Fk_Modulo, hrdm(i).Nota, hrdm(i).DataNota, hrdm(i).Fk_Situacao, notaF, hrdm(i).NotaEquivalencia)

                    ' Only module counts of 3, 6 or 9 fill slots; any other count leaves all nine
                    ' as placeholders. The row constructor takes the slots in the order
                    ' 1,2,3,7,8,9,4,5,6. With nine modules, rows 0–8 reach its positions 1–9
                    ' unchanged. With six, rows 0–5 fill positions 1–6. With three, rows 0–2 land
                    ' in positions 7–9.
                    Select Case True
                        'recorrencia
                        Case hrdm.Count - 1 = 2 And i = 0
                            modulo4 = dtoMModuloN
                        Case hrdm.Count - 1 = 2 And i = 1
                            modulo5 = dtoMModuloN
                        Case hrdm.Count - 1 = 2 And i = 2
                            modulo6 = dtoMModuloN
                        Case hrdm.Count - 1 = 5 And i = 0
                            modulo1 = dtoMModuloN
                        Case hrdm.Count - 1 = 5 And i = 1
                            modulo2 = dtoMModuloN
                        Case hrdm.Count - 1 = 5 And i = 2
                            modulo3 = dtoMModuloN
                        Case hrdm.Count - 1 = 5 And i = 3
                            modulo7 = dtoMModuloN
                        Case hrdm.Count - 1 = 5 And i = 4
                            modulo8 = dtoMModuloN
                        Case hrdm.Count - 1 = 5 And i = 5
                            modulo9 = dtoMModuloN
                        Case hrdm.Count - 1 = 8 And i = 0
                            modulo1 = dtoMModuloN
                        Case hrdm.Count - 1 = 8 And i = 1
                            modulo2 = dtoMModuloN
                        Case hrdm.Count - 1 = 8 And i = 2
                            modulo3 = dtoMModuloN
                        Case hrdm.Count - 1 = 8 And i = 3
                            modulo7 = dtoMModuloN
                        Case hrdm.Count - 1 = 8 And i = 4
                            modulo8 = dtoMModuloN
                        Case hrdm.Count - 1 = 8 And i = 5
                            modulo9 = dtoMModuloN
                        Case hrdm.Count - 1 = 8 And i = 6
                            modulo4 = dtoMModuloN
                        Case hrdm.Count - 1 = 8 And i = 7
                            modulo5 = dtoMModuloN
                        Case hrdm.Count - 1 = 8 And i = 8
                            modulo6 = dtoMModuloN

                    End Select
                Next

                'GeraRegisto linha disciplina
                menu.Add(New DTOMenuMatriculaNew(pkLinMatr, matricula.PK_Matricula, d.Fk_Disciplina, d.Fk_GrupoOpcaoDisciplina, d.Fk_Componente, d.NomeDisciplina, idOferta, estaMatriculado, d.ClassificacaoFinal, modulo1, modulo2, modulo3, modulo7, modulo8, modulo9, modulo4, modulo5, modulo6))
            Next
            ' Rows come out in the order of the habilitation's disciplines as loaded.
            Return menu
        End Function


        ''' <summary>
        ''' Saves the situation of three module records of one menu row. An idAno of 14, 15 or 16
        ''' selects the Modulo10, Modulo11 or Modulo12 triplet respectively.
        ''' </summary>
        Public Sub GuardaSituacaoHabilitacoes(hab As DTOMenuMatriculaNew, idAno As Integer)
            Dim habModulos As New HabilitacoesRecorrenteDisciplinasModuloCollection

            Dim pkM1 As Integer = 0
            Dim pkM2 As Integer = 0
            Dim pkM3 As Integer = 0
            Dim fkSit1 As Integer = 0
            Dim fkSit2 As Integer = 0
            Dim fkSit3 As Integer = 0


            ' Any other idAno leaves every key and situation at 0, and the three records are still
            ' built from key 0 and saved.
            Select Case idAno
                Case 14
                    pkM1 = hab.Modulo10_1.Pk_HabModulo
                    pkM2 = hab.Modulo10_2.Pk_HabModulo
                    pkM3 = hab.Modulo10_3.Pk_HabModulo
                    fkSit1 = hab.Modulo10_1.Fk_Situacao
                    fkSit2 = hab.Modulo10_2.Fk_Situacao
                    fkSit3 = hab.Modulo10_3.Fk_Situacao
                Case 15
                    pkM1 = hab.Modulo11_1.Pk_HabModulo
                    pkM2 = hab.Modulo11_2.Pk_HabModulo
                    pkM3 = hab.Modulo11_3.Pk_HabModulo
                    fkSit1 = hab.Modulo11_1.Fk_Situacao
                    fkSit2 = hab.Modulo11_2.Fk_Situacao
                    fkSit3 = hab.Modulo11_3.Fk_Situacao
                Case 16
                    pkM1 = hab.Modulo12_1.Pk_HabModulo
                    pkM2 = hab.Modulo12_2.Pk_HabModulo
                    pkM3 = hab.Modulo12_3.Pk_HabModulo
                    fkSit1 = hab.Modulo12_1.Fk_Situacao
                    fkSit2 = hab.Modulo12_2.Fk_Situacao
                    fkSit3 = hab.Modulo12_3.Fk_Situacao

            End Select

            ' Each record is constructed from its stored primary key, and only Fk_Situacao is set
            ' before it is queued in the collection.
            Dim modulo1 As New HabilitacoesRecorrenteDisciplinasModulo(pkM1)
            modulo1.Fk_Situacao = fkSit1
            Dim modulo2 As New HabilitacoesRecorrenteDisciplinasModulo(pkM2)
            modulo2.Fk_Situacao = fkSit2
            Dim modulo3 As New HabilitacoesRecorrenteDisciplinasModulo(pkM3)
            modulo3.Fk_Situacao = fkSit3
            habModulos.Add(modulo1)
            habModulos.Add(modulo2)
            habModulos.Add(modulo3)

            ' Saves the three queued records together through the collection's batch save.
            habModulos.BatchSave()

        End Sub

        ''' <summary>
        ''' The official course's disciplines are built first, so they take precedence over the same
        ''' discipline and group found in the student's other habilitations.
        ''' </summary>
        Public Function DaRegistosDaMatriculaHabilitacao2(matricula As DTOMatriculaNew) As List(Of DTOMenuMatriculaNew)


            Dim menu As New List(Of DTOMenuMatriculaNew)

            Dim idTurma As Integer = matricula.FK_Turma
            Dim cursoT As Curso = (New CursoServiceNew).DaCursoDaTurma(idTurma)

            Dim cursoOficial As Curso = (New CursoServiceNew).DaCursoOficial(cursoT.CodigoInterno)
            Dim idCurso As Integer = 0
            ' With no official course, idCurso stays 0. The lookup below then matches Fk_Curso =
            ' 0, and the later query takes every habilitation whose course is not 0.
            If Not cursoOficial Is Nothing Then idCurso = cursoOficial.Pk_Curso

            ' If several habilitations exist for the same student and course, FirstOrDefault keeps
            ' the first one returned.
            Dim montarHab As HabilitacoesRecorrente = DB.Select().From(HabilitacoesRecorrente.Schema).Where(HabilitacoesRecorrente.Columns.Fk_Aluno).IsEqualTo(matricula.FK_Aluno).And(HabilitacoesRecorrente.Columns.Fk_Curso).IsEqualTo(idCurso).ExecuteAsCollection(Of HabilitacoesRecorrenteCollection).FirstOrDefault


            If Not montarHab Is Nothing Then

                Dim habDisciplina As List(Of HabilitacoesRecorrenteDisciplina) = DB.Select().From(HabilitacoesRecorrenteDisciplina.Schema).Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente).IsEqualTo(montarHab.Pk_HabilitacoesRecorrente).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinaCollection).GetList()

                'disciplinas 
                Dim lDisciplinas As IEnumerable(Of Integer) = habDisciplina.Distinct(HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas)

                'modulos das disciplinas 
                Dim habDmodulos As List(Of HabilitacoesRecorrenteDisciplinasModulo) = DB.Select().From(HabilitacoesRecorrenteDisciplinasModulo.Schema).Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).In(lDisciplinas).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection).GetList()

                ' Passes the enrolment's discipline list so each row can be marked enrolled or not
                ' and carry its line and offer.
                menu.AddRange(GeraListaDisciplinas(matricula.PK_Matricula, habDisciplina, habDmodulos, matricula.ListaDisciplinasMatricula))
            End If


            ' Loads the student's habilitations in every course other than idCurso; this runs even
            ' when the official habilitation was missing.
            Dim lHABanos As HabilitacoesRecorrenteCollection = DB.Select().From(HabilitacoesRecorrente.Schema).Where(HabilitacoesRecorrente.Columns.Fk_Aluno).IsEqualTo(matricula.FK_Aluno).And(HabilitacoesRecorrente.Columns.Fk_Curso).IsNotEqualTo(idCurso).ExecuteAsCollection(Of HabilitacoesRecorrenteCollection)

            ' With no other habilitations, the official course rows, possibly none, are the whole
            ' result.
            If lHABanos.Count = 0 Then Return menu

            ' The collected habilitation keys become the IN list for their disciplines, and those
            ' discipline keys in turn become the IN list for the modules.
            Dim lHabs As IEnumerable(Of Integer) = lHABanos.Distinct(HabilitacoesRecorrente.Columns.Pk_HabilitacoesRecorrente)

            Dim habDisciplinaAnos As List(Of HabilitacoesRecorrenteDisciplina) = DB.Select().From(HabilitacoesRecorrenteDisciplina.Schema).Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente).In(lHabs).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinaCollection).GetList()
            'disciplinas 
            Dim lDisciplinasAnos As IEnumerable(Of Integer) = habDisciplinaAnos.Distinct(HabilitacoesRecorrenteDisciplina.Columns.Pk_HabilitacoesRecorrenteDisciplinas)

            'modulos das disciplinas 
            Dim habDmodulosAnos As List(Of HabilitacoesRecorrenteDisciplinasModulo) = DB.Select().From(HabilitacoesRecorrenteDisciplinasModulo.Schema).Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).In(lDisciplinasAnos).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection).GetList()

            ' All other habilitations are converted in one call, so their rows arrive in the order
            ' their disciplines were loaded.
            Dim lDTOM = GeraListaDisciplinas(matricula.PK_Matricula, habDisciplinaAnos, habDmodulosAnos, matricula.ListaDisciplinasMatricula)

            ' Because menu grows inside this loop, a discipline and group pair repeated across
            ' other habilitations is also added only once. For example, pair (30, 0) present in
            ' the official course and in two other courses appears once, with the official row.
            For Each dto In lDTOM
                Dim idd = dto.FK_Disciplina
                Dim idg = dto.FK_GrupoOpcaoDisciplinar

                'nao adiciona porque ja foi adicionada

                If menu.Find(Function(x) x.FK_Disciplina = idd And x.FK_GrupoOpcaoDisciplinar = idg) Is Nothing Then menu.Add(dto)

            Next

            Return menu

        End Function

        ''' <summary>
        ''' Converts habilitation disciplines into menu rows. Each discipline is matched to the
        ''' enrolment list by discipline and option group, and its modules fill nine slots. Rows
        ''' follow habDisciplina order and carry pkMatricula unchanged.
        ''' </summary>
        Private Function GeraListaDisciplinas(pkMatricula As Integer, habDisciplina As List(Of HabilitacoesRecorrenteDisciplina), habDModulos As List(Of HabilitacoesRecorrenteDisciplinasModulo), lDisciplinasMatric As List(Of DTODisciplinasMatriculaNew)) As List(Of DTOMenuMatriculaNew)


            Dim menu As New List(Of DTOMenuMatriculaNew)

            ' Loads all situations once per call, so the abbreviation lookups below run in memory.
            Dim lSitMatricula As List(Of SituacaoMatricula) = (New SituacaoMatriculaCollection).Load().GetList()

            For Each d In habDisciplina
                Dim idA = d.Fk_Disciplina
                Dim idG = d.Fk_GrupoOpcaoDisciplina
                Dim pkHabDisc = d.Pk_HabilitacoesRecorrenteDisciplinas

                Dim dtoD = lDisciplinasMatric.Find(Function(x) x.PK_Disciplina = idA And x.FK_GrupoOpcaoDisciplinar = idG)
                Dim estaMatriculado As Boolean = True
                Dim pkLinMatr As Integer = 0
                Dim idOferta As Integer = 0
                If dtoD Is Nothing Then
                    estaMatriculado = False
                Else
                    pkLinMatr = dtoD.FK_LinhaMatricula
                    idOferta = (New OfertaTurno(dtoD.FK_OfertaTurno)).Numero
                End If
                Dim hrdm = habDModulos.FindAll(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = pkHabDisc)

                Dim modulo As New DTOMenuMatriculaModuloNew(0, 0, 0, New Date(1900, 1, 1), 0, "", False)
                Dim modulo1 As DTOMenuMatriculaModuloNew = modulo.Clone
                Dim modulo2 As DTOMenuMatriculaModuloNew = modulo.Clone
                Dim modulo3 As DTOMenuMatriculaModuloNew = modulo.Clone

                Dim modulo4 As DTOMenuMatriculaModuloNew = modulo.Clone
                Dim modulo5 As DTOMenuMatriculaModuloNew = modulo.Clone
                Dim modulo6 As DTOMenuMatriculaModuloNew = modulo.Clone
                Dim modulo7 As DTOMenuMatriculaModuloNew = modulo.Clone
                Dim modulo8 As DTOMenuMatriculaModuloNew = modulo.Clone
                Dim modulo9 As DTOMenuMatriculaModuloNew = modulo.Clone

                For i = 0 To hrdm.Count - 1
                    Dim nota As Double = hrdm(i).Nota
                    Dim notaF As String = (New UtilService).IfZeroReturnVal(nota, "")

                    ' Unlike the first method, a zero grade shows a situation only when the
                    ' discipline is enrolled and the enrolment situation is 2, 3 or 4. The
                    ' module's own situation is preferred, and the enrolment's is used when the
                    ' module's is 0. For example, module situation 0 with enrolment situation 3
                    ' shows the abbreviation of situation 3.
                    If hrdm(i).Nota = 0 Then
                        Dim idxmod = i
                        If Not dtoD Is Nothing AndAlso dtoD.FK_Situacao.IsIn(New Integer() {2, 3, 4}) Then
                            Dim idSit = hrdm(idxmod).Fk_Situacao
                            If idSit = 0 Then idSit = dtoD.FK_Situacao
                            notaF = lSitMatricula.Find(Function(x) x.Pk_SituacaoMatricula = idSit).Abreviatura
                        End If
                    End If
                    Dim dtoMModuloN = New DTOMenuMatriculaModuloNew(hrdm(i).Pk_HabilitacoesRecorrenteDisciplinasModulos, hrdm(i).Fk_Modulo, hrdm(i).Nota, hrdm(i).DataNota, hrdm(i).Fk_Situacao, notaF, hrdm(i).NotaEquivalencia)

                    ' Discipline id 810 bypasses the count-based mapping: rows 0–2 go to slots 1–3
                    ' whatever the count, and later rows are skipped by Continue For. Three
                    ' modules of discipline 810 therefore land in positions 1–3, while three
                    ' modules of any other discipline land in positions 7–9.
                    If idA = 810 Then
                        Select Case i
                            Case 0
                                modulo1 = dtoMModuloN
                            Case 1
                                modulo2 = dtoMModuloN
                            Case 2
                                modulo3 = dtoMModuloN
                        End Select
                        Continue For
                    End If

                    ' Applies the same count-based mapping as the first method: counts 3, 6 and 9
                    ' fill positions 7–9, 1–6 and 1–9 of the row constructor respectively, and
                    ' other counts leave every slot as the placeholder.
                    Select Case True
                        'recorrencia
                        Case hrdm.Count - 1 = 2 And i = 0
                            modulo4 = dtoMModuloN
                        Case hrdm.Count - 1 = 2 And i = 1
                            modulo5 = dtoMModuloN
                        Case hrdm.Count - 1 = 2 And i = 2
                            modulo6 = dtoMModuloN
                        Case hrdm.Count - 1 = 5 And i = 0
                            modulo1 = dtoMModuloN
                        Case hrdm.Count - 1 = 5 And i = 1
                            modulo2 = dtoMModuloN
                        Case hrdm.Count - 1 = 5 And i = 2
                            modulo3 = dtoMModuloN
                        Case hrdm.Count - 1 = 5 And i = 3
                            modulo7 = dtoMModuloN
                        Case hrdm.Count - 1 = 5 And i = 4
                            modulo8 = dtoMModuloN
                        Case hrdm.Count - 1 = 5 And i = 5
                            modulo9 = dtoMModuloN
                        Case hrdm.Count - 1 = 8 And i = 0
                            modulo1 = dtoMModuloN
                        Case hrdm.Count - 1 = 8 And i = 1
                            modulo2 = dtoMModuloN
                        Case hrdm.Count - 1 = 8 And i = 2
                            modulo3 = dtoMModuloN
                        Case hrdm.Count - 1 = 8 And i = 3
                            modulo7 = dtoMModuloN
                        Case hrdm.Count - 1 = 8 And i = 4
                            modulo8 = dtoMModuloN
                        Case hrdm.Count - 1 = 8 And i = 5
                            modulo9 = dtoMModuloN
                        Case hrdm.Count - 1 = 8 And i = 6
                            modulo4 = dtoMModuloN
                        Case hrdm.Count - 1 = 8 And i = 7
                            modulo5 = dtoMModuloN
                        Case hrdm.Count - 1 = 8 And i = 8
                            modulo6 = dtoMModuloN

                    End Select
                Next

                'GeraRegisto linha disciplina
                menu.Add(New DTOMenuMatriculaNew(pkLinMatr, pkMatricula, d.Fk_Disciplina, d.Fk_GrupoOpcaoDisciplina, d.Fk_Componente, d.NomeDisciplina, idOferta, estaMatriculado, d.ClassificacaoFinal, modulo1, modulo2, modulo3, modulo7, modulo8, modulo9, modulo4, modulo5, modulo6))
            Next
            Return menu
        End Function
    End Class
End Namespace
