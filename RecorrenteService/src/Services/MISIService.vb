' Reads the school's enrolment, class, curriculum and discipline records through SubSonic and
' turns them into the codes and strings the MISI export needs. Small lookups load one record by
' key and return one code from it. Query methods join Turma, OfertaCurricular, OfertaTurno,
' LinhaMatricula and Matricula, then walk the grouped DataSet rows in code.
' DaValoresSituacaoMatriculaAluno calls VerificaAlunoExcluidoFaltasTodasDisciplinas for situation
' 4. The equivalence-table readers fill DTOEquivalenciaDisciplinasMISI lists, and
' GravaEquivalenciaDisciplinasMISI writes edited lists back to Disciplina.
Imports RecorrenteService.DALDTOs
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports SubSonic
Namespace Services
Public Class MISIService

    Dim ServicoUtil As New UtilService

    ''' <summary>
    ''' Loads the Nacionalidade_Misi record for the given key and returns its Sigla, the same field
    ''' for both birthplace and nationality.
    ''' </summary>
    Public Function DaAbreviaturaPaisNaturalidadeNacionalidade(ID As Integer) As String

        Dim Pais = New GalmelioDal.DALMISI.Nacionalidade_Misi(ID)

        Return Pais.Sigla

    End Function
    ''' <summary>
    ''' Returns the CodFormacao of the FormacaoAcademica_Misi record loaded by key.
    ''' </summary>
    Public Function DaCodigoFormacaoAcademica(IDFormacao As Integer) As Integer

        Dim Formacao = New GalmelioDal.DALMISI.FormacaoAcademica_Misi(IDFormacao)

        Return Formacao.CodFormacao
    End Function

    ''' <summary>
    ''' Returns the profession code as a string, unlike the integer codes of the neighbouring
    ''' lookups.
    ''' </summary>
    Public Function DaCodigoProfissao(IDProfissao As Integer) As String

        Dim Profissao = New GalmelioDal.DALMISI.Profissao_Misi(IDProfissao)

        Return Profissao.CodProf

    End Function

    Public Function DaCodigoSituacaoEmprego(IDSituacao As Integer) As Integer

        Dim SitEmp = New GalmelioDal.DALMISI.SituacaoEmprego_Misi(IDSituacao)

        Return SitEmp.CodSitEmp

    End Function

    ''' <summary>
    ''' Counts the student's classes whose Fk_Ano equals that of the given class, not its
    ''' AnoLectivo. Grouping by class, student and Fk_Ano folds the many enrolment lines of one
    ''' class into one row. For example, a student enrolled in two classes that share the reference
    ''' class's Fk_Ano gets 2, and a student with no matching enrolment gets 0.
    ''' </summary>
    Public Function DaNumeroMatriculasAlunos(IDAluno As Integer, IDTurma As Integer) As Integer

        Dim AnoLectivo = New DAL.Turma(IDTurma).Fk_Ano

        Dim dt = DB.Select(
        New Aggregate(Turma.Pk_TurmaColumn, "IDTurma", AggregateFunction.GroupBy),
        New Aggregate(Matricula.Fk_AlunoColumn, AggregateFunction.GroupBy),
        New Aggregate(Turma.Fk_AnoColumn, AggregateFunction.GroupBy)
        ) _
        .From(Turma.Schema) _
        .InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn) _
        .InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn) _
        .InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
        .InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn) _
        .Where(Matricula.Columns.Fk_Aluno).IsEqualTo(IDAluno).And(Turma.Columns.Fk_Ano).IsEqualTo(AnoLectivo) _
        .ExecuteDataSet

        Return dt.Tables(0).Rows.Count

    End Function

    ''' <summary>
    ''' Builds "code#date#school#schoolcode" for one enrolment, with empty fields kept as bare
    ''' separators. If no row or no handled situation is found, the "0###" default is returned.
    ''' </summary>
    Public Function DaValoresSituacaoMatriculaAluno(IDMatricula As Integer, DataMaxima As String) As String

        Dim ImpSituacao = "0###"

        ' Rows come ordered by situation id ascending, so when a situation 1 row exists it is
        ' handled first and ends the loop.
        Dim dt = DB.Select(
        New Aggregate(LinhaMatricula.Fk_SituacaoMatriculaColumn, "IDSituacao", AggregateFunction.GroupBy),
        New Aggregate(LinhaMatricula.DataSituacaoColumn, "DataSituacao", AggregateFunction.GroupBy),
        New Aggregate(Matricula.CreatedOnColumn, "DataCriacao", AggregateFunction.GroupBy),
        New Aggregate(Matricula.Pk_MatriculaColumn, AggregateFunction.GroupBy)
        ) _
        .From(LinhaMatricula.Schema) _
        .InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn) _
        .Where(Matricula.Columns.Pk_Matricula).IsEqualTo(IDMatricula) _
        .OrderAsc(LinhaMatricula.Columns.Fk_SituacaoMatricula) _
        .ExecuteDataSet

        For Each dr As DataRow In dt.Tables(0).Rows

            Dim DataSituac = ""

            ' Situation ids other than 1 to 4 leave ImpSituacao unchanged and the loop moves on.
            Select Case CInt(dr("IDSituacao"))

                Case 2

                    If Not dr("DataSituacao") Is DBNull.Value Then

                        DataSituac = CStr(dr("DataSituacao"))

                    End If

                    ' A situation date later than DataMaxima is reported as code 1 with the
                    ' enrolment creation date instead. For example, a situation 2 row dated after
                    ' DataMaxima yields "1#<creation date>##", and one dated on or before it
                    ' yields "7#<situation date>##". With no situation date the code stays 7 and
                    ' the date field is empty.
                    Dim CodSituac = 7

                    If DataSituac <> "" Then

                        If UtilService.CDateMinha(DataSituac) > UtilService.CDateMinha(DataMaxima) Then

                            CodSituac = 1

                            DataSituac = CStr(dr("DataCriacao"))

                        End If

                    End If
                    ImpSituacao = CodSituac & "#" & DataSituac & "##"
                    Exit For


                Case 3

                    If Not dr("DataSituacao") Is DBNull.Value Then

                        DataSituac = CStr(dr("DataSituacao"))

                    End If


                    ' Same date rule as situation 2, but the default code is 8.
                    Dim CodSituac = 8

                    If DataSituac <> "" Then

                        If UtilService.CDateMinha(DataSituac) > UtilService.CDateMinha(DataMaxima) Then

                            CodSituac = 1

                            DataSituac = CStr(dr("DataCriacao"))

                        End If

                    End If

                    ' Situation 3 also loads the transfer record for this enrolment by its
                    ' Fk_Matricula column and the school typology it points to, filling the third
                    ' and fourth fields.
                    Dim TransfDef = New MatriculaTransferida(MatriculaTransferida.Columns.Fk_Matricula, IDMatricula)

                    Dim Escola = New TipologiaEscolaMISI(TransfDef.Fk_TipologiaEscolaMISI)

                    ImpSituacao = CodSituac & "#" & DataSituac & "#" & TransfDef.NomeEscola & "#" & Escola.CodigoMISI
                    Exit For

                ' Situation 1 always uses the creation date and ignores DataMaxima.
                Case 1

                    If Not dr("DataCriacao") Is DBNull.Value Then

                        DataSituac = CStr(dr("DataCriacao"))

                    End If

                    ImpSituacao = "1#" & DataSituac & "##"
                    Exit For

                Case 4

                    ''Está para já a tratar os aluns que faltaram  fazer exame Final
                    If Not dr("DataSituacao") Is DBNull.Value Then
                        DataSituac = CStr(dr("DataSituacao"))
                    End If


                    ' Same date rule with default code 9.
                    Dim CodSituac = 9

                    If DataSituac <> "" Then

                        If UtilService.CDateMinha(DataSituac) > UtilService.CDateMinha(DataMaxima) Then

                            CodSituac = 1

                            DataSituac = CStr(dr("DataCriacao"))

                        End If

                    End If

                    ''Só foi feita até aqui - Estou a informar que está Excluida - Passou fora !!!!
                    ImpSituacao = CodSituac & "#" & DataSituac & "##"

                    ' The loop stops here only when every line of the enrolment is situation 4.
                    ' Otherwise it continues, so a later row can overwrite this value.
                    If VerificaAlunoExcluidoFaltasTodasDisciplinas(IDMatricula) = True Then
                        Exit For
                    End If
            End Select
        Next

        Return ImpSituacao

    End Function
    ''' <summary>
    ''' Returns True when every grouped line of the enrolment has situation 4, and also when the
    ''' enrolment has no lines. Any other situation returns False at once.
    ''' </summary>
    Public Function VerificaAlunoExcluidoFaltasTodasDisciplinas(IDMatricula As Integer) As Boolean

        Dim Acc = True

        Dim dt = DB.Select(
        New Aggregate(LinhaMatricula.Fk_SituacaoMatriculaColumn, "IDSituacao", AggregateFunction.GroupBy),
        New Aggregate(LinhaMatricula.DataSituacaoColumn, "DataSituacao", AggregateFunction.GroupBy),
        New Aggregate(Matricula.CreatedOnColumn, "DataCriacao", AggregateFunction.GroupBy),
        New Aggregate(Matricula.Pk_MatriculaColumn, AggregateFunction.GroupBy)
        ) _
        .From(LinhaMatricula.Schema) _
        .InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn) _
        .Where(Matricula.Columns.Pk_Matricula).IsEqualTo(IDMatricula) _
        .ExecuteDataSet

        For Each dr As DataRow In dt.Tables(0).Rows

            Select Case CInt(dr("IDSituacao"))

                ' Empty case: situation 4 rows keep Acc unchanged.
                Case 4
                Case Else

                    Acc = False
                    Exit For
            End Select
        Next

        Return Acc

    End Function
    ''' <summary>
    ''' Returns False as soon as one line has situation 4 with no situation date, and True
    ''' otherwise, including when there are no lines. The VerDatas argument is not read.
    ''' </summary>
    Public Function VerificaAlunoExcluidoFaltasTodasDisciplinas(IDMatricula As Integer, VerDatas As Boolean) As Boolean

        Dim Acc = True

        Dim dt = DB.Select(
        New Aggregate(LinhaMatricula.Fk_SituacaoMatriculaColumn, "IDSituacao", AggregateFunction.GroupBy),
        New Aggregate(LinhaMatricula.DataSituacaoColumn, "DataSituacao", AggregateFunction.GroupBy),
        New Aggregate(Matricula.CreatedOnColumn, "DataCriacao", AggregateFunction.GroupBy),
        New Aggregate(Matricula.Pk_MatriculaColumn, AggregateFunction.GroupBy)
        ) _
        .From(LinhaMatricula.Schema) _
        .InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn) _
        .Where(Matricula.Columns.Pk_Matricula).IsEqualTo(IDMatricula) _
        .ExecuteDataSet

        For Each dr As DataRow In dt.Tables(0).Rows

            ' VB And evaluates both sides, so CInt runs on every row's IDSituacao.
            Select Case CInt(dr("IDSituacao")) = 4 And dr("DataSituacao") Is DBNull.Value

                Case True

                    Acc = False
                    Exit For
            End Select
        Next

        Return Acc

    End Function
    ''' <summary>
    ''' Returns one DTO per class the student attends in the given academic year, each carrying its
    ''' disciplines and contract code. The query yields one row per class, discipline and contract
    ''' combination.
    ''' </summary>
    Public Function DaTurmasDisciplinasAluno(IDAluno As Integer, AnoLectivo As Integer) As List(Of DTODisciplinasTurmasAlunoMISI)
        Dim Listar = New List(Of DTODisciplinasTurmasAlunoMISI)
        Dim dt = DB.Select(
            New Aggregate(Turma.Pk_TurmaColumn, "IDTurma", AggregateFunction.GroupBy),
            New Aggregate(Turma.DesignacaoColumn, "NomeTurma", AggregateFunction.GroupBy),
            New Aggregate(MatrizCurricular.Fk_DisciplinaColumn, "IDDisciplina", AggregateFunction.GroupBy),
            New Aggregate(Matricula.Fk_ContratoMEColumn, "IDContratoME", AggregateFunction.GroupBy),
            New Aggregate(Turma.Fk_AnoColumn, "IDAno", AggregateFunction.GroupBy),
            New Aggregate(Turma.AnoLectivoColumn, AggregateFunction.GroupBy),
            New Aggregate(Matricula.Fk_AlunoColumn, AggregateFunction.GroupBy)
            ) _
            .From(Turma.Schema) _
            .InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn) _
            .InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn) _
            .InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
            .InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn) _
            .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
            .Where(Matricula.Columns.Fk_Aluno).IsEqualTo(IDAluno).And(Turma.Columns.AnoLectivo).IsEqualTo(AnoLectivo) _
            .OrderAsc(Turma.Columns.Pk_Turma) _
            .ExecuteDataSet

        ' Rows are ordered by class id, so one class's rows are consecutive. IDTurmaAtu holds the
        ' previous row's class, so each class is built only once, on its first row.
        Dim IDTurmaAtu = 0

        For Each dr As DataRow In dt.Tables(0).Rows

            If IDTurmaAtu <> CInt(dr("IDTurma")) Then

                ''Agora construo as disciplinas.... cada turma
                Dim LstDiscip = New List(Of DTODisciplinasTurma)

                ''Disciplinas 
                Dim DrArray() As DataRow = dt.Tables(0).Select("IDTurma = " & CInt(dr("IDTurma")) & "")

                For Each drDisc As DataRow In DrArray

                    ' Each discipline row loads its Disciplina record to read Cod_Misi. The
                    ' remaining DTODisciplinasTurma arguments are passed as zeros and empty
                    ' strings.
                    Dim NomeME = CStr(New Disciplina(CInt(drDisc("IDDisciplina"))).Cod_Misi)

                    LstDiscip.Add(New DTODisciplinasTurma(CInt(drDisc("IDDisciplina")), NomeME, 0, 0, 0, "", "", 0, 0, "", 0))

                Next

                ''Lista de Disiplinas pronta
                ''Tipo de Contrato
                Dim [ME] = 6

                If Not dr("IDContratoME") Is DBNull.Value Then

                    Dim MeObj = New TipoContratoMEMISI(CInt(dr("IDContratoME")))
                    If MeObj.IsNew = False Then
                        [ME] = MeObj.CodME
                    End If
                End If

                ''Agora tenho que definir o Aninho  como é suposto fazer 10_1, 11_2, 12_3 
                Dim SufixoAno = ""
                ' Only Fk_Ano values 14, 15 and 16 get a suffix. Any other value leaves it empty.
                Select Case CInt(dr("IDAno"))

                    Case 14
                        SufixoAno = "10_1"

                    Case 15
                        SufixoAno = "11_2"

                    Case 16
                        SufixoAno = "12_3"

                End Select
                ' The name is id, suffix and class name joined by underscores. For example,
                ' IDTurma 42, IDAno 15 and NomeTurma "B" give "42_11_2_B", and an unmapped IDAno
                ' gives "42__B".
                Listar.Add(New DTODisciplinasTurmasAlunoMISI(CInt(dr("IDTurma")),
                                                               CStr(dr("IDTurma")) & "_" & SufixoAno & "_" & CStr(dr("NomeTurma")),
                                                               [ME],
                                                             LstDiscip))


            End If
            IDTurmaAtu = CInt(dr("IDTurma"))
        Next
        Return Listar

    End Function

    ''' <summary>
    ''' Returns the course of the first offer row found for the class, or 0 when the class has no
    ''' offer. The query has no ordering, so when offers point to different courses the row picked
    ''' is not fixed.
    ''' </summary>
    Public Function DaIDCursoPelaTurma(IDTurma As Integer) As Integer

        Dim dt = DB.Select(
            New Aggregate(MatrizCurricular.Fk_CursoColumn, "IDCurso", AggregateFunction.GroupBy),
            New Aggregate(OfertaCurricular.Fk_TurmaColumn, "IDTurma", AggregateFunction.GroupBy)
            ) _
            .From(OfertaCurricular.Schema) _
            .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
            .Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma) _
            .ExecuteDataSet


        If dt.Tables(0).Rows.Count <> 0 Then

            Return CInt(dt.Tables(0).Rows(0).Item(0))
        Else

            Return 0
        End If


    End Function
    ''' <summary>
    ''' Code 10 is the result unless the enrolment's class has Fk_Ano 16 and a Habilitacao record
    ''' exists with a non-zero MediaCurso. Then an average of 10 or more gives 4 and a lower one
    ''' gives 5. For example, 12 gives 4, 9.5 gives 5, and 0 or no value gives 10.
    ''' </summary>
    Public Function DaCodMISISituacaoMatriculaConcluiuCurso(IDMatricula As Integer) As Integer

        Dim TurmaServ = New TurmaService

        Dim IDTurma = TurmaServ.DaIDTurmaPelaMatricula(IDMatricula)

        Dim Turma = New Turma(IDTurma)

        Dim SitFinalCrl = 10
        If Turma.Fk_Ano = 16 Then

            'ITS 1231 -- ME não aceita que saiam dados a null
            'Ver se tem Exame
            Dim Hab = New Habilitacao(Habilitacao.Columns.Fk_Matricula, IDMatricula)

            If Hab.IsNew Then
                SitFinalCrl = 10
            Else
                If Hab.MediaCursoHasValue Then

                    If Hab.MediaCurso <> 0 Then

                        If Hab.MediaCurso >= 10 Then

                            SitFinalCrl = 4
                        Else

                            SitFinalCrl = 5
                        End If
                    Else
                        SitFinalCrl = 10
                    End If

                Else

                    SitFinalCrl = 10
                End If
            End If
        Else

            SitFinalCrl = 10

        End If

        Return SitFinalCrl

    End Function
    ''' <summary>
    ''' Lists disciplines with PodeMexerCodMISI equal to 1 that appear in a curriculum matrix with a
    ''' distribution and with an offer of positive CargaHoraria, sorted by full name. Grouping
    ''' collapses the duplicate rows the joins produce.
    ''' </summary>
    Public Function DaTabelaEquivalenciaDisciplinasMISI() As List(Of DTOEquivalenciaDisciplinasMISI)
        Dim Listar = New List(Of DTOEquivalenciaDisciplinasMISI)

        Dim dt = DB.Select(
        New Aggregate(Disciplina.Pk_DisciplinaColumn, "PK_Disciplina", AggregateFunction.GroupBy),
        New Aggregate(Disciplina.NomeExtensoColumn, "NomeExtenso", AggregateFunction.GroupBy),
        New Aggregate(Disciplina.Cod_MisiColumn, "Cod_Misi", AggregateFunction.GroupBy),
        New Aggregate(Disciplina.ParametroDisciplinaMISIColumn, "Parametro", AggregateFunction.GroupBy),
        New Aggregate(Disciplina.PodeMexerCodMISIColumn, AggregateFunction.GroupBy)
        ) _
        .From(Disciplina.Schema) _
        .InnerJoin(MatrizCurricular.Fk_DisciplinaColumn, Disciplina.Pk_DisciplinaColumn) _
        .InnerJoin(DistribuicaoCurricular.Fk_MatrizCurricularColumn, MatrizCurricular.Pk_MatrizCurricularColumn) _
        .InnerJoin(OfertaCurricular.Fk_MatrizCurricularColumn, MatrizCurricular.Pk_MatrizCurricularColumn) _
        .Where(Disciplina.Columns.PodeMexerCodMISI).IsEqualTo(1).And(OfertaCurricular.Columns.CargaHoraria).IsGreaterThan(0) _
        .OrderAsc(Disciplina.Columns.NomeExtenso) _
        .ExecuteDataSet

        For Each dr As DataRow In dt.Tables(0).Rows

            Dim Param = ""

            ' A null Parametro becomes an empty string, so the DTO never receives DBNull.
            If Not dr("Parametro") Is DBNull.Value Then

                Param = CStr(dr("Parametro"))

            End If

            Listar.Add(New DTOEquivalenciaDisciplinasMISI(
                       CInt(dr("PK_Disciplina")),
                       CStr(dr("NomeExtenso")),
                       CStr(dr("Cod_Misi")),
                       Param))

        Next


        Return Listar
    End Function
    ''' <summary>
    ''' Lists only disciplines still at Cod_Misi 0 that are used by classes of the given academic
    ''' year, so the list holds what is still to be mapped before export.
    ''' </summary>
    Public Function DaTabelaEquivalenciaDisciplinasMISI_SoExportacao(AnoLectivo As Integer) As List(Of DTOEquivalenciaDisciplinasMISI)
        Dim Listar = New List(Of DTOEquivalenciaDisciplinasMISI)

        Dim dt = DB.Select(
            New Aggregate(MatrizCurricular.Fk_DisciplinaColumn, "IDDisciplina", AggregateFunction.GroupBy),
            New Aggregate(Disciplina.NomeExtensoColumn, "Disciplina", AggregateFunction.GroupBy),
            New Aggregate(Disciplina.Cod_MisiColumn, "CodME", AggregateFunction.GroupBy),
            New Aggregate(Disciplina.ParametroDisciplinaMISIColumn, "Parametro", AggregateFunction.GroupBy),
            New Aggregate(Turma.AnoLectivoColumn, AggregateFunction.GroupBy)
            ) _
            .From(Turma.Schema) _
            .InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn) _
            .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
            .InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn) _
            .Where(Turma.Columns.AnoLectivo).IsEqualTo(AnoLectivo).And(Disciplina.Columns.Cod_Misi).IsEqualTo(0) _
            .OrderAsc(Disciplina.Columns.NomeExtenso) _
            .ExecuteDataSet

        For Each dr As DataRow In dt.Tables(0).Rows

            Dim Param = ""

            If Not dr("Parametro") Is DBNull.Value Then

                Param = CStr(dr("Parametro"))

            End If

            Listar.Add(New DTOEquivalenciaDisciplinasMISI(
                       CInt(dr("IDDisciplina")),
                       CStr(dr("Disciplina")),
                       CStr(dr("CodME")),
                       Param))

        Next


        Return Listar
    End Function
    ''' <summary>
    ''' Reads the MISI discipline catalogue rows flagged "x" in Sec_Profissional. They have no local
    ''' discipline, so the key is 0 and the parameter is empty.
    ''' </summary>
    Public Function DaListaDisciplinasProfissionaisMISI() As List(Of DTOEquivalenciaDisciplinasMISI)
        Dim Listar = New List(Of DTOEquivalenciaDisciplinasMISI)

        Dim dt = DB.Select(
        DisciplinasMISI.Columns.CodDisc,
        DisciplinasMISI.Columns.Disciplina
        ) _
        .From(DisciplinasMISI.Schema) _
        .Where(DisciplinasMISI.Columns.Sec_Profissional).IsEqualTo("x") _
        .OrderAsc(DisciplinasMISI.Columns.Disciplina) _
        .ExecuteDataSet

        For Each dr As DataRow In dt.Tables(0).Rows


            Listar.Add(New DTOEquivalenciaDisciplinasMISI(
                       0,
                       CStr(dr("Disciplina")),
                       CStr(dr("CodDisc")), ""))

        Next


        Return Listar
    End Function
    ''' <summary>
    ''' Writes each item's code and parameter onto the Disciplina loaded by its key. CInt throws for
    ''' a non-numeric Cod_ME. Saves happen one at a time inside the loop, so a failure part way
    ''' leaves earlier items saved.
    ''' </summary>
    Public Sub GravaEquivalenciaDisciplinasMISI(Lista As List(Of DTOEquivalenciaDisciplinasMISI))

        For Each EquivalenciaDiscip In Lista

            Dim DiscipObj = New Disciplina(EquivalenciaDiscip.PK_Disciplina) With
                {.Cod_Misi = CInt(EquivalenciaDiscip.Cod_ME), .ParametroDisciplinaMISI = EquivalenciaDiscip.Parametro_DisciplinaMISI}

            DiscipObj.Save()

        Next


    End Sub
End Class
End Namespace
