Imports Xunit

''' <summary>
''' A teacher (user of profile 2, linked to Ident.D_Professor, with an e-mail) who teaches the one discipline of a 12th-year
''' class (Fk_Ano 16, one curricular distribution: modules 1-3) and is its DT, and a colleague of the school; two students
''' enrolled in it (active), each with an e-mail, a guardian with an e-mail and a record of the discipline's modules.
''' Every name carries a unique suffix, so the rows are this test's alone.
''' </summary>
Public Class TurmaDT
    Public ReadOnly S As String = Guid.NewGuid().ToString("N").Substring(0, 8)
    Public ReadOnly Login As String = "dt" & S
    Public ReadOnly Senha As String = "senha" & S
    Public IdProfessor, IdColega, IdTurma, IdOferta, IdTurno As Integer
    ''' <summary>
    ''' Each array has upper bound 1, so it holds two elements, indexed by the student number 0 or 1
    ''' used in the constructor's loop.
    ''' </summary>
    Public IdAluno(1), IdLinhaMatricula(1), IdHabModulo1(1) As Integer

    Public Sub New(d As Driver)
        ' The teacher is created first because his id is needed both for his user account and for
        ' the class he teaches.
        IdProfessor = Dados.Professor(d, "Professor " & S, "Prof " & S, Login & "@example.org")
        Dados.Utilizador(d, Login, Senha, "Professor " & S, IdProfessor)
        ' The colleague has no user here; a test that logs on as the colleague creates that user
        ' itself, with the same password as the DT.
        IdColega = Dados.Professor(d, "Colega " & S, "Col " & S, "colega" & S & "@example.org")
        Dim c = Dados.TurmaComDisciplinas(d, S, 16, IdProfessor, "Português " & S)
        ' Only the first offer and shift are kept because the class has a single discipline; every
        ' enrolment and every test uses this one shift.
        IdTurma = c.IdTurma : IdOferta = c.IdOferta(0) : IdTurno = c.IdTurno(0)
        For i = 0 To 1
            ' The names "Aluno0 " and "Aluno1 " plus the suffix are the texts that the tests later
            ' compare against the grid rows.
            IdAluno(i) = Dados.Aluno(d, "Aluno" & i & " " & S, "aluno" & i & S & "@example.org").Id
            ' The e-mail test later finds this guardian by the name "EE " followed by this same
            ' student text.
            Dim ee = Dados.Encarregado(d, "Aluno" & i & " " & S, "ee" & i & S & "@example.org")
            ' Only the first line of each enrolment is kept; tests use it to query the module
            ' grades and the Estatuto Aluno rows of that student.
            IdLinhaMatricula(i) = Dados.Matricula(d, IdAluno(i), i + 1, ee, {IdTurno}, 6).Linhas(0)
            Dim hd = Dados.Habilitacao(d, IdAluno(i), c.IdCurso, "Curso " & S, c.IdDisciplina, {"Português " & S})(0)
            ' The loop runs m = 3, 2, 1 and overwrites IdHabModulo1(i) on each pass, so the id
            ' left in the array is the one returned for module 1, the module whose grades the
            ' first test reads back.
            For m = 3 To 1 Step -1
                IdHabModulo1(i) = Dados.ModuloHab(d, hd, m, 0)
            Next
        Next
    End Sub
End Class

