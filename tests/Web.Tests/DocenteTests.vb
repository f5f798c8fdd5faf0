Imports Xunit

''' <summary>
''' A teacher (user, profile "Pessoal Docente", linked to Ident.Professor) who teaches one discipline of a class
''' and is its class director (DT), with two students enrolled in that discipline; every name carries a unique
''' suffix, so the rows are this test's alone.
''' </summary>
Public Class TurmaDeTeste
    ''' <summary>
    ''' Eight hex digits taken from a new GUID in "N" format (32 digits, no hyphens), so each
    ''' instance gets its own suffix. A suffix such as 3f2a9c1b gives the login prof3f2a9c1b and the
    ''' password senha3f2a9c1b. Tests that search by name or code match only their own rows.
    ''' </summary>
    Public ReadOnly S As String = Guid.NewGuid().ToString("N").Substring(0, 8)
    Public ReadOnly Login As String = "prof" & S
    Public ReadOnly Senha As String = "senha" & S
    ''' <summary>
    ''' Keys of the rows the constructor creates. Tests use them to drive the screens and to check
    ''' the database directly.
    ''' </summary>
    Public IdUtilizador, IdProfessor, IdCurso, IdDisciplina, IdTurma, IdOfertaCurricular, IdOfertaTurno As Integer
    ''' <summary>
    ''' In VB, an upper bound of 1 gives two elements each, indexed 0 and 1. These are the two
    ''' students the constructor loop fills, one index per student.
    ''' </summary>
    Public IdAluno(1), Processo(1), IdMatricula(1), IdLinhaMatricula(1) As Integer

    ''' <summary>
    ''' The order matters. The teacher comes first because both the user and the class need
    ''' IdProfessor. The class comes before the students because each enrolment names the class's
    ''' shift IdOfertaTurno.
    ''' </summary>
    Public Sub New(d As Driver)
        IdProfessor = Dados.Professor(d, "Professor " & S, "Prof " & S, Login & "@example.org")
        IdUtilizador = Dados.Utilizador(d, Login, Senha, "Professor " & S, IdProfessor)
        ' The helper returns arrays per discipline, and only index 0 is kept. That index is the
        ' single discipline named "Matemática " & S, which later tests read back from
        ' CmbDisciplina and the grids.
        Dim c = Dados.TurmaComDisciplinas(d, S, 10, IdProfessor, "Matemática " & S)
        IdCurso = c.IdCurso : IdDisciplina = c.IdDisciplina(0) : IdTurma = c.IdTurma : IdOfertaCurricular = c.IdOferta(0) : IdOfertaTurno = c.IdTurno(0)
        For i = 0 To 1
            With Dados.Aluno(d, "Aluno" & i & " " & S)
                IdAluno(i) = .Id : Processo(i) = .Processo
            End With
            ' Each student is enrolled only in the shift IdOfertaTurno. Linhas(0) is therefore
            ' that shift's enrolment line, which is the key Falta and the absence queries use.
            With Dados.Matricula(d, IdAluno(i), i + 1, Nothing, {IdOfertaTurno}, 1)
                IdMatricula(i) = .Id : IdLinhaMatricula(i) = .Linhas(0)
            End With
        Next
        ' The constructor itself works through the parameter. The field is stored last, only for
        ' later calls to Falta.
        Me.d = d
    End Sub

    Private ReadOnly d As Driver

    ''' <summary>An absence of student i on a day, in one lesson time, of a type (1 I, 2 M, 3 D, 4 J).</summary>
    Public Function Falta(i As Integer, dia As String, tempo As Integer, tipo As Integer) As Integer
        ' The absence hangs on the student's enrolment line in the test's discipline, so it counts
        ' toward that discipline's totals. i must be 0 or 1, or IdLinhaMatricula throws.
        Return Dados.Falta(d, IdLinhaMatricula(i), dia, tempo, tipo)
    End Function
End Class

