' Builds the DataTables behind three recovery-exam printouts: Mapa 26 (practical test), Mapa 28
' (final modular assessment) and Mapa 34 (oral exam list). Each method takes the subject name,
' removes any group suffix from it to get the subject and its option-group id, and then finds the
' recovery exam for the season, subject, module string and group. It then loads the exam's
' enrolled students, their identity records from DaIdentAlunos and their enrollment rows for the
' school year. Each student's situation comes from SituacaoModuloService first and from the
' enrollment row second. The methods share only the DB query builder, DaIdentAlunos and
' SituacaoModuloService from the rest of the partial class.
Imports System.Data
Imports System.Data.OleDb
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions.Data
Imports Subsonic
Imports RecorrenteService.Model
Imports RecorrenteService.Services
Imports System.Web
Imports GalmelioDal
Imports GalmelioDal.DALIDENT
Imports GalmelioServices
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL

Namespace Services
Partial Public Class ImpressoesServicesNew

#Region "Imprimir Programacao/Mapas"

#Region "Mapas Exames - Exames Recuperacao"


    ''' <summary>
    ''' Devolve o DataTable para impressao de Mapa de Prova Prática (Mapa 26)
    ''' </summary>
    ''' <param name="pkEpoca"></param>
    ''' <param name="nomeDisciplina">Nome da Disciplina</param>
    ''' <param name="modulo">String que identifica o Modulo</param>
    ''' <param name="sala"></param>
    ''' <param name="anolectivo">Ano Lectivo</param>
    ''' <param name="ordenarAlf">Se devera ordenar por ordem alfabética. Se false nao ordena</param>
    ''' <param name="ordenarProc">Se devera ordenar por número de processo</param>
    ''' <param name="escolhaRegime">String que indica se deve filtrar por Anual Prescrito, Nao Prescrito, ou Todos</param>
    ''' <param name="periodo">Periodo para obter a sitacao do aluno</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ImprimirMapa26(ByVal pkEpoca As Integer,
                                   ByVal nomeDisciplina As String,
                                   ByVal modulo As String,
                                   ByVal sala As String,
                                   ByVal anolectivo As Integer,
                                   ByVal ordenarAlf As Boolean,
                                   ByVal ordenarProc As Boolean,
                                   ByVal escolhaRegime As String,
                                   ByVal periodo As Integer) As DataTable

        ' The table is built with its columns before any lookup, so every early return still gives
        ' the report an empty table with the expected columns. Rows come from the exam's
        ' inscriptions, filtered by regime and sorted when requested.
        Dim tbMapa26 As New DataTable

        ' All columns are strings, so a sort on NumeroProcesso here is textual: "100" sorts before
        ' "20".
        tbMapa26.Columns.Add("NumeroProcesso", GetType(String))
        tbMapa26.Columns.Add("Nome", GetType(String))
        tbMapa26.Columns.Add("Regime", GetType(String))
        tbMapa26.Columns.Add("Turma", GetType(String))
        tbMapa26.Columns.Add("ClassOral", GetType(String))
        tbMapa26.Columns.Add("ClassEscrita", GetType(String))
        tbMapa26.Columns.Add("ClassFinal", GetType(String))
        tbMapa26.Columns.Add("Data", GetType(String))
        ' Accepting changes now leaves the empty schema in the Unchanged state before rows are
        ' added.
        tbMapa26.AcceptChanges()

        ' nomeD holds the name used for the subject lookup, and nomeDisciplina keeps the caller's
        ' text for the suffix tests.
        Dim nomeD As String = nomeDisciplina


        'obtem o exameRecuperacao a partir da disciplina e modulo
        Dim grupoOpcaoDisciplinar As Integer = 0
        ' Each of the three tests checks the original name and replaces only its own suffix, so if
        ' a name held two suffixes, the last matching test would set both the group id and the
        ' stripped name. A name with no suffix keeps group 0, and the exam lookup then matches
        ' only exams stored with group 0.
        If (nomeDisciplina.Contains(" (Geral 10/11)")) Then
            grupoOpcaoDisciplinar = 21
            nomeD = nomeDisciplina.Replace(" (Geral 10/11)", "")
        End If

        If (nomeDisciplina.Contains(" (Esp. 10/11)")) Then
            grupoOpcaoDisciplinar = 24
            nomeD = nomeDisciplina.Replace(" (Esp. 10/11)", "")
        End If

        If (nomeDisciplina.Contains(" (Esp. 12)")) Then
            grupoOpcaoDisciplinar = 43
            nomeD = nomeDisciplina.Replace(" (Esp. 12)", "")
        End If

        ' The subject is loaded by its full name, and its primary key drives both the exam lookup
        ' and the enrollment join below.
        Dim disc As New Disciplina(Disciplina.Columns.NomeExtenso, nomeD)
        ' All four conditions are equality tests, and the module must match the stored IDsModulos
        ' string exactly. When several exams match, FirstOrDefault takes the first one returned.
        Dim exameRecuperacao As ExameRecuperacao = (From er In DB.Select().From(ExameRecuperacao.Schema).Where(ExameRecuperacao.Columns.Fk_EpocaRecuperacao).IsEqualTo(pkEpoca) _
                                                    .And(ExameRecuperacao.Columns.Fk_Disciplina).IsEqualTo(disc.Pk_Disciplina) _
                                                    .And(ExameRecuperacao.Columns.IDsModulos).IsEqualTo(modulo) _
                                                    .And(ExameRecuperacao.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(grupoOpcaoDisciplinar) _
                                                    .ExecuteAsCollection(Of ExameRecuperacaoCollection)() Select er).FirstOrDefault

        ' A missing exam, or one with key 0, ends the method with the empty but fully shaped
        ' table.
        If (exameRecuperacao Is Nothing OrElse exameRecuperacao.Pk_ExameRecuperacao = 0) Then
            Return tbMapa26
        End If

        'obtem os alunos inscritos no Exame com oral (admitidos ou não - indica que está inscrito)
        Dim inscritosExame = New InscricaoExameCollection().Where(InscricaoExame.Columns.Fk_ExameRecuperacao, exameRecuperacao.Pk_ExameRecuperacao).Load()
        ' The distinct list of student ids feeds the IN filter and DaIdentAlunos. The loop below
        ' still walks every inscription, so a student with two inscriptions gets two rows.
        Dim inscritosList = GalmelioMais.Core.Extensions.Collections.Lists.Distinct(inscritosExame, InscricaoExame.Columns.Fk_Aluno)
        If inscritosList.Count = 0 Then
            Return tbMapa26
        End If
        ' The dictionary is keyed by student id, and the loop indexes it directly with each
        ' inscription's Fk_Aluno.
        Dim dicAlunos As Dictionary(Of Integer, IdentAluno) = DaIdentAlunos(inscritosList.ToList())

        'obtem AS SITUACOES
        Dim lstObjectSitMatricula As List(Of SituacaoMatricula) = New SituacaoMatriculaCollection().Load().GetList()

        'lista de matriculas
        Dim dtMatricula As DataTable = DB.Select(
                "DISTINCT " & Matricula.Columns.Fk_Aluno & " Fk_Aluno",
                LinhaMatricula.Columns.Fk_SituacaoMatricula,
                Turma.Columns.Designacao & " Designacao",
                Turma.Columns.Fk_Ano
            ) _
            .From(Matricula.Schema) _
            .InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
            .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
            .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
            .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
            .InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
            .Where(Turma.Columns.AnoLectivo).IsEqualTo(anolectivo) _
            .And(LinhaMatricula.Columns.Fk_SituacaoMatricula).NotIn(2, 3, 5) _
            .And(MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(disc.Pk_Disciplina) _
            .And(Matricula.Columns.Fk_Aluno).In(inscritosList) _
            .ExecuteDataSet().Tables(0)

        ' Each inscription becomes at most one row, and it is dropped only by the regime filter.
        For Each inscrito As InscricaoExame In inscritosExame
            Dim aluno As IdentAluno = dicAlunos(inscrito.Fk_Aluno)
            ' The filter text is built from the integer id, for example "Fk_Aluno = 57". The
            ' DISTINCT query can still return several rows per student when situation or class
            ' differ, and only the first row is read.
            Dim linhas As DataRow() = dtMatricula.Select("Fk_Aluno = " & inscrito.Fk_Aluno)
            Dim sitVig As Integer = 0
            Dim designMatricula As String = ""
            Dim anoMatricula As Integer = 0
            ' With no enrollment row, the situation, class name and year stay at 0, "" and 0, and
            ' year 0 is what the module-situation lookup then receives.
            If (linhas.Length > 0) Then
                sitVig = linhas(0).Try(LinhaMatricula.Columns.Fk_SituacaoMatricula, 0)
                designMatricula = linhas(0).Try(Of String)("Designacao", "")
                anoMatricula = linhas(0).Try(Turma.Columns.Fk_Ano, 0)
            End If

            Dim regime As String = ""
            Dim valorSit As Integer = 0
            'verifica sitacao do modulo
            valorSit = Me.SituacaoModuloService.GetSitacao(inscrito.Fk_Aluno, disc.Pk_Disciplina, grupoOpcaoDisciplinar, anoMatricula, periodo)

            ' A non-zero module situation takes precedence over the enrollment situation. Both are
            ' mapped to the Abreviatura of the SituacaoMatricula with that key, and when both are
            ' 0 the regime stays "".
            If (valorSit <> 0) Then 'Obtem a situação do Módulo (guardada no campo Valor)
                regime = lstObjectSitMatricula.Find(Function(sit As SituacaoMatricula) (sit.Pk_SituacaoMatricula = valorSit)).Abreviatura
            Else 'Situação da Matricula (vigente à data)
                If (sitVig <> 0) Then
                    regime = lstObjectSitMatricula.Find(Function(sit As SituacaoMatricula) (sit.Pk_SituacaoMatricula = sitVig)).Abreviatura
                End If
            End If

            ' "P" keeps only rows whose regime is "P", and "NP" keeps only "NP". Any other value
            ' keeps every row, and an empty regime is dropped under either filter.
            If (escolhaRegime = "P" And regime <> "P") OrElse (escolhaRegime = "NP" And regime <> "NP") Then
                Continue For
            End If

            'realiza-se oral
            Dim notaOral As String = "--"
            ' The oral grade shows "--" when the exam has no oral part. When it does, it shows ""
            ' for a grade of 0 and the grade otherwise.
            If (exameRecuperacao.SujeitoExameOral = True) Then
                notaOral = ""
                If (inscrito.NotaOral <> 0) Then
                    notaOral = inscrito.NotaOral
                End If
            End If

            ' The ClassFinal column shows "Faltou" when the student missed the exam, "--" when
            ' Nota is 0, and the grade as text otherwise. For example, Faltou false with Nota 12
            ' gives "12". The Data column shows DataAvaliacao, or "" through
            ' IfDefaultDataReturnVal.
            tbMapa26.Rows.Add(aluno.NumeroProcesso, _
                                 aluno.Nome,
                                 regime,
                                 designMatricula,
                                 notaOral,
                                 inscrito.NotaEscrita,
                                 If(inscrito.Faltou = True, "Faltou", If(inscrito.Nota = 0, "--", CStr(inscrito.Nota))),
                                 New UtilService().IfDefaultDataReturnVal(inscrito.DataAvaliacao, ""))
        Next

        ' Accepting changes marks the added rows as Unchanged.
        tbMapa26.AcceptChanges()

        ' Alphabetical order wins when both flags are set. Each sort returns a new table from
        ' DataView.ToTable, and with neither flag the rows keep inscription order.
        If (ordenarAlf) Then
            'ordena por ordem alfabética do nome do aluno
            Dim dv As New DataView(tbMapa26)
            dv.Sort = "Nome"
            Return dv.ToTable
        ElseIf ordenarProc Then 'Ordena por nº Processo
            Dim dv As New DataView(tbMapa26)
            dv.Sort = "NumeroProcesso"
            Return dv.ToTable

        End If
        Return tbMapa26

    End Function

    ''' <summary>
    ''' Devolve o DataTable para impressao de Mapa de Avaliação Final [Modular] (Mapa28)
    ''' </summary>
    ''' <param name="pkEpoca"></param>
    ''' <param name="nomeDisciplina">Nome da Disciplina</param>
    ''' <param name="modulo">String que identifica o Modulo</param>
    ''' <param name="sala"></param>
    ''' <param name="anolectivo">Ano Lectivo</param>
    ''' <param name="ordenarAlf">Se devera ordenar por ordem alfabética. Se false nao ordena</param>
    ''' <param name="ordenarProc">Se devera ordenar por número de processo.</param>
    ''' <param name="escolhaRegime">String que indica se deve filtrar por Anual Prescrito, Nao Prescrito ou Todos.</param>
    ''' <param name="periodo">Período a obter a sitacao do aluno</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ImprimirMapa28(ByVal pkEpoca As Integer,
                                   ByVal nomeDisciplina As String,
                                   ByVal modulo As String,
                                   ByVal sala As String,
                                   ByVal anolectivo As Integer,
                                   ByVal ordenarAlf As Boolean,
                                   ByVal ordenarProc As Boolean,
                                   ByVal escolhaRegime As String,
                                   ByVal periodo As Integer,
                                   ByVal sitFaltou As Boolean) As DataTable

        ' The method follows the same path as ImprimirMapa26, but it reads the inscriptions as a
        ' DataTable and derives an approval situation. It uses sitFaltou to decide whether
        ' absences are shown as "Faltou" or "Não Aprovado".
        Dim tbMapa28 As New DataTable

        ' NumeroProcesso is an Integer here, so sorting by it is numeric: 20 sorts before 100.
        tbMapa28.Columns.Add("NumeroProcesso", GetType(Integer))
        tbMapa28.Columns.Add("Nome", GetType(String))
        tbMapa28.Columns.Add("Regime", GetType(String))
        tbMapa28.Columns.Add("Turma", GetType(String))
        tbMapa28.Columns.Add("ClassOral", GetType(String))
        tbMapa28.Columns.Add("ClassEscrita", GetType(String))
        tbMapa28.Columns.Add("ClassFinal", GetType(String))
        tbMapa28.Columns.Add("Data", GetType(String))
        tbMapa28.AcceptChanges()

        Dim nomeD As String = nomeDisciplina


        'obtem o exameRecuperacao a partir da disciplina e modulo
        Dim grupoOpcaoDisciplinar As Integer = 0
        ' As in ImprimirMapa26, each test checks the original name, so the last matching suffix
        ' sets the group id and the stripped name.
        If (nomeDisciplina.Contains(" (Geral 10/11)")) Then
            grupoOpcaoDisciplinar = 21
            nomeD = nomeDisciplina.Replace(" (Geral 10/11)", "")
        End If

        If (nomeDisciplina.Contains(" (Esp. 10/11)")) Then
            grupoOpcaoDisciplinar = 24
            nomeD = nomeDisciplina.Replace(" (Esp. 10/11)", "")
        End If

        If (nomeDisciplina.Contains(" (Esp. 12)")) Then
            grupoOpcaoDisciplinar = 43
            nomeD = nomeDisciplina.Replace(" (Esp. 12)", "")
        End If

        Dim disc As New Disciplina(Disciplina.Columns.NomeExtenso, nomeD)
        Dim exameRecuperacao As ExameRecuperacao = (From er In DB.Select().From(ExameRecuperacao.Schema).Where(ExameRecuperacao.Columns.Fk_EpocaRecuperacao).IsEqualTo(pkEpoca) _
                                                    .And(ExameRecuperacao.Columns.Fk_Disciplina).IsEqualTo(disc.Pk_Disciplina) _
                                                    .And(ExameRecuperacao.Columns.IDsModulos).IsEqualTo(modulo) _
                                                    .And(ExameRecuperacao.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(grupoOpcaoDisciplinar) _
                                                    .ExecuteAsCollection(Of ExameRecuperacaoCollection)() Select er).FirstOrDefault

        ' Without a matching exam, the method returns the empty table with its eight columns.
        If (exameRecuperacao Is Nothing OrElse exameRecuperacao.Pk_ExameRecuperacao = 0) Then Return tbMapa28

        'obtem os alunos inscritos no Exame com oral (admitidos ou não - indica que está inscrito)
        Dim inscritosExame As DataTable = DB.Select().From(InscricaoExame.Schema).Where(InscricaoExame.Columns.Fk_ExameRecuperacao).IsEqualTo(exameRecuperacao.Pk_ExameRecuperacao).ExecuteDataSet().Tables(0)

        ' The distinct ids feed the enrollment IN filter and the identity lookup. The loop still
        ' runs once per inscription row.
        Dim inscritosList As List(Of Integer) = GalmelioMais.Core.Extensions.Data.DataTables.Distinct(inscritosExame, InscricaoExame.Columns.Fk_Aluno)
        If inscritosList.Count = 0 Then
            Return tbMapa28
        End If
        Dim dicAlunos As Dictionary(Of Integer, IdentAluno) = DaIdentAlunos(inscritosList.ToList())

        'obtem AS SITUACOES
        Dim lstObjectSitMatricula As List(Of SituacaoMatricula) = New SituacaoMatriculaCollection().Load().GetList()

        'lista de matriculas
        Dim dtMatricula As DataTable = DB.Select(
        "DISTINCT " & Matricula.Columns.Fk_Aluno & " Fk_Aluno",
        LinhaMatricula.Columns.Fk_SituacaoMatricula,
        Turma.Columns.Designacao & " Designacao",
        Turma.Columns.Fk_Ano
    ) _
    .From(Matricula.Schema) _
    .InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
    .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
    .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
    .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
    .InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
    .Where(Turma.Columns.AnoLectivo).IsEqualTo(anolectivo) _
    .And(LinhaMatricula.Columns.Fk_SituacaoMatricula).NotIn(2, 3, 5) _
    .And(MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(disc.Pk_Disciplina) _
    .And(Matricula.Columns.Fk_Aluno).In(inscritosList) _
    .ExecuteDataSet().Tables(0)

        ' Each field is read through Try with an explicit fallback, so absent values become 0, "",
        ' "--" or False as passed.
        For Each inscrito As DataRow In inscritosExame.Rows
            ' A missing Fk_Aluno reads as 0, and that value is then used as the dictionary key.
            Dim f_aluno As Integer = inscrito.Try(Of Integer)("Fk_Aluno", 0)

            Dim aluno As IdentAluno = dicAlunos(f_aluno)
            Dim linhas As DataRow() = dtMatricula.Select("Fk_Aluno = " & f_aluno)
            Dim sitVig As Integer = 0
            Dim designMatricula As String = ""
            Dim anoMatricula As Integer = 0
            If (linhas.Length > 0) Then
                sitVig = linhas(0).Try(LinhaMatricula.Columns.Fk_SituacaoMatricula, 0)
                designMatricula = linhas(0).Try(Of String)("Designacao", "")
                anoMatricula = linhas(0).Try(Turma.Columns.Fk_Ano, 0)
            End If

            Dim regime As String = ""
            Dim valorSit As Integer = 0
            'verifica sitacao do modulo
            valorSit = Me.SituacaoModuloService.GetSitacao(f_aluno, disc.Pk_Disciplina, grupoOpcaoDisciplinar, anoMatricula, periodo)

            ' The module situation overrides the enrollment situation, and the regime stays ""
            ' when both are 0.
            If (valorSit <> 0) Then 'Obtem a situação do Módulo (guardada no campo Valor)
                regime = lstObjectSitMatricula.Find(Function(sit As SituacaoMatricula) (sit.Pk_SituacaoMatricula = valorSit)).Abreviatura
            Else 'Situação da Matricula (vigente à data)
                If (sitVig <> 0) Then
                    regime = lstObjectSitMatricula.Find(Function(sit As SituacaoMatricula) (sit.Pk_SituacaoMatricula = sitVig)).Abreviatura
                End If
            End If

            ' The filter matches ImprimirMapa26: "P" and "NP" keep only their own regime, and any
            ' other value keeps all rows.
            If (escolhaRegime = "P" And regime <> "P") Then
                Continue For
            ElseIf (escolhaRegime = "NP" And regime <> "NP") Then
                Continue For
            End If

            Dim objSit As String = "Não Aprovado"
            ' The grade is rounded half away from zero before the test, so 9.5 becomes 10 and is
            ' Aprovado, while 9.4 becomes 9 and is Não Aprovado. A missing grade reads as 0.
            If (Math.Round(inscrito.Try(Of Double)("Nota", 0), 0, MidpointRounding.AwayFromZero) > 9) Then
                objSit = "Aprovado"
            End If

            'realiza-se oral
            Dim notaOral As String = inscrito.Try(Of String)("NotaOral", "--")
            Dim notaEscrita As String = inscrito.Try(Of String)("NotaEscrita", "")
            Dim notaFinal = inscrito.Try(Of String)("Nota", "")

            ' An exam without an oral part blanks the oral column, whatever NotaOral held.
            If exameRecuperacao.SujeitoExameOral = False Then
                notaOral = ""
            End If

            ' A missed exam replaces all three grades with markers. sitFaltou then chooses whether
            ' the situation column reads "Faltou" or "Não Aprovado", which overrides the
            ' grade-based result.
            If (inscrito.Try(Of Boolean)("Faltou", False) = True) Then
                notaOral = "--"
                notaEscrita = "F"
                notaFinal = "--"

                If sitFaltou Then
                    objSit = "Faltou"
                Else
                    objSit = "Não Aprovado"
                End If
            End If

            ' This runs after the Faltou block and only for oral exams, so a student flagged with
            ' both Faltou and FaltouOral ends with oral "F", written "F" and final "--".
            If inscrito.Try(Of Boolean)("FaltouOral", False) And exameRecuperacao.SujeitoExameOral Then
                notaOral = "F"
                notaFinal = "--"
                If sitFaltou Then 'Se for verdade, coloca Faltou as restantes Notas inclusive Final
                    objSit = "Faltou"
                Else
                    objSit = "Não Aprovado"
                End If
            End If

            ' The last column, named Data, receives the situation text objSit rather than a date.
            tbMapa28.Rows.Add(aluno.NumeroProcesso, _
                                 aluno.Nome,
                                 regime,
                                 designMatricula,
                                 notaOral,
                                 notaEscrita,
                                 notaFinal,
                                 objSit)
        Next

        tbMapa28.AcceptChanges()

        ' Alphabetical order takes precedence over process-number order, and each sort returns a
        ' new table.
        If (ordenarAlf) Then
            'ordena por ordem alfabética do nome do aluno
            Dim dv As New DataView(tbMapa28)
            dv.Sort = "Nome"
            Return dv.ToTable

        ElseIf ordenarProc Then 'Ordena por nº Processo
            Dim dv As New DataView(tbMapa28)
            dv.Sort = "NumeroProcesso"
            Return dv.ToTable

        End If
        Return tbMapa28

    End Function

    ''' <summary>
    ''' Devolve o DataTable para impressao de Mapa de Exame Oral (Mapa34) de EXAMES RECURSO
    ''' </summary>
    ''' <param name="pkEpoca"></param>
    ''' <param name="nomeDisciplina">Nome da Disciplina</param>
    ''' <param name="modulo">String que identifica o Modulo</param>
    ''' <param name="sala"></param>
    ''' <param name="anolectivo">Ano Lectivo</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ImprimirMapa34(ByVal pkEpoca As Integer,
                                    ByVal nomeDisciplina As String,
                                    ByVal modulo As String,
                                    ByVal sala As String,
                                    ByVal anolectivo As Integer,
                                    ByVal periodo As Integer) As DataTable

        ' Lists the students admitted to the oral part of an oral recovery exam. The method
        ' produces one row per student rather than per inscription, with the class name and
        ' situation joined in one column and the exam's oral room in every row.
        Dim tbMapa34 As New DataTable

        tbMapa34.Columns.Add("Numero", GetType(String))
        tbMapa34.Columns.Add("Nome", GetType(String))
        tbMapa34.Columns.Add("Turma", GetType(String))
        tbMapa34.Columns.Add("Sala", GetType(String))
        tbMapa34.AcceptChanges()

        ' Unlike the other two methods, these tests change nomeDisciplina in place. Each later
        ' test therefore sees the name already stripped of earlier suffixes, and the last match
        ' sets the group id.
        Dim grupoOpcaoDisciplinar As Integer = 0
        If (nomeDisciplina.Contains(" (Geral 10/11)")) Then
            nomeDisciplina = nomeDisciplina.Replace(" (Geral 10/11)", "")
            grupoOpcaoDisciplinar = 21
        End If

        If (nomeDisciplina.Contains(" (Esp. 10/11)")) Then
            nomeDisciplina = nomeDisciplina.Replace(" (Esp. 10/11)", "")
            grupoOpcaoDisciplinar = 24
        End If

        If (nomeDisciplina.Contains(" (Esp. 12)")) Then
            nomeDisciplina = nomeDisciplina.Replace(" (Esp. 12)", "")
            grupoOpcaoDisciplinar = 43
        End If

        ' The stripped name is trimmed before the lookup, so leftover spaces around the name do
        ' not prevent a match.
        Dim disc As New Disciplina(Disciplina.Columns.NomeExtenso, Trim(nomeDisciplina))

        'obtem o exameRecuperacao a partir da disciplina e modulo
        Dim exameRecuperacao As ExameRecuperacao = (From er In DB.Select().From(ExameRecuperacao.Schema).Where(ExameRecuperacao.Columns.Fk_EpocaRecuperacao).IsEqualTo(pkEpoca) _
                                                    .And(ExameRecuperacao.Columns.Fk_Disciplina).IsEqualTo(disc.Pk_Disciplina) _
                                                    .And(ExameRecuperacao.Columns.IDsModulos).IsEqualTo(modulo) _
                                                    .And(ExameRecuperacao.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(grupoOpcaoDisciplinar) _
                                                    .And(ExameRecuperacao.Columns.SujeitoExameOral).IsNotEqualTo(0) _
                                                    .ExecuteAsCollection(Of ExameRecuperacaoCollection)() Select er).FirstOrDefault

        ' The query also requires SujeitoExameOral to be non-zero, so an exam with no oral part
        ' returns the empty table here.
        If (exameRecuperacao Is Nothing OrElse exameRecuperacao.Pk_ExameRecuperacao = 0) Then
            Return tbMapa34
        End If

        'obtem os alunos inscritos no exame e admitidos ao exame Oral (indica que realizaram o Exame Escrito)
        Dim inscritosList = GalmelioMais.Core.Extensions.Collections.Lists.Distinct(DB.Select().From(InscricaoExame.Schema).Where(InscricaoExame.Columns.Fk_ExameRecuperacao).IsEqualTo(exameRecuperacao.Pk_ExameRecuperacao).And(InscricaoExame.Columns.AdmitidoExameOral).IsNotEqualTo(0).ExecuteAsCollection(Of InscricaoExameCollection)(), InscricaoExame.Columns.Fk_Aluno)

        ' Only inscriptions with AdmitidoExameOral non-zero count, and the resulting ids are
        ' already distinct.
        If inscritosList.Count = 0 Then
            Return tbMapa34
        End If

        Dim dicAlunos As Dictionary(Of Integer, IdentAluno) = DaIdentAlunos(inscritosList.ToList())

        'obtem AS SITUACOES
        Dim lstObjectSitMatricula As List(Of SituacaoMatricula) = New SituacaoMatriculaCollection().Load().GetList()

        'lista de matriculas
        Dim dtMatricula As DataTable = DB.Select(
                "DISTINCT " & Matricula.Columns.Fk_Aluno & " Fk_Aluno",
                LinhaMatricula.Columns.Fk_SituacaoMatricula,
                Turma.Columns.Designacao & " Designacao",
                Turma.Columns.Fk_Ano
            ) _
            .From(Matricula.Schema) _
            .InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
            .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
            .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
            .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
            .InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
            .Where(Turma.Columns.AnoLectivo).IsEqualTo(anolectivo) _
            .And(LinhaMatricula.Columns.Fk_SituacaoMatricula).NotIn(2, 3, 5) _
            .And(MatrizCurricular.Columns.Fk_Disciplina).IsEqualTo(disc.Pk_Disciplina) _
            .And(Matricula.Columns.Fk_Aluno).In(inscritosList) _
            .ExecuteDataSet().Tables(0)

        ' Rows follow the dictionary returned by DaIdentAlunos, so each student appears once, in
        ' that dictionary's enumeration order.
        For Each aluno As KeyValuePair(Of Integer, IdentAluno) In dicAlunos

            Dim linhas As DataRow() = dtMatricula.Select("Fk_Aluno = " & aluno.Key)
            ' A student with no enrollment row keeps "--##--", which is an empty class name and an
            ' empty situation around the "##" separator.
            Dim designTurmaMatr = "--##--"
            If (linhas.Count > 0) Then

                ' The year from the first enrollment row is passed to the module-situation lookup.
                Dim anoMatricula As Integer = linhas.First().Try(Turma.Columns.Fk_Ano, 0)


                Dim valorSit As Integer = 0
                'verifica sitacao do modulo
                valorSit = Me.SituacaoModuloService.GetSitacao(aluno.Key, disc.Pk_Disciplina, grupoOpcaoDisciplinar, anoMatricula, periodo)

                ' When the module situation is 0, the description of the enrollment situation is
                ' used. For example, class "10A" with a situation described "Normal" gives
                ' "10A##Normal".
                If (valorSit = 0) Then

                    Dim sitVig As Integer = 0
                    sitVig = linhas(0).Try(LinhaMatricula.Columns.Fk_SituacaoMatricula, 0)
                    Dim desc = lstObjectSitMatricula.Find(Function(sit As SituacaoMatricula) (sit.Pk_SituacaoMatricula = sitVig)).Descricao
                    designTurmaMatr = String.Concat(linhas(0).Try(Of String)("Designacao", ""), "##", desc)
                Else

                    Dim desc = lstObjectSitMatricula.Find(Function(sit As SituacaoMatricula) (sit.Pk_SituacaoMatricula = valorSit)).Descricao
                    designTurmaMatr = String.Concat(linhas(0).Try(Of String)("Designacao", ""), "##", desc)
                End If

            End If

            ' The Sala column always takes the exam's SalaExOral.
            tbMapa34.Rows.Add(aluno.Value.NumeroProcesso, _
                                 aluno.Value.Nome,
                                  designTurmaMatr,
                                  exameRecuperacao.SalaExOral)
        Next

        ' The table is returned unsorted and in the Unchanged state.
        tbMapa34.AcceptChanges()

        Return tbMapa34
    End Function

#End Region

#End Region

End Class
End Namespace