''' <summary>Área Docente: Avaliações, Actas, Estatuto Aluno and Emails, as the DT of a class.</summary>
<Collection("Programa")>
Public Class AvaliacoesTests
    ''' <summary>
    ''' A single driver comes from the collection fixture, so every test in the "Programa"
    ''' collection drives the same program instance and must end with d.Sair() to leave it logged
    ''' off.
    ''' </summary>
    Private ReadOnly d As Driver

    Public Sub New(f As ProgramaFixture)
        d = f.Driver
    End Sub

    ''' <summary>The class's DT (or the user login) logged on, on the menu label given.</summary>
    Private Function Entra(t As TurmaDT, menu As String, Optional login As String = Nothing) As Ecra
        ' If(login, t.Login) falls back to the DT's login when none is given; the password is
        ' always t.Senha, so any other user logged on this way must be created with that password.
        Dim e = d.LogOn(If(login, t.Login), t.Senha)
        ' The messages the logon produced are joined into the failure text, so a refused logon
        ' shows the reason it was refused.
        Assert.True(e.LoggedOn, String.Join(" | ", e.Messages))
        Return d.Click(menu)
    End Function

    Private Function Linhas(grid As String) As List(Of String)
        ' Each row becomes its cells joined by "|"; for example, the cells "2019/2020", "" and "9º
        ' ano" give "2019/2020||9º ano". An empty cell therefore shows up as two bars in a row,
        ' and StartsWith checks depend on that.
        Return d.Grid(grid).Rows.Select(Function(r) String.Join("|", r)).ToList()
    End Function

    ''' <summary>The step showed a message holding texto; answered OK.</summary>
    Private Sub Avisa(e As Ecra, texto As String)
        ' The check is a substring match, so texto can be a fragment such as a student's name
        ' rather than the whole message.
        Assert.True(e.Messages.Any(Function(m) m.Contains(texto)), texto & " not in " & String.Join(" | ", e.Messages))
        ' The message box is answered so that it does not block the next action the test takes.
        d.Answer("OK")
    End Sub

    ''' <summary>Clicks botao, which asks the question given; answers it.</summary>
    Private Function Pergunta(botao As String, texto As String, resposta As String) As Ecra
        ' Assert.Contains on the message collection needs one message equal to texto, unlike
        ' Avisa, which only needs a message containing it.
        Assert.Contains(texto, d.Click(botao).Messages)
        Return d.Answer(resposta)
    End Function

    ''' <summary>Answers the agenda's next input boxes (description, start, end) OK, each with its text typed (Nothing: kept).</summary>
    Private Function Caixas(ParamArray textos() As String) As Ecra
        ' The result stays Nothing if no texts are passed.
        Dim e As Ecra = Nothing
        For Each x In textos
            ' When x is Nothing, nothing is typed and the box keeps the value the program put
            ' there. For example, Caixas("Outro teste", Nothing, Nothing) changes only the
            ' description and keeps the proposed times.
            If x IsNot Nothing Then d.SetValue("TextBox", x)
            ' Only the screen after the last OK is returned, so a question raised after the final
            ' box, such as the duplicate-day one, is found in its Messages.
            e = d.Answer("OK")
        Next
        Return e
    End Function

    ''' <summary>The e-mails the SMTP stand-in received while f ran (its .eml files, headers and decoded body).</summary>
    Private Shared Function Emails(f As Action) As List(Of String)
        ' Each call gets a fresh folder, so .eml files from earlier calls or other tests are never
        ' counted.
        Dim pasta = IO.Path.Combine(IO.Path.GetTempPath(), "telsatra-smtp-" & Guid.NewGuid().ToString("N"))
        Dim smtp As New SmtpStandIn.Servidor(2525, pasta)
        ' The server is listening before f runs, so every message sent during f is received.
        smtp.Iniciar()
        Try
            f()
        Finally
            ' The server is stopped in Finally, so the port is released even when f fails an
            ' assertion.
            smtp.Parar()
        End Try
        ' If the folder was never created, no mail was received; the function returns an empty
        ' list instead of letting GetFiles throw.
        If Not IO.Directory.Exists(pasta) Then Return New List(Of String)
        ' Each element is the whole file text, headers and body, which is why the callers search
        ' it for "To:" and "Subject:" lines.
        Return IO.Directory.GetFiles(pasta, "*.eml").Select(Function(x) IO.File.ReadAllText(x)).ToList()
    End Function

    <Fact>
    Public Sub NotasDoModuloGravadasComADataEVistasNasClassificacoesGlobais()
        Dim t As New TurmaDT(d)
        Entra(t, "LblAvaliacoes")
        Assert.Equal({"Módulo 1", "Módulo 2", "Módulo 3"}, Linhas("DGSeleccaoModulo"))
        ' Clicking the first module's row loads that module's grades for every student of the
        ' class.
        d.ClickCell("DGSeleccaoModulo", 0, "dgtModulo")
        Dim notas = d.Grid("DGNotasPorModulo")
        ' The column is located by its name, so the check keeps working if the grid's column order
        ' changes.
        Assert.Equal({"Aluno0 " & t.S, "Aluno1 " & t.S}, notas.Rows.Select(Function(r) r(notas.Columns.IndexOf("dgtNome"))))

        ' A student with no grade yet has no date: his calendar opens empty, and a date picked there is shown.
        Assert.Equal("JData", d.ClickCell("DGNotasPorModulo", 1, "dgtData", twice:=True).Dialog)
        ' Hyphens and blanks are removed first, so a date box that shows only its separators
        ' counts as empty.
        Assert.Equal("", d.Value("txtData").Text.Replace("-", "").Trim())
        d.SetValue("txtData", "02-10-2026")
        d.Click("cmdOK")
        Assert.Equal("02-10-2026", d.Grid("DGNotasPorModulo").Cell(1, "dgtData"))
        ' A grade above 20 is refused with a warning. The same cell is then given an accepted
        ' value, 15.
        Avisa(d.SetCell("DGNotasPorModulo", 0, "dgtNotaMatricula", "25"), "A avaliação da disciplina tem que ser um valor entre 0 e 20.")
        d.SetCell("DGNotasPorModulo", 0, "dgtNotaMatricula", "15")
        ' Student 0's date is picked only after his grade is set; the saved rows are expected to
        ' hold both.
        Assert.Equal("JData", d.ClickCell("DGNotasPorModulo", 0, "dgtData", twice:=True).Dialog)
        d.SetValue("txtData", "03-10-2026")
        d.Click("cmdOK")
        Assert.Equal("03-10-2026", d.Grid("DGNotasPorModulo").Cell(0, "dgtData"))
        ' The typed text reaches the program: a text is refused, a decimal grade is rounded.
        Avisa(d.SetCell("DGNotasPorModulo", 1, "dgtNotaMatricula", "abc"), "A nota só pode ser um valor numérico.")
        ' The comma is the decimal separator here, and 16,5 is shown as 17: the half is rounded up
        ' before saving.
        d.SetCell("DGNotasPorModulo", 1, "dgtNotaMatricula", "16,5")
        Assert.Equal("17", d.Grid("DGNotasPorModulo").Cell(1, "dgtNotaMatricula"))
        d.Click("BtGravar")
        ' The rounded 17, not the typed 16,5, is what reaches student 1's module 1 record after
        ' BtGravar.
        Assert.Equal(17D, CDec(d.Query(Dados.REC, "SELECT Nota FROM HabilitacoesRecorrenteDisciplinasModulo WHERE Pk_HabilitacoesRecorrenteDisciplinasModulos = @p0", t.IdHabModulo1(1)).Rows(0)(0)))
        ' For student 0, both the grade and the date picked in the calendar must be stored.
        Dim hab = d.Query(Dados.REC, "SELECT Nota, DataNota FROM HabilitacoesRecorrenteDisciplinasModulo WHERE Pk_HabilitacoesRecorrenteDisciplinasModulos = @p0", t.IdHabModulo1(0)).Rows(0)
        Assert.Equal(15D, CDec(hab("Nota")))
        Assert.Equal(New Date(2026, 10, 3), CDate(hab("DataNota")))
        ' The same grade and date must also reach the module row of the enrolment line, so one
        ' save writes both tables.
        Dim lin = d.Query(Dados.REC, "SELECT Nota, Data FROM M_LinhaMatriculaModulo WHERE Fk_LinhaMatricula = @p0 AND Fk_Modulo = 1", t.IdLinhaMatricula(0)).Rows(0)
        Assert.Equal(15D, CDec(lin("Nota")))
        Assert.Equal(New Date(2026, 10, 3), CDate(lin("Data")))

        ' Classificações Globais (the DT's tab): the 12th year's first module is the M7 column.
        d.SelectTab("TabClassificacoesDT")
        ' One row per enrolled student, both of them from the fixture.
        Assert.Equal(2, d.Grid("DG").Rows.Count)
        Dim globais = d.Grid("DGDisc")
        Assert.Equal("Português " & t.S, globais.Cell(0, "dgtDisciplina"))
        ' Student 0's module 1 grade of 15 appears in the 12th year's first module column.
        Assert.Equal("15", globais.Cell(0, "dgt12M1"))
        ' A student of the class with no qualification record yet is listed too.
        Dados.Matricula(d, Dados.Aluno(d, "Aluno2 " & t.S).Id, 3, Nothing, {t.IdTurno}, 6)
        ' Leaving the tab and selecting it again makes the program list the class anew, now with
        ' the third student.
        d.SelectTab("TabPercurso")
        Dim e = d.SelectTab("TabClassificacoesDT")
        ' Errors are checked explicitly, so a failure while listing a student without a
        ' qualification record reports its own text.
        Assert.True(e.Errors.Count = 0, String.Join(vbLf, e.Errors))
        ' Column 2 of DG holds the student names, listed in name order.
        Assert.Equal({"Aluno0 " & t.S, "Aluno1 " & t.S, "Aluno2 " & t.S}, d.Grid("DG").Rows.Select(Function(r) r(2)))

        ' The class's other teacher, not its DT, has no Classificações Globais tab.
        Dados.Utilizador(d, "co" & t.S, t.Senha, "Colega " & t.S, t.IdColega)
        ' The colleague gets an active ProfessorTurno row on the class's shift, which makes him
        ' one of its teachers.
        d.Sql(Dados.REC, "INSERT INTO ProfessorTurno (Fk_Professor, Fk_OfertaTurno, Activo, Inicio) VALUES (@p0, @p1, 1, '2026-09-01')", t.IdColega, t.IdTurno)
        ' The optional login switches the user; the colleague was created with the DT's password,
        ' which Entra always uses.
        Entra(t, "LblAvaliacoes", "co" & t.S)
        ' The colleague's tab list lacks TabClassificacoesDT, which only the DT sees.
        Assert.Equal({"Classificações", "Percurso", "Agenda"}, d.Value("TabAvaliacoes").Items)
        d.Sair()
    End Sub

    <Fact>
    Public Sub PercursoListaOPercursoAnteriorDeUmAlunoSemMatriculaNoBasico()
        Dim t As New TurmaDT(d)
        ' A previous-school record is added for student 0 directly in the IDENT database, with no
        ' enrolment behind it.
        d.Sql(Dados.IDENT, "INSERT INTO D_PercursoEscolarAluno (Fk_Aluno, AnoLectivo, AnoLectivoTexto, NomeEscola, FK_AnoEscolar, NomeAnoEscolar) VALUES (@p0, 2019, '2019/2020', @p1, 9, '9º ano')", t.IdAluno(0), "Escola Anterior " & t.S)
        Entra(t, "LblAvaliacoes")
        d.SelectTab("TabPercurso")
        Dim p = Linhas("DGPercurso")
        ' Two rows are expected: the inserted earlier year and the student's current enrolment.
        Assert.Equal(2, p.Count)
        ' The empty second cell shows as "||" in the joined row, between the school year and the
        ' year name.
        Assert.StartsWith("2019/2020||9º ano|Escola Anterior " & t.S, p(0))
        Assert.StartsWith("2026/27|", p(1))
        d.Sair()
    End Sub

    <Fact>
    Public Sub AgendaMarcaUmaActividadeComHorasEApagaA()
        Dim t As New TurmaDT(d)
        Entra(t, "LblAvaliacoes")
        d.SelectTab("TabAgenda")
        ' The picker's text is kept as dd-MM-yyyy, the form used to compare the stored date and
        ' the marked-days label.
        Dim dia = d.Value("dtpDia").Text
        Assert.Contains("Descrição", d.Click("Nova").Messages)
        ' The three answers are the description, the start hour and the end hour.
        Caixas("Teste de Português", "10:10", "10:55")
        ' A list entry reads "start-end discipline: description", built from the saved row.
        Dim item = "10:10-10:55 Português " & t.S & ": Teste de Português"
        Assert.Equal({item}, d.Value("lstActividades").Items)
        Dim r = d.Query(Dados.REC, "SELECT Descricao, Data, HoraInicio, HoraTermo, Fk_Professor FROM ProfessorAgenda WHERE Fk_Turma = @p0", t.IdTurma)
        ' Every value is compared as a string. The stored date is reformatted to dd-MM-yyyy to
        ' match the picker, and the owner must be the DT.
        Assert.Equal({"Teste de Português", dia, "10:10", "10:55", CStr(t.IdProfessor)},
                     {CStr(r.Rows(0)(0)), CDate(r.Rows(0)(1)).ToString("dd-MM-yyyy"), CStr(r.Rows(0)(2)), CStr(r.Rows(0)(3)), CStr(r.Rows(0)(4))})
        ' After one entry, the label lists exactly that day.
        Assert.Equal(dia, d.Value("lblDiasMarcados").Text)

        ' Another month (its first day, no entries), then the day again, its month shown.
        Dim pt As New Globalization.CultureInfo("pt-PT")
        Dim hoje = Date.ParseExact(dia, "dd-MM-yyyy", Nothing)
        ' The test moves to a neighbouring month: from September it goes forward one month, from
        ' any other month back one. For example, a day in March gives February.
        Dim outro = hoje.AddMonths(If(hoje.Month = 9, 1, -1))
        ' The combo is set to the pt-PT month name, title-cased.
        d.SetValue("cmbMeses", pt.TextInfo.ToTitleCase(outro.ToString("MMMM", pt)))
        ' Choosing a month moves the picker to that month's first day, where no entry exists.
        Assert.Equal(New Date(outro.Year, outro.Month, 1).ToString("dd-MM-yyyy"), d.Value("dtpDia").Text)
        Assert.Empty(d.Value("lstActividades").Items)
        Assert.Equal("", d.Value("lblDiasMarcados").Text)
        ' Putting the original day back in the picker must also update the month combo and the
        ' label.
        d.SetValue("dtpDia", dia)
        Assert.Equal(pt.TextInfo.ToTitleCase(hoje.ToString("MMMM", pt)), d.Value("cmbMeses").Text)
        Assert.Equal(dia, d.Value("lblDiasMarcados").Text)

        ' A second entry on the same day is asked about; answering no saves nothing.
        d.Click("Nova")
        ' Only the description is typed. The duplicate-day question comes after the last box, so
        ' it appears on the screen Caixas returns.
        Assert.Contains("Já existe uma marcação para este dia. Deseja continuar?", Caixas("Outro teste", Nothing, Nothing).Messages)
        ' Answering "Não" must leave the table with the single first row.
        d.Answer("Não")
        Assert.Equal(1, d.Query(Dados.REC, "SELECT 1 FROM ProfessorAgenda WHERE Fk_Turma = @p0", t.IdTurma).Rows.Count)

        ' Editing asks the texts again and keeps the entry.
        d.SetValue("lstActividades", item)
        ' Editing starts from the selected list entry and asks the same three boxes again.
        d.Click("Editar")
        Caixas("Teste corrigido", Nothing, Nothing)
        item = "10:10-10:55 Português " & t.S & ": Teste corrigido"
        Assert.Equal({item}, d.Value("lstActividades").Items)
        ' Single() fails if editing had added a row instead of changing the existing one.
        Assert.Equal("Teste corrigido", CStr(d.Query(Dados.REC, "SELECT Descricao FROM ProfessorAgenda WHERE Fk_Turma = @p0", t.IdTurma).Rows.Cast(Of DataRow).Single()(0)))

        ' A colleague's entry of the day; the teacher deletes his own, not the colleague's.
        d.Sql(Dados.REC, "INSERT INTO ProfessorAgenda (Data, Descricao, Fk_Disciplina, Fk_Professor, Fk_Turma, HoraInicio, HoraTermo) SELECT Data, 'Visita', Fk_Disciplina, @p0, Fk_Turma, '14:10', '14:55' FROM ProfessorAgenda WHERE Fk_Turma = @p1", t.IdColega, t.IdTurma)
        ' The DT's own entry is selected first; the copied row shares its day and discipline, so
        ' both entries are listed.
        d.SetValue("lstActividades", item)
        Pergunta("Eliminar", "Eliminar registo?", "Sim")
        Dim colega = "14:10-14:55 Português " & t.S & ": Visita"
        ' After the deletion, only the colleague's entry remains in the list.
        Assert.Equal({colega}, d.Value("lstActividades").Items)
        d.SetValue("lstActividades", colega)
        ' Deleting another teacher's entry is refused with a warning.
        Avisa(d.Click("Eliminar"), "Não pode alterar o registo selecionado, pois pertence a outro docente.")
        ' Only the colleague's row remains in the table, so the refused delete removed nothing.
        Assert.Equal({CStr(t.IdColega)}, d.Query(Dados.REC, "SELECT Fk_Professor FROM ProfessorAgenda WHERE Fk_Turma = @p0", t.IdTurma).Rows.Cast(Of DataRow).Select(Function(x) CStr(x(0))))
        d.Sair()
    End Sub

    <Fact>
    Public Sub AgendaMarcaUmaAulaDoHorarioDoDia()
        Dim t As New TurmaDT(d)
        ' A timetable slot for today is added for the class's offer and shift, with TempoLectivo
        ' 3.
        d.Sql(Dados.REC, "INSERT INTO HorarioData (Data, Fk_OfertaCurricular, Fk_OfertaTurno, Fk_Turma, TempoLectivo) VALUES (@p0, @p1, @p2, @p3, 3)", Today, t.IdOferta, t.IdTurno, t.IdTurma)
        Entra(t, "LblAvaliacoes")
        d.SelectTab("TabAgenda")
        ' A timetable entry shows the slot's hours, the discipline and, in brackets, the teacher.
        Dim aula = "10:10-10:55 Português " & t.S & " (Professor " & t.S & ", )"
        Assert.Equal({aula}, d.Value("lstHorario").Items)
        d.SetValue("lstHorario", aula)
        ' Marking the selected lesson creates an agenda entry whose description combines a test
        ' label, the discipline and the teacher.
        d.Click("Marcar aula")
        Assert.Equal({"10:10-10:55 Português " & t.S & ": Teste de Português " & t.S & ", Professor " & t.S}, d.Value("lstActividades").Items)
        ' Exactly one row is written, at the lesson's start hour.
        Assert.Equal(1, d.Query(Dados.REC, "SELECT 1 FROM ProfessorAgenda WHERE Fk_Turma = @p0 AND HoraInicio = '10:10'", t.IdTurma).Rows.Count)
        d.Sair()
    End Sub

    ''' <summary>Fills the open convocation (Convocatoria) with date, hour, president, secretary, one agenda item and one member, and saves it.</summary>
    Private Sub EscreveConvocatoria(t As TurmaDT, encerrada As Boolean)
        ' The date is typed in dd-MM-yyyy form; other tests read it back in this form and as
        ' dd/MM/yyyy in the list.
        d.SetValue("txtData", "05-01-2027")
        d.SetValue("txtHora", "18:00")
        d.SetValue("cmbPresidente", "Professor " & t.S)
        d.SetValue("cmbSecretario", "Professor " & t.S)
        ' Each new agenda row gets its text in column "1".
        d.Click("btNovoTrabalho")
        d.SetCell("DGOrdemTrabalhos", 0, "1", "Avaliação intercalar")
        ' The member row takes its role in column "1" and the name in column "2".
        d.Click("Convocatoria1.BtNovo")
        d.SetCell("DGOutrosElemtosActa", 0, "1", "Psicologia")
        d.SetCell("DGOutrosElemtosActa", 0, "2", "Dra. Ana " & t.S)
        d.SetValue("TxtTextoActa", "Acta da reunião")
        ' encerrada.ToString() gives "True" or "False", the value the check box is set to.
        d.SetValue("ckbEncerrada", encerrada.ToString())
        d.Click("Convocatoria1.BtGravar")
    End Sub

    <Fact>
    Public Sub ActasListaCriaEApaga()
        Dim t As New TurmaDT(d)
        Entra(t, "LblActas")
        ' The class is new, so no minutes are listed yet.
        Assert.Empty(d.Grid("DGListagemActas").Rows)
        d.Click("ListagemActas5.BtNovo")
        ' Saving before a date is filled in is refused.
        Avisa(d.Click("Convocatoria1.BtGravar"), "Data inválida.")
        EscreveConvocatoria(t, False)
        ' The list shows the date with slashes, unlike the hyphens used in the form.
        Assert.Equal({"05/01/2027|18:00"}, d.Grid("DGListagemActas").Rows.Select(Function(r) r(1) & "|" & r(2)))
        ' The id of the minutes is kept to check their child tables after the deletions.
        Dim acta = d.Query(Dados.REC, "SELECT Pk_EquipaPedagogicaActas FROM EquipaPedagogicaActas WHERE Fk_Turma = @p0", t.IdTurma).Rows(0)(0)

        ' A member taken out of the minutes is deleted at once.
        d.ClickCell("DGListagemActas", 0, "1")
        ' Selecting the member row makes it the target of BtApagar.
        d.ClickCell("DGOutrosElemtosActa", 0, "1")
        ' The member is removed from the grid and from the table at once, without another save.
        Pergunta("Convocatoria1.BtApagar", "Apagar o Elemento seleccionado?", "Sim")
        Assert.Empty(d.Grid("DGOutrosElemtosActa").Rows)
        Assert.Equal(0, d.Query(Dados.REC, "SELECT 1 FROM EquipaPedagogicaActasOutrosElementos WHERE Fk_EquipaPedagogicaActas = @p0", acta).Rows.Count)

        ' Deleting the convocation removes its row and also its agenda items, as the next queries
        ' check.
        Pergunta("ListagemActas5.BtApagar", "Apagar a Convocatória seleccionada?", "Sim")
        Assert.Empty(d.Grid("DGListagemActas").Rows)
        Assert.Equal(0, d.Query(Dados.REC, "SELECT 1 FROM EquipaPedagogicaActas WHERE Fk_Turma = @p0", t.IdTurma).Rows.Count)
        Assert.Equal(0, d.Query(Dados.REC, "SELECT 1 FROM EquipaPedagogicaActasOrdemTrabalhos WHERE Fk_EquipaPedagogicaActas = @p0", acta).Rows.Count)
        d.Sair()
    End Sub

    <Fact>
    Public Sub ConvocatoriaEscritaEncerradaEEnviadaAosProfessoresDaTurma()
        Dim t As New TurmaDT(d)
        Entra(t, "LblActas")
        d.Click("ListagemActas5.BtNovo")
        EscreveConvocatoria(t, True)
        ' Reopening the saved convocation must show every field that was written.
        d.ClickCell("DGListagemActas", 0, "1")
        Assert.Equal("05-01-2027", d.Value("txtData").Text)
        Assert.Equal("Professor " & t.S, d.Value("cmbSecretario").Text)
        Assert.Equal({"Avaliação intercalar"}, d.Grid("DGOrdemTrabalhos").Rows.Select(Function(r) r(1)))
        Assert.Equal({"Psicologia|Dra. Ana " & t.S}, d.Grid("DGOutrosElemtosActa").Rows.Select(Function(r) r(1) & "|" & r(2)))
        Assert.Equal("Acta da reunião", d.Value("TxtTextoActa").Text)
        ' A convocation saved as closed can no longer be saved.
        Assert.False(d.Value("Convocatoria1.BtGravar").Enabled)

        ' The colleague teaches the class too: each teacher gets the convocation.
        d.Sql(Dados.REC, "INSERT INTO ProfessorTurno (Fk_Professor, Fk_OfertaTurno, Activo, Inicio) VALUES (@p0, @p1, 1, '2026-09-01')", t.IdColega, t.IdTurno)
        ' Both the question and the success message run inside Emails, so the messages are
        ' captured while the server is listening.
        Dim eml = Emails(Sub() Avisa(Pergunta("btE", "Deseja enviar a convocatória por email a todos os professores da turma?", "Sim"), "Email enviado com sucesso."))
        ' Two messages are expected: one to the DT and one to the colleague.
        Assert.Equal(2, eml.Count)
        Assert.Single(eml, Function(x) x.Contains("To: colega" & t.S & "@example.org"))
        ' The line-feed prefix makes the match start at the beginning of a header line.
        Dim m = Assert.Single(eml, Function(x) x.Contains(vbLf & "To: " & t.Login & "@example.org"))
        ' The subject arrives encoded as UTF-8 Q-encoding.
        Assert.Contains("Subject: =?utf-8?Q?Reuni=C3=A3o=20Conselho=20de=20Turma?=", m)
        ' The body is taken after the first blank line (CRLF CRLF, hence the +4) and
        ' base64-decoded as UTF-8.
        Dim corpo = Text.Encoding.UTF8.GetString(Convert.FromBase64String(m.Substring(m.IndexOf(vbCrLf & vbCrLf) + 4)))
        Assert.Contains("no dia 05-01-2027, pelas 18:00 horas", corpo)
        Assert.Contains("1 - Avaliação intercalar", corpo)
        d.Sair()
    End Sub

    <Fact>
    Public Sub EstatutoAlunoMedidaCorrectivaGravadaListadaEApagada()
        Dim t As New TurmaDT(d)
        Entra(t, "lblEstatutoAluno")
        ' Row 1 is the second student, whose enrolment line the query below joins on.
        d.ClickCell("DGAlunos", 1, "1")
        Assert.Equal("JMedidaCorrectiva", d.Click("btNovaMedida").Dialog)
        d.SetValue("TxtMedida", "Trabalho de casa")
        d.SetValue("txtAvaliacao", "Satisfaz")
        ' These are the justified (RFJ) and unjustified (RFI) absences recovered, stored as the
        ' last two columns.
        d.SetValue("txtRFJ", "2")
        d.SetValue("txtRFI", "1")
        d.Click("BtGravar")
        ' The measure is stored by enrolment, so the join goes through the enrolment line's
        ' Fk_Matricula.
        Dim r = d.Query(Dados.REC, "SELECT Modalidade, Avaliacao, FaltasJustificadasRecupera, FaltasInJustificadasRecupera FROM EstatutoAlunoMedidasCorrectivas m JOIN M_LinhaMatricula l ON l.Fk_Matricula = m.Fk_Matricula WHERE l.Pk_LinhaMatricula = @p0", t.IdLinhaMatricula(1))
        Assert.Equal({"Trabalho de casa", "Satisfaz", "2", "1"}, r.Rows(0).ItemArray.Select(Function(x) CStr(x)))
        ' The first cell of the grid is skipped, leaving the four fields that were typed.
        Assert.Equal({"Trabalho de casa|Satisfaz|2|1"}, d.Grid("DGMedidas").Rows.Select(Function(x) String.Join("|", x.Skip(1))))

        ' Deleting asks first: "Não" keeps it, "Sim" deletes it.
        d.ClickCell("DGMedidas", 0, "1")
        ' "Não" must keep the measure.
        Pergunta("btApagaMedida", "Eliminar a Medida Correctiva seleccionada?", "Não")
        Assert.Single(d.Grid("DGMedidas").Rows)
        ' The question was already checked by Pergunta, so this time the button is clicked and
        ' answered "Sim" directly.
        d.Click("btApagaMedida")
        d.Answer("Sim")
        Assert.Empty(d.Grid("DGMedidas").Rows)
        d.Sair()
    End Sub

    <Fact>
    Public Sub EstatutoAlunoMostraOAlunoQueAtingiuOLimiteDeFaltas()
        Dim t As New TurmaDT(d)
        ' The second student has 5 unjustified absences: the discipline's limit (NumMaxFaltInjustificadas 5).
        For dia = 2 To 6
            ' Five absences are added, with the day ending in 02 through 06; each day is a single
            ' digit after the "0".
            Dados.Falta(d, t.IdLinhaMatricula(1), "2026-10-0" & dia, 1, 1)
        Next
        ' Only when the school totals absences per school year (read at logon); the setting is put back at once.
        Dim anual = d.Query(Dados.REC, "SELECT TotalFaltasPorAnoLectivo FROM Configuracao WHERE Fk_Escola = 1").Rows(0)(0)
        Try
            d.Sql(Dados.REC, "UPDATE Configuracao SET TotalFaltasPorAnoLectivo = 0 WHERE Fk_Escola = 1")
            Entra(t, "lblEstatutoAluno")
            ' While the setting is 0, no row is coloured, although the limit is reached.
            Assert.DoesNotContain("Orange", d.Grid("DGAlunos").RowColors)
            d.Sql(Dados.REC, "UPDATE Configuracao SET TotalFaltasPorAnoLectivo = 1 WHERE Fk_Escola = 1")
            ' Logging on again while the value is 1 is what makes the listing after the restore
            ' use it.
            d.LogOn(t.Login, t.Senha)
        Finally
            ' The setting is restored even if an assertion fails, so other tests in the collection
            ' see the school's own value.
            d.Sql(Dados.REC, "UPDATE Configuracao SET TotalFaltasPorAnoLectivo = @p0 WHERE Fk_Escola = 1", anual)
        End Try
        d.Click("lblEstatutoAluno")
        Assert.Equal({"Aluno0 " & t.S, "Aluno1 " & t.S}, d.Grid("DGAlunos").Rows.Select(Function(r) r(1)))
        Assert.NotEqual("Orange", d.Grid("DGAlunos").RowColors(0))
        ' Only student 1, with the five absences, is marked orange.
        Assert.Equal("Orange", d.Grid("DGAlunos").RowColors(1))
        d.Sair()
    End Sub

    <Fact>
    Public Sub EstatutoAlunoProvaDeRecuperacaoGravadaEListada()
        Dim t As New TurmaDT(d)
        Entra(t, "lblEstatutoAluno")
        d.ClickCell("DGAlunos", 0, "1")
        Assert.Equal("JMedidaRecuperacao", d.Click("btNovaProva").Dialog)
        d.SetValue("TxtMedida", "Prova escrita")
        d.SetValue("txtAvaliacao", "Não satisfaz")
        ' A negative number typed here is shown without its sign.
        d.SetValue("txtRFI", "-3")
        Assert.Equal("3", d.Value("txtRFI").Text)
        d.Click("BtGravar")
        ' The justified absences were never filled in, so they are shown as 0.
        Assert.Equal({"Prova escrita|Não satisfaz|0|3"}, d.Grid("DGProvas").Rows.Select(Function(x) String.Join("|", x.Skip(1))))
        Dim r = d.Query(Dados.REC, "SELECT Modalidade FROM EstatutoAlunoProvasRecuperacao p JOIN M_LinhaMatricula l ON l.Fk_Matricula = p.Fk_Matricula WHERE l.Pk_LinhaMatricula = @p0", t.IdLinhaMatricula(0))
        Assert.Equal("Prova escrita", CStr(r.Rows(0)(0)))
        d.Sair()
    End Sub

    <Fact>
    Public Sub EmailNormalComAnexoAoDocenteEscolhidoEVistoNosEnviados()
        Dim t As New TurmaDT(d)
        Dim anexo = IO.Path.Combine(IO.Path.GetTempPath(), "anexo" & t.S & ".txt")
        ' A real file is written so that the file dialog can pick it as the attachment.
        IO.File.WriteAllText(anexo, "conteúdo do anexo")
        Entra(t, "lblEmails")
        ' Sending with no recipient is refused.
        Avisa(d.Click("btEnviarEmailNormal"), "Não indicou o(s) Destinatário(s) do Email.")
        d.Click("btListaDocentes")
        Dim docentes = d.Grid("DGDocentes")
        ' The colleague's row is found by the name column, since other teachers of the school may
        ' be listed.
        Dim linha = docentes.Rows.FindIndex(Function(x) x(docentes.Columns.IndexOf("dgtNome")) = "Colega " & t.S)
        d.ClickCell("DGDocentes", linha, "dgcEscolhido")
        d.Click("BtOK")
        ' Choosing the colleague fills in his address as the recipient.
        Assert.Equal("colega" & t.S & "@example.org", d.Value("txtEmailNormalDest").Text)
        d.Click("btNovoAnexoEmailNormal")
        ' The path is typed into the file dialog's combo box and opened.
        d.SetValue("ComboBox", anexo)
        d.Answer("Open")
        Assert.Equal({IO.Path.GetFileName(anexo)}, Linhas("DGEmailNormalAnexos"))
        d.SetValue("txtEmailNormalAssunto", "Reunião " & t.S)
        d.SetValue("txtEmailNormalTexto", "Segue o anexo.")
        ' The attachment's file name appears in the single raw message that is received.
        Dim m = Assert.Single(Emails(Sub() d.Click("btEnviarEmailNormal")))
        Assert.Contains("To: colega" & t.S & "@example.org", m)
        Assert.Contains(IO.Path.GetFileName(anexo), m)

        ' The sent e-mail, logged as sent, with its attachment.
        Dim r = d.Query(Dados.REC, "SELECT Enviado, Erro FROM EmailEnviado WHERE Assunto_Email = @p0", "Reunião " & t.S).Rows(0)
        ' The log row marks the mail as sent, with an empty error.
        Assert.Equal({"True", ""}, {CBool(r(0)).ToString(), CStr(r(1))})
        Assert.Equal("Colega " & t.S, d.Grid("DGEmails").Cell(0, "dgtDestinatario"))
        ' Clicking a sent mail shows its subject and its attachment's name.
        d.ClickCell("DGEmails", 0, "dgtAssunto")
        Assert.Equal("Reunião " & t.S, d.Value("txtAssunto").Text)
        Assert.Equal(IO.Path.GetFileName(anexo), d.Value("lblNome").Text)
        d.Sair()
    End Sub

    <Fact>
    Public Sub EmailAosAlunosEEncarregadosDaTurmaEApagadoDosEnviados()
        Dim t As New TurmaDT(d)
        ' Student 1's guardian loses his e-mail, found by the name built for him.
        d.Sql(Dados.REC, "UPDATE D_EncarregadoEducacao SET Email = '' WHERE Nome = @p0", "EE Aluno1 " & t.S)
        Entra(t, "lblEmails")
        d.SelectTab("TabPage2")
        Assert.Equal(2, d.Grid("DGAlunos").Rows.Count)
        ' Sending without a subject is refused.
        Avisa(d.Click("btEnviarEmailTurma"), "Não indicou o Assunto do Email.")
        d.SetValue("txtAssuntoTurma", "Turma " & t.S)
        d.SetValue("txtTextoEmailTurma", "Aviso à turma.")
        d.SetValue("chkTodosAlunos", "True")
        d.SetValue("chkTodosEE", "True")
        ' The guardian with no e-mail is named in a warning after the others are sent.
        Dim e As Ecra = Nothing
        ' The screen is captured inside the lambda and checked after Emails returns, once the
        ' server has stopped.
        Dim eml = Emails(Sub() e = d.Click("btEnviarEmailTurma"))
        Avisa(e, "Aluno1 " & t.S & " (EE)")
        ' Three messages are expected: both students and student 0's guardian.
        Assert.Equal(3, eml.Count)
        For Each para In {"aluno0", "ee0", "aluno1"}
            Assert.Single(eml, Function(m) m.Contains("To: " & para & t.S & "@example.org"))
        Next
        ' Each sent mail is logged as its own row.
        Assert.Equal(3, d.Grid("DGEmails").Rows.Count)
        Assert.All(d.Query(Dados.REC, "SELECT Enviado FROM EmailEnviado WHERE Assunto_Email = @p0", "Turma " & t.S).Rows.Cast(Of DataRow), Sub(r) Assert.True(CBool(r(0))))

        d.ClickCell("DGEmails", 0, "dgtAssunto")
        ' Deleting one of the three logged mails removes its row from the grid and from
        ' EmailEnviado.
        Pergunta("btApagar", "Apagar o Email seleccionado?", "Sim")
        Assert.Equal(2, d.Grid("DGEmails").Rows.Count)
        Assert.Equal(2, d.Query(Dados.REC, "SELECT 1 FROM EmailEnviado WHERE Assunto_Email = @p0", "Turma " & t.S).Rows.Count)
        d.Sair()
    End Sub
End Class