''' <summary>Área Docente: the session, Inicial, Eventos and Sumários, as a teacher who is DT of a class.</summary>
<Collection("Programa")>
Public Class DocenteTests
    ''' <summary>
    ''' The driver comes from the collection fixture, so every test in the "Programa" collection
    ''' shares one driver. xUnit runs the tests of a collection one after another, so each test ends
    ''' with d.Sair to leave the next one logged out.
    ''' </summary>
    Private ReadOnly d As Driver

    Public Sub New(f As ProgramaFixture)
        d = f.Driver
    End Sub

    <Fact>
    Public Sub ProfessorEntraNoInicialComATurmaEADisciplinaNoCabecalho()
        ' A new TurmaDeTeste per test keeps data apart. Nothing is deleted afterwards; the unique
        ' suffix is what isolates the rows.
        Dim t As New TurmaDeTeste(d)
        Using foto As New Drawing.Bitmap(7, 5), png As New IO.MemoryStream
            foto.Save(png, Drawing.Imaging.ImageFormat.Png)
            d.Sql("ImagensCnnStr", "INSERT INTO Imagem (Fk_Aluno, Imagem) VALUES (@p0, @p1)", t.IdAluno(0), png.ToArray())
        End Using
        Dim e = Entra(t)
        Assert.Contains("Inicial", e.Forms)
        Assert.Contains("LblInicial", e.MenuVisible)
        ' The session keeps the class key as text, hence CStr. The teacher's only class is chosen
        ' without any user action.
        Assert.Equal(CStr(t.IdTurma), e.Session("current_Session_Reporting_FK_Turma"))
        Assert.Empty(e.Messages)
        ' A teacher who is DT sees the discipline name alone. The administrator in the next test
        ' sees it with " (G)" appended.
        Assert.Equal("1(10) T" & t.S, d.Value("CmbTurma").Text)
        Assert.Equal("Matemática " & t.S, d.Value("CmbDisciplina").Text)
        ' The student card shows the first student and the class; the entry is logged, and Sair logs the exit.
        Dim cartao = d.Value("txtNomeAluno").Text
        Assert.Contains("Aluno0 " & t.S, cartao)
        Assert.Contains("T" & t.S, cartao)
        Assert.Equal(CStr(t.Processo(0)), d.Value("LblProcesso").Text)
        Assert.Equal(New Drawing.Size(7, 5), d.Value("Foto1").ImageSize)
        ' Logging on leaves exactly one open access row for this user. After Sair, exactly one row
        ' for the user has DataSaida set, so the exit is recorded against the access row that
        ' logging on created.
        Assert.Equal(1, d.Query(REC, "SELECT * FROM ControloAcesso WHERE Fk_Utilizador = @p0 AND DataSaida IS NULL", t.IdUtilizador).Rows.Count)
        d.Sair()
        Assert.Equal(1, d.Query(REC, "SELECT * FROM ControloAcesso WHERE Fk_Utilizador = @p0 AND DataSaida IS NOT NULL", t.IdUtilizador).Rows.Count)
    End Sub

    <Fact>
    Public Sub AdministradorEscolheProfessorTurmaNoCabecalho()
        Dim t As New TurmaDeTeste(d)
        ' The administrator has no class of his own, so the header starts empty. That is why
        ' Eventos refuses until a teacher is chosen.
        SemErros(d.LogOn("admin", "admin"))
        SemErros(d.Click("lblAreaDocente"))
        ' No class chosen yet: Eventos refuses.
        Avisa(d.Click("lblEventos"), "Não seleccionou a Turma.")
        ' Choosing the teacher is enough to fill the class and discipline combos and to set the
        ' session's class. No further selection is made.
        SemErros(d.SetValue("CmbProfessor", "Professor " & t.S))
        Assert.Contains("T" & t.S, d.Value("CmbTurma").Text)
        Assert.Equal("Matemática " & t.S & " (G)", d.Value("CmbDisciplina").Text)
        Assert.Equal(CStr(t.IdTurma), d.Screen().Session("current_Session_Reporting_FK_Turma"))
        d.Sair()
    End Sub

    ''' <summary>
    ''' REC is passed as the first argument of Sql and Query, in the same place where the image
    ''' checks pass "ImagensCnnStr".
    ''' </summary>
    Private Const REC = Dados.REC
    ''' <summary>The summaries' day: today, or Saturday when today is Sunday (no lessons, refused).</summary>
    Private Shared ReadOnly Dia As Date = If(Today.DayOfWeek = DayOfWeek.Sunday, Today.AddDays(-1), Today)

    ''' <summary>The teacher logged on (Inicial), then on the menu label given.</summary>
    Private Function Entra(t As TurmaDeTeste, Optional menu As String = Nothing) As Ecra
        ' Errors are checked before LoggedOn, so a server error is reported as such and not as a
        ' failed logon. The joined messages explain a refusal.
        Dim e = d.LogOn(t.Login, t.Senha)
        SemErros(e)
        Assert.True(e.LoggedOn, String.Join(" | ", e.Messages))
        ' The menu label is clicked only after a successful logon.
        If menu IsNot Nothing Then SemErros(d.Click(menu))
        Return e
    End Function

    ''' <summary>Logs on with the school's configuration changed for this session only (read at logon, then put back), then
    ''' opens the menu label given.</summary>
    Private Sub EntraCom(t As TurmaDeTeste, menu As String, ParamArray colunasValores() As Object)
        ' The whole configuration row of school 1 is read before any change, so each altered
        ' column can be restored to its exact old value. Rows(0) throws if school 1 has no
        ' configuration.
        Dim antes = d.Query(REC, "SELECT * FROM Configuracao WHERE Fk_Escola = 1").Rows(0)
        ' colunasValores holds pairs of column name and value, walked with Step 2. For example,
        ' ("UsarGamaIPs", 1, "SumariosPeloHorario", 1) visits i = 0 and i = 2. An odd count makes
        ' i + 1 fall outside the array.
        For i = 0 To colunasValores.Length - 1 Step 2
            ' A column name cannot be a query parameter, so it is spliced into the text. Only the
            ' value goes in as @p0.
            d.Sql(REC, "UPDATE Configuracao SET " & CStr(colunasValores(i)) & " = @p0 WHERE Fk_Escola = 1", colunasValores(i + 1))
        Next
        ' Finally puts the old values back even when the logon fails, so other tests in the shared
        ' collection see the configuration unchanged.
        Try
            Entra(t)
        Finally
            For i = 0 To colunasValores.Length - 1 Step 2
                d.Sql(REC, "UPDATE Configuracao SET " & CStr(colunasValores(i)) & " = @p0 WHERE Fk_Escola = 1", antes(CStr(colunasValores(i))))
            Next
        End Try
        ' The menu is clicked after the configuration is restored. The changed values therefore
        ' matter only if the screens keep what they read at logon.
        If menu IsNot Nothing Then SemErros(d.Click(menu))
    End Sub

    ''' <summary>A summary of the test's discipline (or another), today, in lesson time tempo.</summary>
    Private Function Sumario(t As TurmaDeTeste, tempo As Integer, texto As String, Optional disciplina As Integer = 0) As Integer
        Return d.Sql(REC, "INSERT INTO ProfessorSumario (DataSumario, DescricaoSumario, Fk_Disciplina, Fk_DistribuicaoModulo, Fk_OfertaTurno, Fk_Professor, Fk_TempoLectivo, Fk_Turma, NumeroSumario, HoraInicio, HoraFim) " &
                     "SELECT @p0, @p1, @p2, 0, @p3, @p4, Pk_AnoLectivoTempoLectivo, @p5, 1, HoraInicio, HoraTermo FROM AnoLectivoTempoLectivo WHERE Fk_AnoLectivo = 1 AND Tempo = @p6 LIMIT 1",
                     Dia, texto, If(disciplina = 0, t.IdDisciplina, disciplina), t.IdOfertaTurno, t.IdProfessor, t.IdTurma, tempo)
    End Function

    ''' <summary>Clicks botao, which opens the dialog given, without errors.</summary>
    Private Function Abre(botao As String, dialogo As String) As Ecra
        ' Errors are checked first, so a failing click reports its errors and not only a missing
        ' dialog.
        Dim e = d.Click(botao)
        SemErros(e)
        Assert.Equal(dialogo, e.Dialog)
        Return e
    End Function

    ''' <summary>The step showed a message holding texto; answered OK.</summary>
    Private Sub Avisa(e As Ecra, texto As String)
        ' The match is a substring test, so a message with extra text still passes. The failure
        ' text lists every message shown. Answering OK dismisses the box before the next step.
        Assert.True(e.Messages.Any(Function(m) m.Contains(texto)), texto & " not in " & String.Join(" | ", e.Messages))
        d.Answer("OK")
    End Sub

    ''' <summary>The open summary dialog on the summaries' day, in lesson time tempo (with text texto).</summary>
    Private Sub Aula(tempo As Integer, Optional texto As String = Nothing)
        ' The date is typed as dd-MM-yyyy. The lesson time is picked as the first item that begins
        ' with its number and " »". First throws if that time is not offered, for example when the
        ' timetable limits the list.
        d.SetValue("DTPData", Dia.ToString("dd-MM-yyyy"))
        d.SetValue("CmbTempo", d.Value("CmbTempo").Items.First(Function(x) x.StartsWith(tempo & " »")))
        If texto IsNot Nothing Then d.SetValue("TxtSumario", texto)
    End Sub

    Private Shared Sub SemErros(e As Ecra)
        ' A plain True is used so that, on failure, the message lists every error, one per line.
        Assert.True(e.Errors.Count = 0, String.Join(vbLf, e.Errors))
    End Sub

    <Fact>
    Public Sub InicialListaOsAlunosComAsFaltasPorDisciplinaEODetalhe()
        Dim t As New TurmaDeTeste(d)
        ' Six absences of type 1 (I) on 1–6 October in time 1, plus one of type 4 (J) on 7 October
        ' in time 2. This gives the totals checked below: 6 unjustified and 1 justified.
        For k = 1 To 6
            t.Falta(0, "2026-10-0" & k, 1, 1)
        Next
        t.Falta(0, "2026-10-07", 2, 4)
        ' A third student attends only another discipline of the class: the DT does not see him in this one.
        Dim disciplina = d.Sql(REC, "INSERT INTO C_Disciplina (NomeExtenso, Sigla, Cod_Misi) VALUES (@p0, @p1, @p1)", "Física " & t.S, "Fi" & t.S)
        Dim matriz = d.Sql(REC, "INSERT INTO C_MatrizCurricular (Ativo, CargaHorariaTotal, Fk_ComponenteFormacao, Fk_Curso, Fk_Disciplina, Fk_GrupoOpcaoDisciplinar, MatrizOficial, Ordem) VALUES (1, 100, 1, @p0, @p1, 0, 1, 2)", t.IdCurso, disciplina)
        Dados.Matricula(d, Dados.Aluno(d, "Aluno2 " & t.S).Id, 3, Nothing, {Dados.Oferta(d, t.IdTurma, matriz, Nothing, 2).Turno}, 1)
        Entra(t)
        Dim alunos = d.Grid("DGAlunos")
        Assert.Equal({"Aluno0 " & t.S, "Aluno1 " & t.S}, alunos.Rows.Select(Function(r) r(1)).ToArray())
        ' Totals of the first student in the discipline: 6 unjustified, 1 justified, maxima 5 and 10.
        Dim disc = d.Grid("DGSeleccaoDisciplina")
        ' Columns 1–5 of the first discipline row hold the name, then 6 and 1, then two zeros.
        ' These are the counts from the seven absences above.
        Assert.Equal({"Matemática " & t.S, "6", "1", "0", "0"}, disc.Rows(0).Skip(1).Take(5).ToArray())
        ' Columns 8 and 9 hold the maxima before any change: 5 and 10.
        Assert.Equal({"5", "10"}, disc.Rows(0).Skip(8).Take(2).ToArray())
        Dim det = d.Grid("DGMarcacaoFaltas")
        ' The detail shows the date as dd/MM/yyyy, the type letter and the lesson time, ordered by
        ' date. Row 6 is the seventh absence, the justified one of 7 October.
        Assert.Equal({"01/10/2026", "I", "1"}, det.Rows(0))
        Assert.Equal({"07/10/2026", "J", "2"}, det.Rows(6))

        ' The DT sets the discipline's maxima (double-click on MI): the row and the class's offer take them.
        Assert.Equal("JMaximoFaltasInjustificadas_Total", d.ClickCell("DGSeleccaoDisciplina", 0, "8", True).Dialog)
        Assert.Equal("10", d.Value("txtMaxFaltas").Text)
        d.SetValue("txtMaxFaltas", "12")
        d.SetValue("txtMaxFaltasInjustificadas", "7")
        SemErros(d.Click("BtGravar"))
        Assert.Equal({"7", "12"}, d.Grid("DGSeleccaoDisciplina").Rows(0).Skip(8).Take(2).ToArray())
        Dim oc = d.Query(REC, "SELECT NumMaximoFaltas, NumMaxFaltInjustificadas FROM OfertaCurricular WHERE Pk_OfertaCurricular = @p0", t.IdOfertaCurricular).Rows(0)
        Assert.Equal({12, 7}, {CInt(oc(0)), CInt(oc(1))})
        d.Sair()
    End Sub

    <Fact>
    Public Sub JustificaAcrescentaEApagaFaltasNoDetalhe()
        Dim t As New TurmaDeTeste(d)
        ' The returned keys are absence rows. They are used later to check the type saved and the
        ' deletion.
        Dim f1 = t.Falta(0, "2026-10-01", 1, 1)
        Dim f2 = t.Falta(0, "2026-10-02", 1, 1)
        Entra(t)
        Abre("MarcacaoFaltas10.BtNovo", "JFaltas")
        ' Both absences are listed, in date order: row 0 is f1 and row 1 is f2.
        Assert.Equal(2, d.Grid("DGFaltasPorDisciplina").Rows.Count)

        ' Unticking the only type of a row is refused.
        d.ClickCell("DGFaltasPorDisciplina", 0, "3")
        Avisa(d.Click("BtGravar"), "Não pode assinalar mais do que um tipo de Falta.")

        ' Justify the first: saved, and the detail behind shows J once the dialog is closed.
        d.ClickCell("DGFaltasPorDisciplina", 0, "4")
        SemErros(d.Click("BtGravar"))
        Assert.Equal(4, CInt(d.Query(REC, "SELECT Fk_TipoFalta FROM TempoTipoFalta WHERE Fk_LinhaMatriculaFalta = @p0", f1).Rows(0)(0)))

        ' Add one by hand (AddFalta): material absence on 05-10-2026, time 2.
        Abre("btAddFalta", "AddFalta")
        d.SetValue("DTPData", "05-10-2026")
        d.SetValue("cmbDisciplinas", "Matemática " & t.S)
        ' The lesson time is chosen by its number prefix, the same way Aula does.
        d.SetValue("CmbTempo", d.Value("CmbTempo").Items.First(Function(x) x.StartsWith("2 »")))
        d.SetValue("cmbTipo", "Material")
        SemErros(d.Click("BtGravar"))
        ' The dialog's list grows to three rows: 1, 2 and 5 October.
        Assert.Equal(3, d.Grid("DGFaltasPorDisciplina").Rows.Count)

        ' Delete the second absence, after the question.
        d.ClickCell("DGFaltasPorDisciplina", 1, "1")
        Assert.Contains("Eliminar a Falta seleccionada ?", d.Click("BtApagar").Messages)
        SemErros(d.Answer("Sim"))
        Assert.Equal(0, d.Query(REC, "SELECT * FROM LinhaMatriculaFalta WHERE Pk_LinhaMatriculaFalta = @p0", f2).Rows.Count)
        SemErros(d.CloseForm())
        Dim det = d.Grid("DGMarcacaoFaltas")
        ' Each detail row is joined with ";" so the whole list is compared at once. The remaining
        ' rows are f1, now justified, and the one added by hand.
        Assert.Equal({"01/10/2026;J;1", "05/10/2026;M;2"}, det.Rows.Select(Function(r) String.Join(";", r)).ToArray())
        d.Sair()
    End Sub

    <Fact>
    Public Sub RegistaAlteraEApagaComportamentos()
        Dim t As New TurmaDeTeste(d)
        Entra(t)
        Abre("RegistoComportamento10.BtNovo", "JComportamento")
        ' Saving the empty form is refused, and the dialog stays open for the fields below.
        Avisa(d.Click("BtGravar"), "Não indicou o Comportamento")
        d.SetValue("txtDataComp", "05-10-2026")
        d.SetValue("txtHoraComp", "10:30")
        d.SetValue("CmbGrauComportamento", "3")
        d.SetValue("TxtComportamento", "Falou alto " & t.S)
        Dim e = d.Click("BtGravar")
        ' A closed dialog is the sign of success. If it stays open, the failure names it and lists
        ' both messages and errors.
        Assert.True(e.Dialog Is Nothing, e.Dialog & ": " & String.Join(" | ", e.Messages.Concat(e.Errors)))
        Dim g = d.Grid("DGRegistoComportamento")
        Assert.Equal({"Falou alto " & t.S, "3"}, g.Rows(0).Skip(1).Take(2).ToArray())
        ' Column 0 holds the behaviour record's key. The database check below ties it to the first
        ' student's enrolment, IdMatricula(0).
        Dim id = CInt(g.Rows(0)(0))
        Assert.Equal("Falou alto " & t.S, CStr(d.Query(REC, "SELECT Comportamento FROM MatriculaComportamentoAluno WHERE Pk_MatriculaComportamentoAluno = @p0 AND Fk_Matricula = @p1", id, t.IdMatricula(0)).Rows(0)(0)))

        ' Edit (double-click): the new text and grade are kept.
        Assert.Equal("JComportamento", d.ClickCell("DGRegistoComportamento", 0, "1", True).Dialog)
        d.SetValue("TxtComportamento", "Corrigido " & t.S)
        d.SetValue("CmbGrauComportamento", "5")
        SemErros(d.Click("BtGravar"))
        Assert.Equal({"Corrigido " & t.S, "5"}, d.Grid("DGRegistoComportamento").Rows(0).Skip(1).Take(2).ToArray())

        ' Delete, after the question (the teacher is also the course director).
        d.ClickCell("DGRegistoComportamento", 0, "1")
        Assert.Contains("Apagar o Comportamento seleccionado?", d.Click("RegistoComportamento10.btApagar").Messages)
        SemErros(d.Answer("Sim"))
        Assert.Empty(d.Grid("DGRegistoComportamento").Rows)
        Assert.Equal(0, d.Query(REC, "SELECT * FROM MatriculaComportamentoAluno WHERE Pk_MatriculaComportamentoAluno = @p0", id).Rows.Count)
        d.Sair()
    End Sub

    <Fact>
    Public Sub EventosMostraAsFaltasDaTurmaEVerificaAsDatas()
        Dim t As New TurmaDeTeste(d)
        ' The absences are dated relative to today, three and two days back, one for each student,
        ' so each name shows up as an event.
        t.Falta(0, Today.AddDays(-3).ToString("yyyy-MM-dd"), 1, 1)
        t.Falta(1, Today.AddDays(-2).ToString("yyyy-MM-dd"), 1, 1)
        Entra(t, "lblEventos")
        Dim textos = String.Join(vbLf, d.Texts("flowEventos"))
        Assert.Contains("Aluno0 " & t.S, textos)
        Assert.Contains("Aluno1 " & t.S, textos)
        ' Filtered by student: only that student's events.
        SemErros(d.SetValue("cmbAluno", "Aluno1 " & t.S))
        textos = String.Join(vbLf, d.Texts("flowEventos"))
        Assert.Contains("Aluno1 " & t.S, textos)
        Assert.DoesNotContain("Aluno0 " & t.S, textos)
        ' A start date five days after today is refused with the message shown. Avisa answers it.
        Avisa(d.SetValue("dtpInicio", Today.AddDays(5).ToString("dd-MM-yyyy")), "Data de inicio não pode ser maior que a data de termo.")
        d.Sair()
    End Sub

    <Fact>
    Public Sub ErrosDaActualizacaoDescarregaOFicheiro()
        ' The expected file name is built from the web assembly's major and minor version through
        ' the program's own formatter, with dots turned into underscores. A "1.2"-style result
        ' becomes "Erros_Actualizacao_1_2.pdf".
        Dim v = GetType(TelsaTra.Inicial).Assembly.GetName().Version
        Dim nome = "Erros_Actualizacao_" & Replace(TelsaTra.Utils.ConstroiVersaoDoPrograma(v.Major, v.Minor, True), ".", "_") & ".pdf"
        ' The file is written in the parent of the test's base directory. Finally deletes it
        ' whether or not the test passes.
        Dim site = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ".."))
        IO.File.WriteAllText(IO.Path.Combine(site, nome), "Erros da actualização")
        Try
            d.LogOn("admin", "admin")
            ' The label is expected to be visible only because the file now exists. The download
            ' must carry that name and its text.
            Assert.True(d.Value("lblErrosActualizacao").Visible)
            SemErros(d.Click("lblErrosActualizacao"))
            Dim f = d.LastDownload()
            Assert.EndsWith(nome, f.Name)
            Assert.Equal("Erros da actualização", f.Text)
            d.Sair()
        Finally
            IO.File.Delete(IO.Path.Combine(site, nome))
        End Try
    End Sub

    <Fact>
    Public Sub EscreveSumarioMarcaFaltasDaAulaEApagarERecusado()
        Dim t As New TurmaDeTeste(d)
        Entra(t, "LblSumarios")
        Abre("RegistoSumarios5.BtNovo", "JSumario")
        ' No text is given, so the first save is refused. The lesson is already set to time 1 on
        ' the summaries' day.
        Aula(1)
        Avisa(d.Click("BtGravar"), "Não escreveu o sumário.")
        d.SetValue("TxtSumario", "Equações " & t.S)
        SemErros(d.Click("BtGravar"))
        Dim g = d.Grid("DGRegistoSumarios")
        Assert.Equal("Equações " & t.S, g.Rows(0)(3))
        Dim idSumario = CInt(g.Rows(0)(0))
        Assert.Equal("Equações " & t.S, CStr(d.Query(REC, "SELECT DescricaoSumario FROM ProfessorSumario WHERE Pk_ProfessorSumario = @p0 AND Fk_Professor = @p1", idSumario, t.IdProfessor).Rows(0)(0)))

        ' Mark the first student unjustified in this lesson ("G"): the absence is saved on the summary's day.
        Assert.Equal(2, d.Grid("DGMarcacaoFaltasPorAluno").Rows.Count)
        d.ClickCell("DGMarcacaoFaltasPorAluno", 0, "2")
        SemErros(d.Click("btGravarFaltas"))
        ' One absence row now exists on the first student's enrolment line. The second student has
        ' none.
        Assert.Equal(1, d.Query(REC, "SELECT * FROM LinhaMatriculaFalta WHERE Fk_LinhaMatricula = @p0", t.IdLinhaMatricula(0)).Rows.Count)

        ' The summary can't be deleted while it has absences.
        Avisa(d.Click("RegistoSumarios5.btApagar"), "Não é possível apagar o sumário porque existem faltas associadas")
        d.Sair()
    End Sub

    <Fact>
    Public Sub SumarioDeCargoEscritoEAlterado()
        Dim t As New TurmaDeTeste(d)
        Entra(t, "LblSumarios")
        ' The first row of the roles grid is selected before New. The new summary belongs to that
        ' role.
        SemErros(d.SelectTab("TabCargos"))
        SemErros(d.ClickCell("DGSeleccaoCargo", 0, "1"))
        Abre("RegistoSumarioCargo2.BtNovo", "JSumarioPorCargo")
        Avisa(d.Click("BtGravar"), "Não escreveu o sumário.")
        ' In this dialog the summary text box is named TxtComportamento.
        d.SetValue("TxtComportamento", "Reunião " & t.S)
        SemErros(d.Click("BtGravar"))
        Assert.Equal("Reunião " & t.S, d.Grid("DGSumarios").Rows(0)(2))
        ' An edit (double-click) shows in the list at once.
        Assert.Equal("JSumarioPorCargo", d.ClickCell("DGSumarios", 0, "2", True).Dialog)
        d.SetValue("TxtComportamento", "Reunião corrigida " & t.S)
        SemErros(d.Click("BtGravar"))
        Assert.Equal("Reunião corrigida " & t.S, d.Grid("DGSumarios").Rows(0)(2))
        ' Exactly one stored row carries the corrected text, so the edit changed the row rather
        ' than adding a second one.
        Assert.Equal(1, d.Query(REC, "SELECT * FROM SumarioDTurmaDCurso WHERE Fk_Turma = @p0 AND Sumario = @p1", t.IdTurma, "Reunião corrigida " & t.S).Rows.Count)
        d.Sair()
    End Sub

    <Fact>
    Public Sub AbreEApagaProcessoDisciplinar()
        Dim t As New TurmaDeTeste(d)
        d.Sql(REC, "INSERT INTO MotivoDisciplinar (Codigo, Descricao, Fk_Escola) VALUES (@p0, @p1, 1)", "M" & t.S, "Agressão " & t.S)
        d.Sql(REC, "INSERT INTO PenaDisciplinar (Codigo, Descricao, Fk_Escola) VALUES (@p0, @p1, 1)", "P" & t.S, "Repreensão " & t.S)
        Entra(t)
        Abre("SeleccaoProcessoDisciplinar2.BtNovo", "RegistoProcessoDisciplinar")
        ' With no reason chosen, the save button refuses.
        Avisa(d.Click("Button1"), "Motivo inválido.")
        d.SetValue("CmbMotivo", "M" & t.S & " » Agressão " & t.S)
        d.SetValue("CmbMedida", "P" & t.S & " » Repreensão " & t.S)
        d.SetValue("TxtNumeroProcessoDisciplinar", "7")
        SemErros(d.Click("Button1"))
        Dim g = d.Grid("DGSeleccaoprocessoDisciplinar")
        Assert.Equal(1, g.Rows.Count)
        Assert.Equal("M" & t.S, g.Rows(0)(1))
        ' The record is stored on the first student's enrolment.
        Assert.Equal(1, d.Query(REC, "SELECT * FROM RegistoDisciplinar WHERE Fk_Matricula = @p0", t.IdMatricula(0)).Rows.Count)
        d.ClickCell("DGSeleccaoprocessoDisciplinar", 0, "1")
        Assert.Contains("Eliminar o Registo Disciplinar seleccionado", d.Click("SeleccaoProcessoDisciplinar2.BtApagar").Messages)
        SemErros(d.Answer("Sim"))
        Assert.Empty(d.Grid("DGSeleccaoprocessoDisciplinar").Rows)
        Assert.Equal(0, d.Query(REC, "SELECT * FROM RegistoDisciplinar WHERE Fk_Matricula = @p0", t.IdMatricula(0)).Rows.Count)
        d.Sair()
    End Sub

    <Fact>
    Public Sub TokenRecusadoETresFalhasPedemASoma()
        Dim t As New TurmaDeTeste(d)
        ' A token typed as the login (no password) is not valid: refused as a wrong logon.
        Dim e = d.LogOn("token-" & t.S, "")
        Assert.False(e.LoggedOn)
        Assert.Contains("Login/Senha inválidos.", e.Messages)
        ' Two more wrong passwords bring the count to three. The next attempt, even with correct
        ' credentials, asks the verification question.
        For i = 1 To 2
            d.SetValue("txtSenha", "errada")
            Avisa(d.Click("cmdOK"), "Login/Senha inválidos.")
        Next
        d.SetValue("txtLogin", t.Login)
        d.SetValue("txtSenha", t.Senha)
        Dim pergunta = d.Click("cmdOK").Messages.First(Function(m) m.StartsWith("Verificação"))
        ' The question must match exactly, with two single digits, so the sum lies between 0 and
        ' 18. "Verificação: quanto é 3 + 4?" gives 7.
        Dim soma = Text.RegularExpressions.Regex.Match(pergunta, "^Verificação: quanto é (\d) \+ (\d)\?$")
        Assert.True(soma.Success, pergunta)
        ' The right sum lets the logon go on.
        d.SetValue("TextBox", CStr(CInt(soma.Groups(1).Value) + CInt(soma.Groups(2).Value)))
        ' Answering OK with the right sum completes the logon.
        e = d.Answer("OK")
        SemErros(e)
        Assert.True(e.LoggedOn, String.Join(" | ", e.Messages))
    End Sub

    <Fact>
    Public Sub InterrogacaoListaOsRelatoriosDaBarra()
        Entra(New TurmaDeTeste(d))
        Abre("BarraImpressoes1.btListagemReports", "JListagemRelatorios")
        ' At least eight reports are expected, not an exact count.
        Assert.True(d.Grid("DGRelatorios").Rows.Count >= 8)
        d.CloseForm()
        d.Sair()
    End Sub

    <Fact>
    Public Sub SumarioVerificaIPHorarioEMesmoTempoEAlterado()
        Dim t As New TurmaDeTeste(d)
        Dim fisica = d.Sql(REC, "INSERT INTO C_Disciplina (NomeExtenso, Sigla) VALUES (@p0, @p1)", "Física " & t.S, "FIS" & t.S)
        Sumario(t, 2, "Óptica " & t.S, fisica)
        d.Sql(REC, "INSERT INTO HorarioData (Data, Fk_OfertaCurricular, Fk_OfertaTurno, Fk_Turma, TempoLectivo) VALUES (@p0, @p1, @p2, @p3, 2)", Dia, t.IdOfertaCurricular, t.IdOfertaTurno, t.IdTurma)
        ' Both settings are on only for this logon. One requires an allowed IP range for
        ' summaries; the other limits lesson times to the timetable.
        EntraCom(t, "LblSumarios", "UsarGamaIPs", 1, "SumariosPeloHorario", 1)
        ' No IP range holds this computer: refused.
        Avisa(d.Click("RegistoSumarios5.BtNovo"), "Este computador (IP) não tem permissão para fazer Sumários.")
        Dim gama = d.Sql(REC, "INSERT INTO GamaIP (Fk_Escola, IPFixo, IPParte_I_Ii_Iii, IPParte_Iv_Inicio, IPParte_Iv_Fim) VALUES (1, 0, '127.0.0', '1', '1')")
        Try
            Assert.Equal("JSumario", d.Click("RegistoSumarios5.BtNovo").Dialog)
            ' Only the lesson times of today's timetable are offered.
            d.SetValue("DTPData", Dia.ToString("dd-MM-yyyy"))
            ' Only one time is offered, time 2, because the timetable row above is the only one
            ' for this offer on that day.
            Dim tempos = d.Value("CmbTempo").Items
            Assert.Single(tempos)
            Assert.StartsWith("2 »", tempos(0))
            Aula(2, "Equações " & t.S)
            ' Another discipline of the class has a summary at that time: asked, then saved.
            Assert.Contains("Física " & t.S, String.Join(vbLf, d.Click("BtGravar").Messages))
            SemErros(d.Answer("Sim"))
            Dim g = d.Grid("DGRegistoSumarios")
            Assert.Equal("Equações " & t.S, g.Rows(0)(3))
            Dim id = CInt(g.Rows(0)(0))

            ' The same discipline, day and time again: refused.
            d.Click("RegistoSumarios5.BtNovo")
            Aula(2, "Outra " & t.S)
            Avisa(d.Click("BtGravar"), "Já existe um sumário nestas condições.")
            ' Closing after the refusal leaves no dialog open.
            Assert.Null(d.CloseForm().Dialog)

            ' Edit (double-click): the list and the row take the new text.
            Assert.Equal("JSumario", d.ClickCell("DGRegistoSumarios", 0, "3", True).Dialog)
            d.SetValue("TxtSumario", "Equações corrigidas " & t.S)
            SemErros(d.Click("BtGravar"))
            Assert.Equal("Equações corrigidas " & t.S, d.Grid("DGRegistoSumarios").Rows(0)(3))
            Assert.Equal("Equações corrigidas " & t.S, CStr(d.Query(REC, "SELECT DescricaoSumario FROM ProfessorSumario WHERE Pk_ProfessorSumario = @p0", id).Rows(0)(0)))
        Finally
            d.Sql(REC, "DELETE FROM GamaIP WHERE Pk_GamaIP = @p0", gama)
        End Try
        d.Sair()
    End Sub

    <Fact>
    Public Sub SumarioRecuperaOTextoDoUltimo()
        Dim t As New TurmaDeTeste(d)
        ' A summary already exists for time 3. The recover button copies its text into the empty
        ' new summary.
        Sumario(t, 3, "Funções " & t.S)
        Entra(t, "LblSumarios")
        Abre("RegistoSumarios5.BtNovo", "JSumario")
        Assert.Equal("", d.Value("TxtSumario").Text)
        SemErros(d.Click("btRecuperarSumario"))
        Assert.Equal("Funções " & t.S, d.Value("TxtSumario").Text)
        Assert.Null(d.CloseForm().Dialog)
        d.Sair()
    End Sub

    <Fact>
    Public Sub SumarioAnexaDocumentoDescarregaEApaga()
        Dim t As New TurmaDeTeste(d)
        ' The key returned by Sumario is used to check the summary row, its deleted copy and its
        ' attachments at the end.
        Dim id = Sumario(t, 3, "Geometria " & t.S)
        Dim ficheiro = IO.Path.Combine(IO.Path.GetTempPath(), "ficha" & t.S & ".txt")
        IO.File.WriteAllText(ficheiro, "Ficha de trabalho " & t.S)
        Try
            ' Deleting summaries is enabled only at logon; Finally removes the temporary file.
            EntraCom(t, "LblSumarios", "ProfessorPodeApagarSumario", 1)
            Assert.Equal("JSumario", d.ClickCell("DGRegistoSumarios", 0, "3", True).Dialog)
            Abre("btAnexos", "JAnexoSumario")
            ' Delete with nothing selected is refused.
            Avisa(d.Click("JAnexoSumario.btApagar"), "Não seleccionou o Anexo.")
            d.SetValue("txtDescricao", "Ficha " & t.S)
            d.Click("btAdicionar")
            ' The file dialog is answered by typing the path into its ComboBox and choosing Open.
            d.SetValue("ComboBox", ficheiro)
            SemErros(d.Answer("Open"))
            ' The attachment row shows the file name and the description typed above.
            Assert.Equal({"ficha" & t.S & ".txt", "Ficha " & t.S}, d.Grid("DGAnexos").Rows(0))
            d.ClickCell("DGAnexos", 0, 0)
            SemErros(d.Click("btDescarregar"))
            Dim f = d.LastDownload()
            Assert.EndsWith("ficha" & t.S & ".txt", f.Name)
            Assert.Equal("Ficha de trabalho " & t.S, f.Text)
            Assert.Equal("JSumario", d.CloseForm().Dialog)
            ' Saved again, the list shows that the summary has attachments.
            SemErros(d.Click("BtGravar"))
            ' Column 2 reads "True" once the summary has an attachment.
            Assert.Equal("True", d.Grid("DGRegistoSumarios").Rows(0)(2))

            ' A summary without absences is deleted after the question, its attachment with it.
            Assert.Contains("Apagar sumário seleccionado?", d.Click("RegistoSumarios5.btApagar").Messages)
            SemErros(d.Answer("Sim"))
            Assert.Empty(d.Grid("DGRegistoSumarios").Rows)
            Assert.Equal(0, d.Query(REC, "SELECT * FROM ProfessorSumario WHERE Pk_ProfessorSumario = @p0", id).Rows.Count)
            Assert.Equal(1, d.Query(REC, "SELECT * FROM ProfessorSumarioApagado WHERE Fk_Sumario = @p0", id).Rows.Count)
            Assert.Equal(0, d.Query("ImagensCnnStr", "SELECT * FROM DocumentosSumariosRecorrente WHERE Fk_Sumario = @p0", id).Rows.Count)
            d.Sair()
        Finally
            IO.File.Delete(ficheiro)
        End Try
    End Sub

    <Fact>
    Public Sub ProcessoDisciplinarComNovoMotivoENovaMedidaEAlterado()
        Dim t As New TurmaDeTeste(d)
        Entra(t)
        Abre("SeleccaoProcessoDisciplinar2.BtNovo", "RegistoProcessoDisciplinar")
        ' A new reason (JMotivo): refused while its code is empty, then saved and offered.
        Abre("BtNovoMotivo", "JMotivo")
        ' The lower-case btNovoMotivo is a different control from BtNovoMotivo above. It adds a
        ' blank row, which is why the save that follows is refused.
        d.Click("btNovoMotivo")
        Avisa(d.Click("BtGravar"), "Existem registos sem Código preenchido.")
        ' The blank row is the grid's last row, so n is the row count minus one.
        Dim n = d.Grid("dgMotivo").Rows.Count - 1
        d.SetCell("dgMotivo", n, "dgtCodigoMotivo", "N" & t.S)
        d.SetCell("dgMotivo", n, "dgtDescricaoMotivo", "Ameaça " & t.S)
        SemErros(d.Click("BtGravar"))
        ' Saving closes JMotivo and returns to the record dialog, whose reason combo now offers
        ' the new code.
        Assert.Equal("RegistoProcessoDisciplinar", d.Screen().Dialog)
        Assert.Contains("N" & t.S & " » Ameaça " & t.S, d.Value("CmbMotivo").Items)
        ' A new measure (JMedidaDisciplinar), the same way.
        Abre("BtNovaMedida", "JMedidaDisciplinar")
        d.Click("btNovaMedida")
        n = d.Grid("dgMedidaDisciplinar").Rows.Count - 1
        d.SetCell("dgMedidaDisciplinar", n, "dgtCodigoMedida", "S" & t.S)
        d.SetCell("dgMedidaDisciplinar", n, "dgtDescricaoMedida", "Suspensão " & t.S)
        SemErros(d.Click("BtGravar"))
        Assert.Contains("S" & t.S & " » Suspensão " & t.S, d.Value("CmbMedida").Items)
        d.SetValue("CmbMotivo", "N" & t.S & " » Ameaça " & t.S)
        d.SetValue("CmbMedida", "S" & t.S & " » Suspensão " & t.S)
        d.SetValue("TxtNumeroProcessoDisciplinar", "8")
        SemErros(d.Click("Button1"))
        ' Columns 1–3 hold the reason code, the process number and the measure code.
        Assert.Equal({"N" & t.S, "8", "S" & t.S}, d.Grid("DGSeleccaoprocessoDisciplinar").Rows(0).Skip(1).Take(3).ToArray())

        ' Edit (double-click): the record shows its reason; the new number and notes are kept.
        Assert.Equal("RegistoProcessoDisciplinar", d.ClickCell("DGSeleccaoprocessoDisciplinar", 0, "1", True).Dialog)
        Assert.Equal("N" & t.S & " » Ameaça " & t.S, d.Value("CmbMotivo").Text)
        d.SetValue("TxtNumeroProcessoDisciplinar", "9")
        d.SetValue("TxtObservacoesProcessoDisciplinar", "Ouvido o aluno " & t.S)
        SemErros(d.Click("Button1"))
        Assert.Equal("9", d.Grid("DGSeleccaoprocessoDisciplinar").Rows(0)(2))
        Dim r = d.Query(REC, "SELECT NumProcessoDisciplinar, Observacoes FROM RegistoDisciplinar WHERE Fk_Matricula = @p0", t.IdMatricula(0))
        Assert.Equal(1, r.Rows.Count)
        Assert.Equal({"9", "Ouvido o aluno " & t.S}, {CStr(r.Rows(0)(0)), CStr(r.Rows(0)(1))})
        d.Sair()
    End Sub

    <Fact>
    Public Sub AulasConjuntasSumarioEFaltasDoGrupo()
        ' Two classes, each with its own teacher, students and Matemática shift. The steps below
        ' tie the second class's shift to the first teacher.
        Dim t As New TurmaDeTeste(d), t2 As New TurmaDeTeste(d)
        ' The teacher also teaches t's discipline in t2's class; both shifts are one joint-lesson group (years 10º).
        d.Sql(REC, "UPDATE M_OfertaCurricular o2 JOIN M_OfertaCurricular o1 ON o1.Pk_OfertaCurricular = @p0 SET o2.Fk_MatrizCurricular = o1.Fk_MatrizCurricular WHERE o2.Pk_OfertaCurricular = @p1", t.IdOfertaCurricular, t2.IdOfertaCurricular)
        d.Sql(REC, "INSERT INTO ProfessorTurno (Fk_Professor, Fk_OfertaTurno, Activo, Inicio, Fim) VALUES (@p0, @p1, 1, '2026-09-01', '2027-08-31')", t.IdProfessor, t2.IdOfertaTurno)
        ' Both classes get the same year value, Fk_Ano = 14.
        d.Sql(REC, "UPDATE M_Turma SET Fk_Ano = 14 WHERE Pk_Turma IN (@p0, @p1)", t.IdTurma, t2.IdTurma)
        Dim grupo = t.IdOfertaTurno
        ' Every ProfessorTurno row of the first teacher goes into one group. The group number is
        ' t's shift key, only so that it is a value this test alone uses.
        d.Sql(REC, "INSERT INTO GrupoAulasConjuntas (Fk_OfertaTurnoProfessor, Grupo) SELECT Pk_ProfessorTurno, @p0 FROM ProfessorTurno WHERE Fk_Professor = @p1", grupo, t.IdProfessor)
        Entra(t)
        ' Single checks that exactly one class choice is the joined " + " entry, and that it names
        ' the second class.
        Dim nome = d.Value("CmbTurma").Items.Single(Function(x) x.Contains(" + "))
        Assert.Contains("T" & t2.S, nome)
        SemErros(d.SetValue("CmbTurma", nome))
        SemErros(d.Click("LblSumarios"))
        Assert.Equal({"Matemática " & t.S}, d.Grid("DGDisciplinas").Rows.Select(Function(r) r(0)).Distinct().ToArray())
        Abre("RegistoSumariosAC1.BtNovo", "JSumarioAC")
        ' Saving without a lesson time is refused. Aula then sets time 1 and the text.
        Avisa(d.Click("BtGravar"), "Não indicou o Tempo Lectivo.")
        Aula(1, "Estatística " & t.S)
        Dim e = d.Click("BtGravar")
        SemErros(e)
        Assert.True(e.Dialog Is Nothing, e.Dialog & ": " & String.Join(" | ", e.Messages))
        Assert.Equal("Estatística " & t.S, d.Grid("RegistoSumariosAC1.DGRegistoSumarios").Rows(0)(3))
        Dim s = d.Query(REC, "SELECT Fk_Turma FROM ProfessorSumario WHERE DescricaoSumario = @p0 ORDER BY Fk_Turma", "Estatística " & t.S)
        ' One summary row per class. The expected order relies on t's class key being lower than
        ' t2's, since the query sorts by Fk_Turma.
        Assert.Equal({t.IdTurma, t2.IdTurma}, s.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray())

        ' The new summary is selected, with the students of both classes; one of each class is marked absent.
        Dim alunos = d.Grid("MarcacaoFaltasPorAlunoAC1.DGMarcacaoFaltasPorAluno").Rows.Select(Function(r) r(1)).ToList()
        ' Both lists are sorted before comparing, so the grid's order does not matter. The names
        ' are then located by IndexOf.
        Assert.Equal({"Aluno0 " & t.S, "Aluno0 " & t2.S, "Aluno1 " & t.S, "Aluno1 " & t2.S}.OrderBy(Function(x) x), alunos.OrderBy(Function(x) x))
        d.ClickCell("MarcacaoFaltasPorAlunoAC1.DGMarcacaoFaltasPorAluno", alunos.IndexOf("Aluno0 " & t.S), "2")
        d.ClickCell("MarcacaoFaltasPorAlunoAC1.DGMarcacaoFaltasPorAluno", alunos.IndexOf("Aluno1 " & t2.S), "2")
        SemErros(d.Click("MarcacaoFaltasPorAlunoAC1.btGravarFaltas"))
        Dim f = d.Query(REC, "SELECT Fk_LinhaMatricula, DataFalta FROM LinhaMatriculaFalta WHERE Fk_LinhaMatricula IN (@p0, @p1, @p2, @p3) ORDER BY Fk_LinhaMatricula", t.IdLinhaMatricula(0), t.IdLinhaMatricula(1), t2.IdLinhaMatricula(0), t2.IdLinhaMatricula(1))
        ' Only the two marked students have absences: t's first student and t2's second. The
        ' expected order relies on their enrolment-line keys sorting this way.
        Assert.Equal({t.IdLinhaMatricula(0), t2.IdLinhaMatricula(1)}, f.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray())
        ' Every absence takes the summary's day, not the day the test runs.
        Assert.All(f.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(Dia, CDate(r(1))))
        d.Sair()
    End Sub

    <Fact>
    Public Sub InicialAssinalaOsAlunosNoLimiteDeFaltas()
        Dim t As New TurmaDeTeste(d)
        ' Five unjustified absences for the first student reach the discipline's default maximum
        ' of 5. The second student has one.
        For k = 1 To 5
            t.Falta(0, "2026-10-0" & k, 1, 1)
        Next
        t.Falta(1, "2026-10-01", 1, 1)
        ' Totals per school year: the DT sees who reached a discipline's maximum (5 unjustified) in orange.
        EntraCom(t, Nothing, "TotalFaltasPorAnoLectivo", 1)
        Dim alunos = d.Grid("DGAlunos")
        Assert.Equal({"Aluno0 " & t.S, "Aluno1 " & t.S}, alunos.Rows.Select(Function(r) r(1)).ToArray())
        Assert.Equal({"Orange", "0"}, alunos.RowColors.ToArray())
        Assert.Equal("Orange", d.Grid("DGSeleccaoDisciplina").RowColors(0))
        d.Sair()
    End Sub
End Class
