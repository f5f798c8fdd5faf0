Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports RecorrenteService.DALDTOs
Imports GalmelioDal
Imports TelsaTraDAL
Imports SubSonic
Imports GalmelioMais.Core

Namespace Services
Partial Public Class ProfessorService

#Region "Sumários Anteriores"

    ''' <summary>
    ''' Esta função é criada de raiz para a app web apenas para centralizar estes dados.
    '''</summary>
    Public Function DaListaSumariosWeb(ByVal DataInicio As Date, ByVal DataFim As Date, ByVal ListaIDOfertaTurno As List(Of Integer), ByVal IDDisciplina As Integer, ByVal IDTurma As Integer, _
                                       ByVal IDProfessor As Integer, OrdemNaturalModulos As Boolean) As List(Of DTOsumariosAnteriores)

        Dim ListaSumarios As New List(Of DTOsumariosAnteriores)

        ' The returned text is placed straight after IN, so it has to come back as a complete
        ' parenthesised list.
        Dim IN_IDOfertaTurno As String = UtilService.BuildIN(ListaIDOfertaTurno, "")

        'Selecionar os sumários dos professores à disciplina
        Dim query As String = DB.Select(DAL.ProfessorSumario.Columns.Pk_ProfessorSumario, _
                         DAL.ProfessorSumario.Columns.DataSumario, _
                         DAL.AnoLectivoTempoLectivo.Columns.Tempo, _
                         DAL.AnoLectivoTempoLectivo.Columns.HoraInicio, _
                         DAL.AnoLectivoTempoLectivo.Columns.HoraTermo, _
                         DAL.ProfessorSumario.Columns.NumeroSumario, _
                         DAL.ProfessorSumario.Columns.DescricaoSumario, _
                         DAL.ProfessorSumario.Columns.DataGravacao, _
                         DAL.ProfessorSumario.Columns.Fk_DistribuicaoModulo, _
                         DAL.ProfessorSumario.Columns.Fk_Professor, _
                         DAL.Tables.ProfessorSumario & "." & DAL.ProfessorSumario.Columns.HoraInicio & " AS InicioSumario ", _
                         DAL.Tables.ProfessorSumario & "." & DAL.ProfessorSumario.Columns.HoraFim & " AS FimSumario ", _
                         DAL.Tables.ProfessorSumario & "." & DAL.ProfessorSumario.Columns.SumarioAulasConjuntas & " AS SumarioAulasConjuntas "). _
              From(DAL.ProfessorSumario.Schema). _
              InnerJoin(DAL.AnoLectivoTempoLectivo.Pk_AnoLectivoTempoLectivoColumn, DAL.ProfessorSumario.Fk_TempoLectivoColumn).BuildSqlStatement

        ' The dd-MM-yyyy text and CONVERT style 105 must stay paired, or day and month are read in
        ' the wrong order. Only the date part of DataInicio and DataFim is sent, and BETWEEN
        ' includes both end days.
        query &= "WHERE (" & DAL.ProfessorSumario.Columns.Fk_Disciplina & " = " & IDDisciplina & ") AND " & _
                                "(" & DAL.ProfessorSumario.Columns.DataSumario & " BETWEEN CONVERT(DATETIME,'" & DataInicio.ToString("dd-MM-yyyy") & "',105) AND CONVERT(DATETIME,'" & DataFim.ToString("dd-MM-yyyy") & "',105)) AND " & _
                                "(" & DAL.ProfessorSumario.Columns.Fk_OfertaTurno & " IN " & IN_IDOfertaTurno & ") AND " & _
                                "(" & DAL.ProfessorSumario.Columns.Fk_Turma & " = " & IDTurma & ") "

        'Selecionar os sumários deste professor
        If IDProfessor <> 0 Then
            query &= "AND (" & DAL.ProfessorSumario.Columns.Fk_Professor & " = " & IDProfessor & ") "
        End If

        ' This descending order by date, then by tempo, is what the countdown numbering relies on.
        ' Changing either direction or the tie-break renumbers the summaries.
        query &= "ORDER BY " & DAL.ProfessorSumario.Columns.DataSumario & " DESC, " & DAL.AnoLectivoTempoLectivo.Columns.Tempo & " DESC"
        Dim dtSumarios As DataTable = New UtilService().GetDataSet(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, query).Tables(0)
        ' The string columns below are assigned to String with no DBNull check, so they rely on
        ' this call running first.
        dtSumarios.UnNullify

        'preenche a lista que será retornada.
        Dim Nregistos As Integer = dtSumarios.Rows.Count
        Dim Contador As Integer = 0

        For Each sumarioRow As DataRow In dtSumarios.Rows

            Dim Numero As String = ""

            Dim HoraInicio As String = sumarioRow("InicioSumario")
            Dim HoraFim As String = sumarioRow("FimSumario")
            Dim Disciplinas As String = sumarioRow("SumarioAulasConjuntas")
            ' The 1 January 1900 date is the fallback passed in, so a row with no usable date
            ' still produces a label.
            Dim dataSumario As Date = DataRows.Try(sumarioRow, "DataSumario", New Date(1900, 1, 1))

            Dim dataGravacao As Date = DataRows.Try(sumarioRow, "DataGravacao", New Date(1900, 1, 1))

            Dim Descricao As String = sumarioRow("DescricaoSumario")

            'Numero do Sumário                
            If IDProfessor <> 0 Then
                ' Rows arrive newest first, so counting down from the row total numbers them
                ' oldest as 1. With 5 rows the numbers are 5, 4, 3, 2, 1. This only holds while
                ' the ORDER BY below stays descending and the teacher filter is on.
                Numero = Nregistos - Contador
                Contador = Contador + 1
            Else
                ' Without a teacher filter, rows from several teachers mix, so a countdown would
                ' be meaningless and the stored NumeroSumario is shown instead.
                Numero = sumarioRow("NumeroSumario")
            End If

            ' The label's lines are: lesson date, start and end time, number, a blank line, then
            ' the save date and the save time.
            Dim Label As String = Dates.To_ddmmyyyy_ZeroPadded(dataSumario) & Environment.NewLine & HoraInicio & " - " & HoraFim & Environment.NewLine & "Nº: " & Numero & Environment.NewLine & Environment.NewLine & Dates.To_ddmmyyyy_ZeroPadded(dataGravacao) & Environment.NewLine & Dates.ToShortTimeStringZeroPadded(dataGravacao)

            ' DataRow lookup by name ignores case when there is no exact match, so FK_Professor
            ' finds the Fk_Professor column.
            ListaSumarios.Add(New DTOsumariosAnteriores(sumarioRow("Pk_ProfessorSumario"), sumarioRow("FK_Professor"), Label, Descricao, Disciplinas))

        Next

        'retorna dados.
        Return ListaSumarios

    End Function

    ''' <summary>
    ''' Apaga a Acta da direcção de turma ou da equipa pedagógica.
    ''' </summary>
    ''' <param name="IDActa">chave primária</param>
    ''' <param name="ActaDireccaoCurso">indica se deverá apagar Acta DirecçãoCurso ou Equipa Pedagógica</param>
    Public Sub ApagaActasEquipaPedagogica(ByVal IDActa As Integer, ByVal ActaDireccaoCurso As Boolean)

        'apagar Actas
        If ActaDireccaoCurso = True Then

            'apagar Actas Direcção Curso OutrosElementos
            DAL.ActasDireccaoCursoOutrosElemento.Delete(DAL.ActasDireccaoCursoOutrosElemento.Columns.Fk_ActaDireccaoCurso, IDActa)

            'apagar OrdemTrabalho das Actas Direcção Curso
            DAL.ActasDireccaoCursoOrdemTrabalho.Delete(DAL.ActasDireccaoCursoOrdemTrabalho.Columns.Fk_ActaDireccaoCurso, IDActa)

            'apagar ActasDireccaoCurso
            DAL.ActasDireccaoCurso.Delete(IDActa)

        Else

            'apagar Actas Equipa Pedagogica OutrosElementos
            DAL.EquipaPedagogicaActasOutrosElemento.Delete(DAL.EquipaPedagogicaActasOutrosElemento.Columns.Fk_EquipaPedagogicaActas, IDActa)

            'apagar OrdemTrabalho das Actas Equipa Pedagogica
            DAL.EquipaPedagogicaActasOrdemTrabalho.Delete(DAL.EquipaPedagogicaActasOrdemTrabalho.Columns.Fk_EquipaPedagogicaActas, IDActa)

            'apagar ActasEquipaPedagogica
            DAL.EquipaPedagogicaActa.Delete(IDActa)

        End If

    End Sub

    ''' <summary>
    ''' Lista de Actas da direcção de curso existente para um determinado Curso.
    ''' </summary>
    Public Function DaListaActasDireccaoCurso(ByVal IDCurso As Integer) As List(Of DTOActasEquipaPedagogica)
        Dim Lista As New List(Of DTOActasEquipaPedagogica)
        'Query que vai selecionar As Actas existentes da direcção de curso feitas e respectivos membros
        Dim dsActas As DataSet = DB.Select.From(DAL.ActasDireccaoCurso.Schema).Where(DAL.ActasDireccaoCurso.Columns.Fk_Curso).IsEqualTo(IDCurso).OrderAsc(DAL.ActasDireccaoCurso.Columns.Data).ExecuteDataSet

        For Each Acta As DataRow In dsActas.Tables(0).Rows
            'para cada acta carregar os membros
            Dim Presidente As New DALIDENT.Professor(Acta("FK_Presidente"))
            ' Each acta loads its president and secretary separately, which adds two lookups per
            ' row.
            Dim Secretario As New DALIDENT.Professor(Acta("FK_Secretario"))

            Dim ActaBloqueada As Boolean = False
            ' A NULL ActaBloqueada is treated as not locked.
            If Acta("ActaBloqueada") IsNot DBNull.Value Then
                ActaBloqueada = Acta("ActaBloqueada")
            End If

            Lista.Add(New DTOActasEquipaPedagogica(Acta("Pk_ActaDireccaoCurso"), Acta("Data"), Acta("Hora"), Acta("FK_Presidente"), Presidente.Nome, Acta("FK_Secretario"), Secretario.Nome, ActaBloqueada))

        Next

        Return Lista
    End Function

    ''' <summary>
    ''' Lista da ordem de trabalhos de uma Acta da direcção de curso.
    ''' </summary>
    Public Function DaListaActasDireccaoCursoOrdemTrabalhos(ByVal IDActa As Integer) As List(Of DTOActasOrdemTrabalho)
        Dim Lista As New List(Of DTOActasOrdemTrabalho)
        'Query que vai selecionar a ordem de trabalhos da acta
        Dim dsOrdemTrabalho As DataSet = DB.Select.From(DAL.ActasDireccaoCursoOrdemTrabalho.Schema).Where(DAL.ActasDireccaoCursoOrdemTrabalho.Columns.Fk_ActaDireccaoCurso).IsEqualTo(IDActa).ExecuteDataSet

        For Each OrdemTrabalho As DataRow In dsOrdemTrabalho.Tables(0).Rows

            Lista.Add(New DTOActasOrdemTrabalho(OrdemTrabalho("PK_ActaDireccaoCursoOrdemTrabalhos"), OrdemTrabalho("OrdemTrabalhos")))

        Next

        Return Lista
    End Function

    ''' <summary>
    ''' Lista dos outros elementos de uma Acta da direcção de curso.
    ''' </summary>
    Public Function DaListaActasDireccaoCursoOutrosElementos(ByVal IDActa As Integer) As List(Of DTOActasOutrosElementos)
        Dim Lista As New List(Of DTOActasOutrosElementos)
        'Query que vai selecionar os outros elementos da acta
        Dim dsOutrosElementos As DataSet = DB.Select.From(DAL.ActasDireccaoCursoOutrosElemento.Schema).Where(DAL.ActasDireccaoCursoOutrosElemento.Columns.Fk_ActaDireccaoCurso).IsEqualTo(IDActa).OrderAsc(DAL.ActasDireccaoCursoOutrosElemento.Columns.Disciplina).ExecuteDataSet

        For Each OutrosElementos As DataRow In dsOutrosElementos.Tables(0).Rows

            Lista.Add(New DTOActasOutrosElementos(OutrosElementos("PK_ActaDireccaoCursoOutrosElementos"), OutrosElementos("Disciplina"), OutrosElementos("Professor")))

        Next

        Return Lista
    End Function

    ''' <summary>
    ''' Lista de Cargos em que o professor é director de turma ou director de cursa para um determinado ano lectivo
    ''' </summary>
    Public Function DaListaCargosDoProfessor(ByVal AnoLectivo As Integer, ByVal IDProfessor As Integer, ByVal IDEscola As Integer) As List(Of DTOCargoProfessor)

        Dim Lista As New List(Of DTOCargoProfessor)

        Dim tabela As New DataSet
        Dim Designacao As String

        'lista de turmas em que é professor Director de Curso
        Dim ListaIDTurma As New List(Of Integer)


        Dim ListaIDOfertaCurricular As New List(Of Integer)

        'seleccionar turmas onde é director de curso para o Ano Lectivo
        tabela = DB.Select(DAL.Turma.Columns.Pk_Turma, DAL.Turma.Columns.NumeroOfertaCurso, DAL.Turma.Columns.Fk_Ano, _
                                   DAL.Turma.Columns.AnoLectivo).From(DAL.Turma.Schema).InnerJoin(DAL.OfertaCurricular.Fk_TurmaColumn, _
                                    DAL.Turma.Pk_TurmaColumn).Where(DAL.Turma.Columns.Fk_ProfessorDirectorCurso).IsEqualTo(IDProfessor).And(DAL.Turma.Columns.AnoLectivo).IsEqualTo(AnoLectivo). _
                              And(DAL.OfertaCurricular.Columns.Fk_Escola).IsEqualTo(IDEscola).OrderAsc(DAL.Turma.Columns.Pk_Turma).ExecuteDataSet

        tabela.Tables(0).UnNullify

        'preenche com as diferentes turmas
        For Each row As DataRow In tabela.Tables(0).Rows
            ' Rows are ordered by Pk_Turma, so for each NumeroOfertaCurso only the turma with the
            ' lowest key is kept for the course query.
            If ListaIDOfertaCurricular.Contains(row("NumeroOfertaCurso")) = False Then
                ListaIDOfertaCurricular.Add(row("NumeroOfertaCurso"))
                ListaIDTurma.Add(row("Pk_Turma"))
            End If
        Next

        'seleccionar os cursos da oferta curricular, para identificar o cargo de director de curso
        tabela = New DataSet

        ' Grouping on all three columns yields distinct course and turma pairs, even when a turma
        ' has several ofertas curriculares.
        tabela = DB.Select(New Aggregate(DAL.Curso.NomeColumn, "NomeCurso", AggregateFunction.GroupBy), _
                           New Aggregate(DAL.Curso.Pk_CursoColumn, "IDCurso", AggregateFunction.GroupBy), _
                           New Aggregate(DAL.OfertaCurricular.Fk_TurmaColumn, "IDTurma", AggregateFunction.GroupBy)). _
                    From(DAL.OfertaCurricular.Schema).InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn). _
                    InnerJoin(DAL.Curso.Pk_CursoColumn, DAL.MatrizCurricular.Fk_CursoColumn). _
                    Where(DAL.OfertaCurricular.Columns.Fk_Turma).In(ListaIDTurma).ExecuteDataSet

        Dim ListaIDCurso As New List(Of Integer)

        'preenche com os diferentes cursos
        For Each row As DataRow In tabela.Tables(0).Rows

            ' Only the first row of each course produces a role. Later turmas of the same course
            ' are skipped.
            If ListaIDCurso.Contains(row("IDCurso")) = False Then

                Dim NomeCurso As String = ""
                Dim NomeTurma As String = ""

                'nome do curso a partir de oferta curricular
                If InStr(row("NomeCurso"), "(", CompareMethod.Text) <> 0 Then
                    ' The name is cut just before the first "(". For example, "Informática (N4)"
                    ' has "(" at position 13, giving the first 12 characters, "Informática " with
                    ' its trailing space.
                    NomeCurso = Mid(row("NomeCurso"), 1, InStr(row("NomeCurso"), "(", CompareMethod.Text) - 1)
                Else
                    NomeCurso = row("NomeCurso")
                End If

                'nome do curso a partir de turma
                Dim ano As Integer = New DAL.Turma(CInt(row("IDTurma"))).Fk_Ano

                ' For ano 14, 15 and 16 the range always spans three years and starts 0, 1 or 2
                ' years before AnoLectivo. For example, ano 15 gives (AnoLectivo - 1)/(AnoLectivo
                ' + 2). Any other value leaves NomeTurma empty, producing "Dir. Curso (Name - )".
                Select Case ano
                    'cursos profissionais
                    Case Is = 14
                        'nome do curso
                        NomeTurma = AnoLectivo & "/" & (AnoLectivo + 3)
                    Case Is = 15
                        'nome do curso
                        NomeTurma = (AnoLectivo - 1) & "/" & (AnoLectivo + 2)
                    Case Is = 16
                        'nome do curso
                        NomeTurma = (AnoLectivo - 2) & "/" & (AnoLectivo + 1)
                End Select

                Designacao = "Dir. Curso (" & NomeCurso & " - " & NomeTurma & ")"

                Lista.Add(New DTOCargoProfessor(row("IDTurma"), TipoDirecao.DirectorCurso, Designacao))

            End If
            ' This adds the course id even when it is already listed. The duplicates do not change
            ' the Contains check above.
            ListaIDCurso.Add(row("IDCurso"))
        Next

        tabela = New DataSet

        'lista de turmas onde o professor é director de turma
        tabela = DB.Select(New Aggregate(DAL.Turma.Pk_TurmaColumn, "IDTurma", AggregateFunction.GroupBy), _
                           New Aggregate(DAL.Turma.Fk_AnoColumn, "IDAno", AggregateFunction.GroupBy), _
                           New Aggregate(DAL.Turma.DesignacaoColumn, "NomeTurma", AggregateFunction.GroupBy), _
                           New Aggregate(DAL.Turma.Fk_ProfessorDirectorTurmaColumn, AggregateFunction.GroupBy), _
                           New Aggregate(DAL.Turma.AnoLectivoColumn, AggregateFunction.GroupBy), _
                           New Aggregate(DAL.OfertaCurricular.Fk_EscolaColumn, AggregateFunction.GroupBy)).From(DAL.Turma.Schema). _
                              InnerJoin(DAL.OfertaCurricular.Fk_TurmaColumn, DAL.Turma.Pk_TurmaColumn).Where(DAL.Turma.Columns.Fk_ProfessorDirectorTurma).IsEqualTo(IDProfessor).And(DAL.Turma.Columns.AnoLectivo).IsEqualTo(AnoLectivo). _
                              And(DAL.OfertaCurricular.Columns.Fk_Escola).IsEqualTo(IDEscola).OrderAsc(DAL.Turma.Columns.Pk_Turma).ExecuteDataSet

        'preenchimento da lista
        For Each row As DataRow In tabela.Tables(0).Rows

            ' For IDAno values other than 14, 15 and 16 the designation stays empty, but the role
            ' is still added.
            Dim Designacao1 As String = ""

            'nome do curso
            Select Case CInt(row("IDAno"))
                    'curso profissional
                Case Is = 14
                    Designacao1 = "Dir. Turma (1(10) " & row("NomeTurma") & ")"
                Case Is = 15
                    Designacao1 = "Dir. Turma (2(11) " & row("NomeTurma") & ")"
                Case Is = 16
                    Designacao1 = "Dir. Turma (3(12) " & row("NomeTurma") & ")"
            End Select

            ' Course-director roles are always listed before class-director roles. Grouping on
            ' every selected column yields one row per turma.
            Lista.Add(New DTOCargoProfessor(row("IDTurma"), TipoDirecao.DirectorTurma, Designacao1))
        Next


        Return Lista

    End Function

    ''' <summary>
    ''' identifica se o professor tem afecta uma dada disciplina (oferta curricular)
    ''' </summary>
    Public Function VerificaDisciplinaDoProfessor(ByVal IDProfessor As Integer, ByVal IDOfertaCurricular As Integer) As Boolean

        Dim Tabela As New DataSet

        'Professor é titular da discilpina?
        Tabela = DB.Select(New Aggregate(DAL.ProfessorTurno.Fk_ProfessorColumn, AggregateFunction.GroupBy), _
                       New Aggregate(DAL.OfertaTurno.Fk_OfertaCurricularColumn, AggregateFunction.GroupBy), _
                       New Aggregate(DAL.ProfessorTurno.ActivoColumn, AggregateFunction.GroupBy)). _
                From(DAL.ProfessorTurno.Schema). _
                InnerJoin(DAL.OfertaTurno.Pk_OfertaTurnoColumn, DAL.ProfessorTurno.Fk_OfertaTurnoColumn). _
                Where(DAL.ProfessorTurno.Columns.Fk_Professor).IsEqualTo(IDProfessor).And(DAL.ProfessorTurno.Columns.Activo).IsEqualTo(Activo.Sim). _
                And(DAL.OfertaTurno.Columns.Fk_OfertaCurricular).IsEqualTo(IDOfertaCurricular).ExecuteDataSet

        ' Any active assignment on any turno of the oferta curricular counts as teaching it.
        If Tabela.Tables(0).Rows.Count = 0 Then

            Return False

        Else

            Return True

        End If

    End Function

    ''' <summary>
    ''' lista de alunos da disciplina que o professor é titular, de acordo com restantes parâmetros.
    ''' </summary>
    Public Function DaListaAlunosProfessorParaDirectorTurma(ByVal IDTurma As Integer, ByVal IDDisciplina As Integer, ByVal IDComponenteFormacao As Integer) As List(Of DTOAlunosDaDisciplinaDoProfessor)

        Dim Tabela As New DataSet
        ' Grouping by order number, student and matricula gives one row per matricula, even when
        ' the student is enrolled in several turnos of the turma.
        Dim Query As New SqlQuery

        'lista de alunos
        Dim Lista As New List(Of DTOAlunosDaDisciplinaDoProfessor)

        'seleccionar alunos que frequentam a disciplina que são da turma.
        Query = DB.Select(New Aggregate(DAL.Matricula.NumeroOrdemTurmaColumn, "NumeroOrdem", AggregateFunction.GroupBy), _
                          New Aggregate(DAL.Matricula.Fk_AlunoColumn, "IDAluno", AggregateFunction.GroupBy), _
                          New Aggregate(DAL.Matricula.Pk_MatriculaColumn, "IDMatricula", AggregateFunction.GroupBy)). _
               From(DAL.OfertaTurno.Schema).InnerJoin(DAL.OfertaCurricular.Pk_OfertaCurricularColumn, DAL.OfertaTurno.Fk_OfertaCurricularColumn). _
               InnerJoin(DAL.LinhaMatricula.Fk_OfertaTurnoColumn, DAL.OfertaTurno.Pk_OfertaTurnoColumn). _
               InnerJoin(DAL.Matricula.Pk_MatriculaColumn, DAL.LinhaMatricula.Fk_MatriculaColumn). _
               InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn)

        'é sempre filtrado por IDTurma
        Query.Where(DAL.OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma)
        ' Zero means no filter on the subject or on the training component.
        If IDDisciplina <> 0 Then Query.And(DAL.MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(IDDisciplina)
        If IDComponenteFormacao <> 0 Then Query.And(DAL.MatrizCurricular.Columns.Fk_ComponenteFormacao).IsEqualTo(IDComponenteFormacao)

        'tabela temporária
        Tabela = Query.ExecuteDataSet

        'vai percorrer cada um dos alunos
        For Each row As DataRow In Tabela.Tables(0).Rows

            'matricula do aluno
            Dim linhasMatricula As List(Of DAL.LinhaMatricula) = DAL.LinhaMatricula.Query.Where(DAL.LinhaMatricula.Columns.Fk_Matricula, CInt(row("IDMatricula"))).ExecuteAsCollection(Of DAL.LinhaMatriculaCollection).GetList

            'se o aluno está com as disciplinas anuladas, aguarda confirmação, então não é considerado aluno da turma.
            If linhasMatricula.FindAll(Function(x) x.Fk_SituacaoMatricula = DAL.SituacaoMatricula.Anulada).Count > 0 Then
                'Como encontrou disciplinas anuladas, então não deve ser colocado na lista.
                Continue For
            End If

            ' The whole matricula is checked, not only this subject's lines. A single annulled
            ' line, or a single line awaiting confirmation, removes the student from the list.
            If linhasMatricula.FindAll(Function(x) x.Fk_SituacaoMatricula = DAL.SituacaoMatricula.AguardaConfirmacao).Count > 0 Then
                'Como encontrou disciplinas aguarda confirmação, então não deve ser colocado na lista.
                Continue For
            End If

            'carcaterização do aluno
            Dim Aluno As New Entidade

            Dim Frequencia As String = ""

            ' Provisoria takes precedence over NaoProseguimentoEstudos when both are present. With
            ' neither, Frequencia stays empty.
            If linhasMatricula.FindAll(Function(x) x.Fk_SituacaoMatricula = DAL.SituacaoMatricula.Provisoria).Count > 0 Then
                Frequencia = "P"
            ElseIf linhasMatricula.FindAll(Function(x) x.Fk_SituacaoMatricula = DAL.SituacaoMatricula.NaoProseguimentoEstudos).Count > 0 Then
                Frequencia = "NP"
            End If

            ' Each student is loaded with its own lookup, so the cost grows with the class size.
            Aluno.LoadAluno(row("IDAluno"))

            ' The last two values are always passed as 0 here.
            Lista.Add(New DTOAlunosDaDisciplinaDoProfessor(row("NumeroOrdem"), row("IDAluno"), _
                                                           Aluno.Nome, Aluno.Idade, _
                                                           Frequencia, Aluno.Processo, _
                                                           row("IDMatricula"), 0, 0))
        Next

        Return Lista
    End Function

#End Region

End Class
End Namespace
