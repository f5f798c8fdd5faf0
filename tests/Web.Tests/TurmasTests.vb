Imports Xunit

''' <summary>What the Turmas test classes share: the driver, a suffix for the names of their rows, the makers of courses,
''' disciplines and classes, and the steps they repeat.</summary>
Public MustInherit Class TurmasDados
    ''' <summary>
    ''' Connection-string name passed to d.Sql and d.Query for the rows the tests make and check;
    ''' the guardian test also writes one update through "IdentCnnStr".
    ''' </summary>
    Protected Const R As String = "RecorrenteCnnStr"
    ''' <summary>
    ''' Taken from the fixture in the constructor, so every test class built on this base drives the
    ''' program through the fixture's one driver rather than starting its own.
    ''' </summary>
    Protected ReadOnly d As Driver
    ''' <summary>
    ''' The "N" format gives 32 hex digits with no hyphens, and the first six are kept, e.g.
    ''' "3f9a0c". xUnit builds a new instance for each test, so each test gets its own suffix and
    ''' can find its courses, codes and classes among rows left by earlier tests.
    ''' </summary>
    Protected ReadOnly t As String = Guid.NewGuid().ToString("N").Substring(0, 6)

    Protected Sub New(f As ProgramaFixture)
        d = f.Driver
    End Sub

    Protected Function Curso(nome As String, codigo As String, oficial As Boolean, Optional codMe As Integer = 0) As Integer
        Return d.Sql(R, "INSERT INTO Curso (Nome, Abreviatura, CodigoInterno, CursoOficial, Cod_Me, Fk_Escola, Duracao) VALUES (@p0, @p0, @p1, @p2, @p3, 1, 3)",
                     nome, codigo, oficial, codMe)
    End Function

    ''' <summary>A discipline of the course with its weekly loads (minutes) of the 1st, 2nd… year (0 is shown "--").</summary>
    Protected Function Disciplina(idCurso As Integer, nome As String, ordem As Integer, ParamArray cargas() As Integer) As Integer
        ' Sigla is the first three letters of the name, upper-cased: "Química x" gives "QUÍ",
        ' which is what the timetable cell shows. Left returns the whole name when it is shorter
        ' than three characters.
        Dim idDisc = d.Sql(R, "INSERT INTO Disciplina (NomeExtenso, Sigla) VALUES (@p0, @p1)", nome, Left(nome, 3).ToUpper())
        ' Ordem is the discipline's place in the course's lists; the tests expect order 1 before
        ' order 2 in the grids. The option group, training component, evaluation type and total
        ' load are fixed values.
        Dim idMatriz = d.Sql(R, "INSERT INTO MatrizCurricular (Ativo, Fk_Curso, Fk_Disciplina, MatrizOficial, Ordem, Fk_GrupoOpcaoDisciplinar, Fk_ComponenteFormacao, Fk_TipoAvaliacao, CargaHorariaTotal) " &
                             "VALUES (1, @p0, @p1, 1, @p2, 0, 0, 3, 0)", idCurso, idDisc, ordem)
        ' One DistribuicaoCurricular row per load given, with Ano and Ordem both taking the
        ' 1-based index (@p0 is used twice). For example, cargas {180, 150, 0} makes rows for
        ' years 1, 2 and 3 with 180, 150 and 0. A year with load 0 and a year with no row both
        ' show "--" in the Cursos grid. An empty cargas adds no rows.
        For ano = 1 To cargas.Length
            d.Sql(R, "INSERT INTO DistribuicaoCurricular (Ano, CargaHorariaMaxima, Fk_Escola, Fk_MatrizCurricular, Ordem) VALUES (@p0, @p1, 1, @p2, @p0)", ano, cargas(ano - 1), idMatriz)
        Next
        ' The discipline's key is returned, not the matrix row's; tests that need the matrix or
        ' offering look it up by query.
        Return idDisc
    End Function

    ''' <summary>The course "Curso nome" of one discipline (90 minutes in the 1st year); logged on at Turmas, a new 10th-year class
    ''' "nome" of it made and selected; the class's key.</summary>
    Protected Function Turma(disciplina As String, nome As String) As Integer
        ' The course code is the class name itself, which lets a test find the course again by
        ' CodigoInterno = class name. The course gets a single discipline: order 1, 90 minutes in
        ' year 1.
        Me.Disciplina(Curso("Curso " & nome, nome, False), disciplina, 1, 90)
        ' Logs on and opens Turmas first, so the driver is left on that screen with the new class
        ' selected.
        Abre("LblTurmas")
        Return NovaTurma("Curso " & nome, nome)
    End Function

    ''' <summary>
    ''' Reads the first column of the first row. An empty result makes the Rows(0) index fail, so a
    ''' missing row stops the test right there.
    ''' </summary>
    Protected Function Um(sql As String, ParamArray valores() As Object) As Object
        Return d.Query(R, sql, valores).Rows(0)(0)
    End Function

    ''' <summary>
    ''' Reads dates as the screen labels write them, with pt-PT culture, so a day-month-year label
    ''' is read day first.
    ''' </summary>
    Protected Shared Function Dia(texto As String) As Date
        Return Date.Parse(texto, Globalization.CultureInfo.GetCultureInfo("pt-PT"))
    End Function

    ''' <summary>
    ''' FindLastIndex returns -1 when no row's first cell matches, and the tests assert exactly that
    ''' for deleted rows. Where a name can repeat, such as "Curso Não Presencial" made by earlier
    ''' runs, the bottom-most matching row is taken.
    ''' </summary>
    Protected Shared Function Linha(g As Grelha, texto As String) As Integer
        Return g.Rows.FindLastIndex(Function(r) r(0) = texto)
    End Function

    ''' <summary>
    ''' Logs on again on every call. This is how a test moves from one menu to the other (Cursos,
    ''' then Turmas) from a fresh session. The assert message carries the log-on messages, so a
    ''' failed log-on shows why.
    ''' </summary>
    Protected Sub Abre(menu As String)
        Dim e = d.LogOn("admin", "admin")
        Assert.True(e.LoggedOn, String.Join(" | ", e.Messages))
        d.Click("LblAreaAdministrativa")
        Assert.Empty(d.Click(menu).Errors)
    End Sub

    ''' <summary>The message the user is shown, answered; what follows the answer.</summary>
    Protected Function Diz(e As Ecra, mensagem As String, Optional botao As String = "OK") As Ecra
        ' The message must equal one of the screen's messages exactly. On failure, the messages
        ' and errors are listed. Returning the screen after the answer lets calls nest: Diz(Diz(…,
        ' "Sim"), "…") answers a confirmation and then checks the message that follows it.
        Assert.True(e.Messages.Contains(mensagem), String.Join(" | ", e.Messages.Concat(e.Errors)))
        Return d.Answer(botao)
    End Function

    ''' <summary>A class of the course made as the administrator does (Turmas › "+"), then selected in the list.</summary>
    Protected Function NovaTurma(curso As String, nome As String) As Integer
        ' With the Tempos tab shown, "+" is the class list's (the Curriculo tab has its own).
        d.SelectTab("tabTempos")
        ' The new-class dialog must open here; the other values chosen in it are the course, the
        ' fixed "10º Ano" year and the class name.
        Assert.Equal("JAddTurma", d.Click("BtNovo").Dialog)
        d.SetValue("cmbCurriculo", curso)
        d.SetValue("cmbAno", "10º Ano")
        d.SetValue("txtTurma", nome)
        ' Saving must raise no error before the class is looked for in the list.
        Assert.Empty(d.Click("BtGravar").Errors)
        Escolhe(nome)
        ' The key is found by designation. The suffix in the name keeps this test's class apart
        ' from others; if several rows matched, Um would take whichever comes first.
        Return CInt(Um("SELECT Pk_Turma FROM Turma WHERE Designacao = @p0", nome))
    End Function

    ''' <summary>
    ''' Selects a class by clicking column "0" of its row (the last row with that name) and returns
    ''' the resulting screen. Tests call it again after changing data behind the screen so the
    ''' class's tabs reload.
    ''' </summary>
    Protected Function Escolhe(turma As String) As Ecra
        Dim g = d.Grid("DGSeleccaoTurma")
        Dim i = Linha(g, turma)
        ' When the class is missing, the failure lists every name in the grid.
        Assert.True(i >= 0, String.Join(", ", g.Rows.Select(Function(r) r(0))))
        Dim e = d.ClickCell("DGSeleccaoTurma", i, "0")
        Assert.Empty(e.Errors)
        Return e
    End Function
End Class

''' <summary>Área Administrativa › Cursos and Turmas, driven as the administrator does, on courses, disciplines
''' and classes each test makes with its own names.</summary>
<Collection("Programa")>
Public Class TurmasTests
    Inherits TurmasDados

    Public Sub New(f As ProgramaFixture)
        MyBase.New(f)
    End Sub

#Region "Cursos"
    <Fact>
    Public Sub Cursos_CriaOCursoOficialComAsDisciplinasEGuardaAsCargas()
        ' The official course has Português with loads 180, 150 and 0 over three years, and
        ' Filosofia with 90 in year 1 only.
        Dim nome = "Curso " & t
        Dim idOficial = Curso(nome, "C" & t, True)
        Disciplina(idOficial, "Português " & t, 1, 180, 150, 0)
        Disciplina(idOficial, "Filosofia " & t, 2, 90)
        Abre("LblCursos")

        Assert.Equal("JCursoNew", d.Click("BtNovo").Dialog)
        ' Saving without choosing a course is refused, and the dialog stays open for the choice.
        Diz(d.Click("BtGravar"), "Tem que selecionar um curso!")
        d.SetValue("CmbCurso", nome)
        Dim e = d.Click("BtGravar")
        Assert.Empty(e.Errors)
        ' A successful save closes the dialog, so no dialog is left on the screen.
        Assert.Null(e.Dialog)

        Dim cursos = d.Grid("DGSeleccaoCurso")
        ' Linha takes the last row with this name, which the test treats as the copy just made
        ' from the official course.
        Dim i = Linha(cursos, nome)
        Assert.True(i >= 0, String.Join(", ", cursos.Rows.Select(Function(r) r(0))))
        d.ClickCell("DGSeleccaoCurso", i, "0")
        Dim disc = d.Grid("DGSeleccaoDisciplinaAdicionarModulo")
        ' Year 3's load of 0 and Filosofia's years with no row (221) both show "--".
        Assert.Equal({"Português " & t, "180", "150", "--"}, disc.Rows(0).Take(4))
        Assert.Equal({"Filosofia " & t, "90", "--", "--"}, disc.Rows(1).Take(4))

        ' dgt10 and dgt11 are the 1st and 2nd year columns, judging by the years the queries check
        ' (Ano 2 here, Ano 1 in the zero-load test).
        d.SetCell("DGSeleccaoDisciplinaAdicionarModulo", 0, "dgt11", "120")
        Diz(d.Click("btGuardarDisciplinas"), "Cargas horarias guardadas com sucesso!")
        ' The saved load belongs to the non-official copy that shares the code, not to the
        ' official course.
        Dim novo = Um("SELECT Pk_Curso FROM Curso WHERE CodigoInterno = @p0 AND CursoOficial = 0", "C" & t)
        Assert.Equal(120, CInt(Um("SELECT CargaHorariaMaxima FROM DistribuicaoCurricular dc JOIN MatrizCurricular m ON m.Pk_MatrizCurricular = dc.Fk_MatrizCurricular " &
                                  "JOIN Disciplina x ON x.Pk_Disciplina = m.Fk_Disciplina WHERE m.Fk_Curso = @p0 AND dc.Ano = 2 AND x.NomeExtenso = @p1", novo, "Português " & t)))
    End Sub

    <Fact>
    Public Sub Cursos_ApagaSoOCursoSemTurmas()
        ' Only the first course gets a discipline and, through it, a class.
        Dim comTurma = Curso("Com turma " & t, "A" & t, False), semTurma = Curso("Sem turma " & t, "B" & t, False)
        Disciplina(comTurma, "Inglês " & t, 1, 90)
        Dim idTurma = d.Sql(R, "INSERT INTO Turma (Designacao, AnoLectivo, Fk_Ano) VALUES (@p0, 2026, 14)", "T" & t)
        ' Offers the class every matrix row of the course (INSERT … SELECT). That link is what
        ' makes the course count as having classes.
        d.Sql(R, "INSERT INTO OfertaCurricular (Fk_Turma, Fk_MatrizCurricular, CargaHoraria, Fk_Escola) SELECT @p0, Pk_MatrizCurricular, 90, 1 FROM MatrizCurricular WHERE Fk_Curso = @p1", idTurma, comTurma)
        Abre("LblCursos")

        d.ClickCell("DGSeleccaoCurso", Linha(d.Grid("DGSeleccaoCurso"), "Com turma " & t), "0")
        ' The deletion is confirmed with "Sim" and then refused; the inner Diz returns the screen
        ' that carries the refusal.
        Diz(Diz(d.Click("BtApagar"), "Eliminar o Curso seleccionado?", "Sim"), "Existem turmas ligadas a este curso.")
        d.ClickCell("DGSeleccaoCurso", Linha(d.Grid("DGSeleccaoCurso"), "Sem turma " & t), "0")
        Diz(d.Click("BtApagar"), "Eliminar o Curso seleccionado?", "Sim")

        Dim nomes = d.Grid("DGSeleccaoCurso").Rows.Select(Function(r) r(0)).ToList()
        Assert.Contains("Com turma " & t, nomes)
        Assert.DoesNotContain("Sem turma " & t, nomes)
        ' The course without classes is gone from the table, not only from the grid.
        Assert.Equal(0, d.Query(R, "SELECT 1 FROM Curso WHERE Pk_Curso = @p0", semTurma).Rows.Count)
    End Sub

    <Fact>
    Public Sub Cursos_CriaEConfiguraOCursoNaoPresencial()
        ' Next(999) returns 0 to 998, so codMe falls between 7000 and 7998. The course made from
        ' this one is found by this code at 272, and MAX picks the newest if an earlier run drew
        ' the same number.
        Dim codMe = 7000 + New Random().Next(999)
        Dim oficial = Curso("Oficial NP " & t, "NP", True, codMe)
        Disciplina(oficial, "Matemática " & t, 1, 45, 45, 45)
        Disciplina(oficial, "Economia " & t, 2, 45, 45, 45)
        Abre("LblCursos")

        d.Click("BtNovo")
        Assert.Equal("JConfigCursoNP", d.Click("btCursoNP").Dialog)
        d.SetValue("cmbCurso", "Oficial NP " & t)
        ' The official course's disciplines, in no order (the service reads them by key, ordering nothing).
        Dim oficiais = d.Grid("DGDisciplinas")
        Assert.Equal({"Economia " & t, "Matemática " & t}, oficiais.Rows.Select(Function(r) r(0)).OrderBy(Function(x) x))
        Dim matematica = Linha(oficiais, "Matemática " & t)
        ' The first click adds Matemática; the second click on the same row must be refused.
        d.ClickCell("DGDisciplinas", matematica, "dgtBtAdd")
        Diz(d.ClickCell("DGDisciplinas", matematica, "dgtBtAdd"), "A disciplina já se encontra na lista!")
        ' The grid has two rows, so 1 - matematica is the index of the other one (Economia).
        d.ClickCell("DGDisciplinas", 1 - matematica, "dgtBtAdd")
        ' Row 1 of the list in use is taken to be the second one added, Economia, which leaves
        ' only Matemática to be saved.
        d.ClickCell("DGDisciplinasUsar", 1, "dgtRemove")
        d.SetValue("cmbCursosExp", "Oficial NP " & t)
        Dim e = d.Click("BtGravar")
        Assert.Empty(e.Errors)

        ' The new course's name is fixed rather than taken from the official one, so it is found
        ' by Cod_Me and official flag instead.
        Dim np = CInt(Um("SELECT MAX(Pk_Curso) FROM Curso WHERE Cod_Me = @p0 AND CursoOficial = 0", codMe))
        Assert.Equal("Curso Não Presencial", Um("SELECT Nome FROM Curso WHERE Pk_Curso = @p0", np))
        Assert.Equal("Matemática " & t, Um("SELECT x.NomeExtenso FROM MatrizCurricular m JOIN Disciplina x ON x.Pk_Disciplina = m.Fk_Disciplina WHERE m.Fk_Curso = @p0", np))
        ' Opened again by a double click, it shows the course's disciplines.
        Dim i = Linha(d.Grid("DGSeleccaoCurso"), "Curso Não Presencial")
        ' The True argument makes the click a double click, which opens the same configuration
        ' dialog for an existing course.
        Assert.Equal("JConfigCursoNP", d.ClickCell("DGSeleccaoCurso", i, "0", True).Dialog)
        Assert.Equal("Matemática " & t, d.Grid("DGDisciplinasUsar").Rows.Single()(0))
        ' A discipline the course already has is refused there too.
        d.SetValue("cmbCurso", "Oficial NP " & t)
        ' Linha is run again because choosing the course reloads DGDisciplinas.
        Diz(d.ClickCell("DGDisciplinas", Linha(d.Grid("DGDisciplinas"), "Matemática " & t), "dgtBtAdd"), "A disciplina já se encontra na lista!")
        Assert.Equal("Matemática " & t, d.Grid("DGDisciplinasUsar").Rows.Single()(0))
    End Sub

    <Fact>
    Public Sub Cursos_AlineasDeClassificacao()
        Abre("LblCursos")
        Assert.Equal("JConfigAlineas", d.Click("btAlineas").Dialog)
        d.Click("btAdd")
        d.Click("btGuardar")
        ' The missing-abbreviation message is written into the txtSigla field itself, not shown as
        ' a message box.
        Assert.Equal("Não introduziu uma sigla.", d.Value("txtSigla").Text)
        d.SetValue("txtSigla", "A" & t)
        d.SetValue("txtDescricao", "Alínea " & t)
        d.Click("btGuardar")
        Dim g = d.Grid("DG")
        Dim i = Linha(g, "A" & t)
        ' Column 1 of the list is the description.
        Assert.Equal("Alínea " & t, g.Rows(i)(1))
        Assert.Equal(1, d.Query(R, "SELECT 1 FROM Alineas WHERE Sigla = @p0", "A" & t).Rows.Count)

        d.ClickCell("DG", i, "0")
        Diz(d.Click("btDelete"), "Deseja apagar esta alínea?", "Sim")
        ' After deletion, Linha returns -1 for the abbreviation.
        Assert.Equal(-1, Linha(d.Grid("DG"), "A" & t))
        Assert.Equal(0, d.Query(R, "SELECT 1 FROM Alineas WHERE Sigla = @p0", "A" & t).Rows.Count)
    End Sub

    <Fact>
    Public Sub Cursos_DisciplinasActivasEEquivalenciasMISI()
        Dim id = Curso("Curso D " & t, "D" & t, False)
        Dim historia = Disciplina(id, "História " & t, 1, 90)
        Disciplina(id, "Geografia " & t, 2, 90)
        ' The MISI table lists the disciplines marked as editable that a class teaches.
        d.Sql(R, "UPDATE Disciplina SET PodeMexerCodMISI = 1, Cod_Misi = 100 WHERE Pk_Disciplina = @p0", historia)
        Dim idTurma = d.Sql(R, "INSERT INTO Turma (Designacao, AnoLectivo, Fk_Ano) VALUES (@p0, 2026, 14)", "T" & t)
        ' The class is offered both disciplines, because the MISI table lists only disciplines a
        ' class teaches.
        d.Sql(R, "INSERT INTO OfertaCurricular (Fk_Turma, Fk_MatrizCurricular, CargaHoraria, Fk_Escola) SELECT @p0, Pk_MatrizCurricular, 90, 1 FROM MatrizCurricular WHERE Fk_Curso = @p1", idTurma, id)
        Abre("LblCursos")

        d.ClickCell("DGSeleccaoCurso", Linha(d.Grid("DGSeleccaoCurso"), "Curso D " & t), "0")
        Assert.Equal("JConfigDisciplinas", d.Click("btDisciplinas").Dialog)
        ' Row 1 is Geografia (order 2); clicking its active flag leaves only História listed after
        ' saving.
        d.ClickCell("DGDisciplinas", 1, "dgcAtiva")
        d.Click("BtGravar")
        Assert.Equal({"História " & t}, d.Grid("DGSeleccaoDisciplinaAdicionarModulo").Rows.Select(Function(r) r(0)))

        Assert.Equal("JEquivalenciasProfissional_MISI", d.Click("btDisciplinasMisi").Dialog)
        Dim i = Linha(d.Grid("DGEquivalencias"), "História " & t)
        ' The upper bound of Next is exclusive, so the code always has six digits. A random code
        ' means the check at 328 cannot pass on a value left by an earlier run.
        Dim codigo = CStr(New Random().Next(100000, 999999))
        d.SetCell("DGEquivalencias", i, "dgtCodigoME", codigo)
        d.Click("BtGravar")
        Assert.Equal(codigo, Um("SELECT Cod_Misi FROM Disciplina WHERE Pk_Disciplina = @p0", historia))
    End Sub
#End Region

#Region "Turmas"
    <Fact>
    Public Sub Turmas_CriaEditaEApagaATurma()
        Dim curso = "Curso T " & t
        ' The class made here gets Português with a year-1 load of 180 minutes.
        Disciplina(Me.Curso(curso, "T" & t, False), "Português " & t, 1, 180)
        Abre("LblTurmas")

        d.SelectTab("tabTempos")
        d.Click("BtNovo")
        ' Saving with no course chosen is refused; NovaTurma then reopens the dialog with "+".
        Diz(d.Click("BtGravar"), "Tem que escolher um curso.")
        Dim id = NovaTurma(curso, "10A" & t)
        Assert.Equal("10A" & t & " - " & curso, d.Value("lblNomeTurmaCurso").Text)
        ' The new class's offering copies the year-1 load of the course's only discipline.
        Assert.Equal(180, CInt(Um("SELECT CargaHoraria FROM OfertaCurricular WHERE Fk_Turma = @p0", id)))

        Assert.Equal("JAddTurma", d.ClickCell("DGSeleccaoTurma", Linha(d.Grid("DGSeleccaoTurma"), "10A" & t), "0", True).Dialog)
        ' When an existing class is edited, its course cannot be changed.
        Assert.False(d.Value("cmbCurriculo").Enabled)
        d.SetValue("txtTurma", "10B" & t)
        d.Click("BtGravar")
        ' Renaming keeps the same key.
        Assert.Equal("10B" & t, Um("SELECT Designacao FROM Turma WHERE Pk_Turma = @p0", id))

        Escolhe("10B" & t)
        d.SelectTab("tabTempos")
        Diz(d.Click("BtApagar"), "Quer apagar a turma selecionada?", "Sim")
        Assert.Equal(-1, Linha(d.Grid("DGSeleccaoTurma"), "10B" & t))
        ' The header label no longer names the deleted class.
        Assert.NotEqual("10B" & t & " - " & curso, d.Value("lblNomeTurmaCurso").Text)
        Assert.Equal(0, d.Query(R, "SELECT 1 FROM Turma WHERE Pk_Turma = @p0", id).Rows.Count)
    End Sub

    <Fact>
    Public Sub Curriculo_CargaTurnosAtendimentoERemocaoDaDisciplinaEscolhida()
        Dim curso = "Curso C " & t
        Dim id = Me.Curso(curso, "K" & t, False)
        Disciplina(id, "Português " & t, 1, 180)
        Disciplina(id, "Inglês " & t, 2, 90)
        Abre("LblTurmas")
        Dim turma = NovaTurma(curso, "10C" & t)
        d.SelectTab("tabCurriculo")
        Dim g = d.Grid("DGSeleccaoDisciplinaAdicionarProfessor")
        Assert.Equal({"Português " & t, "Inglês " & t}, g.Rows.Select(Function(r) r(0)))
        ' The loads are minutes; a lesson lasts as the first period of the latest school year.
        Dim tempo = d.Query(R, "SELECT HoraInicio, HoraTermo FROM AnoLectivoTempoLectivo WHERE Tempo = 1 ORDER BY FK_AnoLectivo DESC").Rows(0)
        ' The lesson length is end minus start in minutes.
        Dim minutos = CInt(TimeSpan.Parse(CStr(tempo(1))).Subtract(TimeSpan.Parse(CStr(tempo(0)))).TotalMinutes)
        ' Columns 1 and 2 are lessons and shifts, and loads show as lessons rounded up. For
        ' example, with 45-minute periods 180 minutes show "4"; with 50 minutes, Ceiling(3.6) also
        ' shows "4". The shift count starts at "1".
        Assert.Equal({CStr(Math.Ceiling(180 / minutos)), "1"}, g.Rows(0).Skip(1).Take(2))

        ' 5 lessons are stored as 5 lessons' minutes, shown again as 5 lessons.
        d.SetCell("DGSeleccaoDisciplinaAdicionarProfessor", 0, "dgtTempos", "5")
        Dim oferta = "SELECT o.Pk_OfertaCurricular FROM OfertaCurricular o JOIN MatrizCurricular m ON m.Pk_MatrizCurricular = o.Fk_MatrizCurricular JOIN Disciplina x ON x.Pk_Disciplina = m.Fk_Disciplina WHERE o.Fk_Turma = @p0 AND x.NomeExtenso = @p1"
        Dim portugues = CInt(Um(oferta, turma, "Português " & t)), ingles = CInt(Um(oferta, turma, "Inglês " & t))
        ' Five lessons are stored as five lesson lengths, e.g. 5 × 45 = 225 minutes.
        Assert.Equal(5 * minutos, CInt(Um("SELECT CargaHoraria FROM OfertaCurricular WHERE Pk_OfertaCurricular = @p0", portugues)))
        d.SetCell("DGSeleccaoDisciplinaAdicionarProfessor", 0, "dgtTurnos", "2")
        ' Two shifts mean two OfertaTurno rows for the offering.
        Assert.Equal(2, CInt(Um("SELECT COUNT(*) FROM OfertaTurno WHERE Fk_OfertaCurricular = @p0", portugues)))
        ' The English teacher is offered as the class's DT.
        Dim prof = Dados.Professor(d, "Prof " & t)
        ' Puts the teacher on every shift of the English offering. Escolhe then reloads the class
        ' so the director combo can list that teacher and the grid shows the saved values.
        d.Sql(R, "INSERT INTO ProfessorTurno (Fk_OfertaTurno, Fk_Professor, Activo, Inicio, Fim) SELECT Pk_OfertaTurno, @p0, 1, '2026-09-15', '2027-06-30' FROM OfertaTurno WHERE Fk_OfertaCurricular = @p1", prof, ingles)
        Escolhe("10C" & t)
        Assert.Equal({"Português " & t, "5", "2"}, d.Grid("DGSeleccaoDisciplinaAdicionarProfessor").Rows(0).Take(3))

        ' Single fails unless exactly one non-blank option is offered: the English teacher.
        d.SetValue("CmbDirectorTurma", d.Value("CmbDirectorTurma").Items.Single(Function(x) x.Trim() <> ""))
        d.SetValue("CmbDiaAtendimento", "Terça-Feira")
        d.SetValue("CmbTempoAtendimento", "2 » 09:05 - 09:50")
        Diz(d.Click("MenuCurriculosNew1.BtGravar"), "Deseja guardar as alterações no atendimento?", "Sim")
        ' The director's key is the teacher's, and "Terça-Feira" is stored as 3 in
        ' DTDiaSemanaAtende.
        Assert.Equal({prof, 3}, d.Query(R, "SELECT Fk_ProfessorDirectorTurma, DTDiaSemanaAtende FROM Turma WHERE Pk_Turma = @p0", turma).Rows(0).ItemArray.Select(Function(x) CInt(x)))

        ' A discipline with a teacher stays; the one picked next is the one removed.
        d.ClickCell("DGSeleccaoDisciplinaAdicionarProfessor", 1, "dgtDisciplina")
        ' English has a teacher, so its deletion is confirmed and then refused.
        Diz(Diz(d.Click("MenuCurriculosNew1.BtApagar"), "Deseja apagar a(s) disciplina(s) selecionada(s)?", "Sim"), "Enquanto houver alunos ou professores associados não é possivel apagar a disciplina!")
        d.ClickCell("DGSeleccaoDisciplinaAdicionarProfessor", 0, "dgtDisciplina")
        Dim e = Diz(d.Click("MenuCurriculosNew1.BtApagar"), "Deseja apagar a(s) disciplina(s) selecionada(s)?", "Sim")
        ' A dialog left open here would mean the removal was refused; its messages are shown on
        ' failure.
        Assert.True(e.Dialog Is Nothing, String.Join(" | ", e.Messages))
        Assert.Equal({"Inglês " & t}, d.Grid("DGSeleccaoDisciplinaAdicionarProfessor").Rows.Select(Function(r) r(0)))
        Assert.Equal(0, d.Query(R, "SELECT 1 FROM OfertaCurricular WHERE Pk_OfertaCurricular = @p0", portugues).Rows.Count)

        ' A class of a course copied from the catalogue (Cursos › "+", named after this test): Português's 270 weekly minutes.
        Abre("LblCursos")
        d.Click("BtNovo")
        ' A catalogue course copied through Cursos › "+"; its discipline names carry no suffix, so
        ' the test checks "Português" as the catalogue names it.
        d.SetValue("CmbCurso", "Ciências e Tecnologias")
        Assert.Empty(d.Click("BtGravar").Errors)
        ' Renames the newest non-official copy (MAX key) with the suffix, so NovaTurma can pick it
        ' by a name no other run shares.
        d.Sql(R, "UPDATE Curso SET Nome = @p0 WHERE Pk_Curso = @p1", "CT " & t, Um("SELECT MAX(Pk_Curso) FROM Curso WHERE Nome = 'Ciências e Tecnologias' AND CursoOficial = 0"))
        Abre("LblTurmas")
        NovaTurma("CT " & t, "10G" & t)
        d.SelectTab("tabCurriculo")
        ' For example, 270 minutes with 45-minute lessons show Ceiling(6) = "6"; with 50 minutes,
        ' Ceiling(5.4) also shows "6".
        Assert.Equal({"Português", CStr(Math.Ceiling(270 / minutos))}, d.Grid("DGSeleccaoDisciplinaAdicionarProfessor").Rows(0).Take(2))
    End Sub

    ''' <summary>"+" of the Curriculo tab: a discipline put in the course's matrix after the class was made, and one of another course.</summary>
    <Fact>
    Public Sub Curriculo_AdicionaDisciplinasDoCursoEDeOutro()
        Dim turma = Me.Turma("Português " & t, "10N" & t)
        ' The course is found by code because Turma uses the class name as the course code. Alemão
        ' is added after the class already exists, so the class is not yet offered it.
        Disciplina(CInt(Um("SELECT Pk_Curso FROM Curso WHERE CodigoInterno = @p0", "10N" & t)), "Alemão " & t, 2, 90)
        Disciplina(Me.Curso("Outro " & t, "O" & t, False), "Latim " & t, 1, 90)
        d.SelectTab("tabCurriculo")
        Dim e = d.Click("MenuCurriculosNew1.BtNovo")
        Assert.Equal("JAddDisciplinaCurso", e.Dialog)
        ' Only Alemão is offered from the course, since Português is already the class's.
        Assert.Equal({"Alemão " & t}, d.Grid("DGDisciplinasCurso").Rows.Select(Function(r) r(0)))
        Dim i = Linha(d.Grid("DGDisciplinas"), "Latim " & t)
        ' Alemão is added from the course's list and Latim is ticked in the list of all
        ' disciplines; both reach the class on saving.
        d.ClickCell("DGDisciplinasCurso", 0, "dgtAddCurso")
        d.ClickCell("DGDisciplinas", i, "ckbUsa")
        e = d.Click("BtGravar")
        Assert.Empty(e.Errors)
        Assert.Equal({"Português " & t, "Alemão " & t, "Latim " & t}, d.Grid("DGSeleccaoDisciplinaAdicionarProfessor").Rows.Select(Function(r) r(0)))
        ' Each is offered to the class through a matrix row of the class's course.
        Assert.Equal({"Alemão " & t, "Latim " & t, "Português " & t}, d.Query(R, "SELECT x.NomeExtenso FROM OfertaCurricular o JOIN MatrizCurricular m ON m.Pk_MatrizCurricular = o.Fk_MatrizCurricular JOIN Disciplina x ON x.Pk_Disciplina = m.Fk_Disciplina " &
                     "JOIN Curso c ON c.Pk_Curso = m.Fk_Curso WHERE o.Fk_Turma = @p0 AND c.CodigoInterno = @p1 ORDER BY x.NomeExtenso", turma, "10N" & t).Rows.Cast(Of Data.DataRow)().Select(Function(r) CStr(r(0))))
    End Sub

    <Fact>
    Public Sub Horarios_SemanaDeSegundaASabadoSalasENavegacao()
        ' Two shifts make the discipline list offer the whole discipline and each shift separately
        ' (457).
        Turma("Química " & t, "10H" & t)
        d.SelectTab("tabCurriculo")
        d.SetCell("DGSeleccaoDisciplinaAdicionarProfessor", 0, "dgtTurnos", "2")
        d.SelectTab("tabHorarios")
        Dim g = d.Grid("DGHorarioPorTurma")
        Dim segunda = Dia(d.Value("lblDataInicioHorario").Text)
        Assert.Equal(DayOfWeek.Monday, segunda.DayOfWeek)
        ' The week shown runs Monday to Saturday, so the end label is the start plus five days.
        Assert.Equal(segunda.AddDays(5), Dia(d.Value("lblDataTermoHorario").Text))
        ' Headers hold the weekday and more text after a comma; only the part before the comma is
        ' compared.
        Assert.Equal({"2ª", "3ª", "4ª", "5ª", "6ª", "Sáb"}, g.Headers.Skip(1).Take(6).Select(Function(h) h.Split(","c)(0)))
        Assert.True(g.Rows.Count >= 9, g.Rows.Count.ToString())
        d.Click("btHorarioSeguinte")
        ' The next and previous buttons each move the start by seven days.
        Assert.Equal(segunda.AddDays(7), Dia(d.Value("lblDataInicioHorario").Text))
        d.Click("btHorarioAnterior")
        Assert.Equal(segunda, Dia(d.Value("lblDataInicioHorario").Text))

        ' A room saved in JListagemSalas is offered in the timetable's room list.
        Assert.Equal("JListagemDisciplinas", d.ClickCell("DGHorarioPorTurma", 0, "dgtDisciplina_2F", True).Dialog)
        ' A discipline of two shifts is offered whole, then by shift (the service orders the shifts by nothing).
        Dim rotulos = d.Grid("DGDisciplinas").Rows.Select(Function(r) r(2)).ToList()
        Assert.Equal("Química " & t & " (T. Turnos)", rotulos(0))
        Assert.Equal({"Química " & t & " (T1)", "Química " & t & " (T2)"}, rotulos.Skip(1).OrderBy(Function(x) x))
        Assert.Equal("JListagemSalas", d.Click("btSala").Dialog)
        d.Click("btNovaSala")
        ' The new room is the appended last row, at index Count - 1.
        Dim nova = d.Grid("DGSalas").Rows.Count - 1
        ' Saving with the new row still unnamed is refused.
        Diz(d.Click("btnGravar"), "Existem salas sem nome.")
        d.SetCell("DGSalas", nova, "dgtSala", "S" & t)
        d.SetCell("DGSalas", nova, "dgtDesignacaoSala", "Sala " & t)
        d.Click("btnGravar")
        ' The saved room is found by its abbreviation.
        Assert.Equal("Sala " & t, Um("SELECT Sala FROM Sala WHERE Abreviatura = @p0", "S" & t))
        d.Click("btSala")
        ' Listed with its name, it keeps it when the list is saved again.
        Assert.Contains({"S" & t, "Sala " & t}, d.Grid("DGSalas").Rows)
        d.Click("btnGravar")
        Assert.Equal("Sala " & t, Um("SELECT Sala FROM Sala WHERE Abreviatura = @p0", "S" & t))
    End Sub

    ''' <summary>A student of the school with a qualification (the program enrols only those).</summary>
    Private Function Aluno(nome As String) As (Id As Integer, Processo As Integer)
        Dim a = Dados.Aluno(d, nome)
        ' Adds a qualification row with course key 0 for the student, and returns the student's
        ' key and process number unchanged.
        d.Sql(R, "INSERT INTO HabilitacoesRecorrente (Fk_Aluno, Fk_Curso) VALUES (@p0, 0)", a.Id)
        Return a
    End Function

    <Fact>
    Public Sub Matriculas_MatriculaOrdenaEApaga()
        ' Two students, so enrolment order and alphabetical numbering can differ.
        Dim ze = Aluno("Zé " & t), ana = Aluno("Ana " & t)
        Turma("Biologia " & t, "10M" & t)
        d.SelectTab("tabMatriculas")

        ' By process number, then by name (the search finds the one student).
        Assert.Equal("JMatriculaNew", d.Click("btMatricular").Dialog)
        Diz(d.Click("BtGravar"), "Não introduziu um processo!")
        ' A student loaded, then a process number that doesn't exist: the first one is no longer the one saved.
        d.SetValue("txtProcesso", CStr(ze.Processo))
        d.PressEnter("txtProcesso")
        d.SetValue("txtProcesso", "99999999")
        ' An unknown process number is refused, and the student loaded before it is dropped, so
        ' saving at 496 finds no process.
        Diz(d.PressEnter("txtProcesso"), "Processo errado!")
        Diz(d.Click("BtGravar"), "Não introduziu um processo!")
        ' No enrolment has been written yet.
        Assert.Equal(0, d.Query(R, "SELECT 1 FROM M_Matricula WHERE Fk_Aluno = @p0", ze.Id).Rows.Count)
        d.SetValue("txtProcesso", CStr(ze.Processo))
        Assert.Empty(d.PressEnter("txtProcesso").Errors)
        ' The first discipline's situation must be set before saving.
        d.SetCell("DGDisciplinas", 0, "dgtSituacao", "P")
        Dim e = d.Click("BtGravar")
        Assert.Empty(e.Errors)
        Assert.Null(e.Dialog)
        d.Click("btMatricular")
        d.SetValue("txtNomeAluno", "Ana " & t)
        Assert.Empty(d.PressEnter("txtNomeAluno").Errors)
        ' Searching by name fills in the process number of the one student found.
        Assert.Equal(CStr(ana.Processo), d.Value("txtProcesso").Text)
        d.SetCell("DGDisciplinas", 0, "dgtSituacao", "NP")
        Assert.Empty(d.Click("BtGravar").Errors)
        Dim g = d.Grid("DG")
        ' Column 1 is the name and column 0 the process number, listed in enrolment order.
        Assert.Equal({"Zé " & t, "Ana " & t}, g.Rows.Select(Function(r) r(1)))
        Assert.Equal(CStr(ze.Processo), g.Rows(0)(0))

        ' "N" numbers the class alphabetically; a number typed by hand is kept, a letter refused.
        Diz(d.Click("btOrdem"), "Deseja ordenar a turma por ordem alfabética?", "Sim")
        g = d.Grid("DG")
        ' The alphabetical ordering puts Ana at 1 and Zé at 2.
        Assert.Equal({"1", "Ana " & t}, g.Rows(0).Take(2))
        Assert.Equal({"2", "Zé " & t}, g.Rows(1).Take(2))
        ' A letter as the order number is refused with a message.
        Diz(d.SetCell("DG", 1, "dgtOrdem", "a"), "O valor introduzido tem que ser numerico.")
        d.SetCell("DG", 1, "dgtOrdem", "7")
        ' A typed number is saved as soon as the cell is set, with no save click.
        Assert.Equal(7, CInt(Um("SELECT NumeroOrdemTurma FROM M_Matricula WHERE Fk_Aluno = @p0", ze.Id)))

        ' "X" deletes the enrolment of the row picked.
        d.ClickCell("DG", 1, "dgtNome")
        Diz(d.Click("btApagarProcesso"), "Deseja apagar a matricula?", "Sim")
        Assert.Equal({"Ana " & t}, d.Grid("DG").Rows.Select(Function(r) r(1)))
        Assert.Equal(0, d.Query(R, "SELECT 1 FROM M_Matricula WHERE Fk_Aluno = @p0", ze.Id).Rows.Count)
    End Sub

    <Fact>
    Public Sub Matriculas_DadosDoEncarregadoComAProfissaoEscolhida()
        Dim rui = Aluno("Rui " & t)
        ' The mother has a name, a birthplace, a parish of residence (Arroios), an education and a profession but no NIF.
        d.Sql("IdentCnnStr", "UPDATE I_IdentAluno SET Mae = @p0, Id_Nacionalidade_Mae = 1, Id_Naturalidade_Mae = 1, Codigo_Nivel_Mae = '4', Codigo_Socio_Mae = '1', Id_Freguesia_Residencia = 110601, Id_Codigo_Postal = 1 WHERE Pk_IdentAluno = @p1", "Mãe " & t, rui.Id)
        Me.Turma("Física " & t, "10E" & t)
        d.SelectTab("tabMatriculas")
        d.Click("btMatricular")
        d.SetValue("txtProcesso", CStr(rui.Processo))
        d.PressEnter("txtProcesso")
        d.SetCell("DGDisciplinas", 0, "dgtSituacao", "P")
        Assert.Empty(d.Click("BtGravar").Errors)

        ' The enrolment's own guardian is the student himself, with the codes the program gives him.
        Assert.Equal("JEncarregadoEduNew", d.ClickCell("DG", 0, "dgtEditarEd").Dialog)
        Dim combos = {"CmbParentescoEncarregadoEducacao", "CmbFormacaoAcademica", "CmbProfissao", "CmbSituacaoEmprego"}
        ' The student is his own guardian by default, with the remaining combos at "Sem
        ' informação".
        Assert.Equal({"Próprio", "Sem informação", "Sem informação", "Sem informação"}, combos.Select(Function(c) d.Value(c).Text))
        Dim e = d.SetValue("CmbParentescoEncarregadoEducacao", "Mãe")
        Assert.Empty(e.Errors)
        Assert.Equal("Mãe " & t, d.Value("TxtNomeEncarregadoEducacao").Text)
        Assert.Equal("", d.Value("TxtNIF").Text)
        ' The district, municipality and parish come from the mother's residence parish.
        Assert.Equal({"Lisboa", "Lisboa", "Arroios"}, {"CmbDistrito", "CmbConcelho", "CmbFreguesia"}.Select(Function(c) d.Value(c).Text))
        ' "Próprio" fills in the student's own data.
        Assert.Empty(d.SetValue("CmbParentescoEncarregadoEducacao", "Próprio").Errors)
        Assert.Equal({"Rui " & t, "Sem informação", "Sem informação", "Sem informação"}, {"TxtNomeEncarregadoEducacao"}.Concat(combos.Skip(1)).Select(Function(c) d.Value(c).Text))
        d.SetValue("CmbParentescoEncarregadoEducacao", "Mãe")
        e = d.Click("BtGravar")
        ' The guardian cannot be saved without an employment situation; the check looks inside all
        ' the joined messages.
        Assert.Contains("Não indicou a Situação no Emprego do Encarregado de Educação", String.Join(" ", e.Messages))
        d.Answer("OK")

        ' The profession is found by a word of its name and picked with a double click.
        Assert.Equal("JSeleccionarProfissao", d.Click("btProcurarProfissao").Dialog)
        d.SetValue("TxtProc", "escrit")
        ' The search lists matches with a "> " prefix; the combo then takes the profession's name
        ' without it.
        Assert.Equal({"> Empregado de escritório"}, d.Value("lstProfissao").Items)
        d.Click("lstProfissao", twice:=True)
        Assert.Equal("Empregado de escritório", d.Value("CmbProfissao").Text)
        For Each c In {"CmbFormacaoAcademica|Ensino secundário", "CmbSituacaoEmprego|Desempregado", "CmbComputador|Sim", "CmbContratoMinisterio|Prestação de serviços"}
            ' Each pair is split at "|" into the combo's name and the value chosen.
            d.SetValue(c.Split("|"c)(0), c.Split("|"c)(1))
        Next
        d.SetValue("txtObservacoes", "Obs " & t)
        ' Text that is no number in the grade and zone fields is saved as 0.
        d.SetValue("txtGrau", "2º")
        d.SetValue("TxtZonaTransporteEscolar", "A")
        e = d.Click("BtGravar")
        Assert.Empty(e.Errors)
        Assert.True(e.Dialog Is Nothing, String.Join(" | ", e.Messages))

        Dim ee = d.Query(R, "SELECT e.Nome, e.Tipo, e.Fk_Profissao, e.Fk_Freguesia, m.TemComputador, m.Fk_ContratoME, m.Observacoes FROM M_Matricula m JOIN EncarregadoEducacao e ON e.Pk_EncarregadoEducacao = m.EncarregadoEducacao WHERE m.Fk_Aluno = @p0", rui.Id).Rows(0)
        ' Every column is read with CStr so the mixed column types can be compared as text.
        Assert.Equal({"Mãe " & t, "2", "2", "110601", "True", "3", "Obs " & t}, ee.ItemArray.Select(Function(x) CStr(x)))
        ' COALESCE turns a null zone into 0, so a zone saved as null or as 0 both read "0".
        Assert.Equal({"0", "0"}, d.Query(R, "SELECT Grau_Patrocinio, COALESCE(Zona, 0) FROM M_Matricula WHERE Fk_Aluno = @p0", rui.Id).Rows(0).ItemArray.Select(Function(x) CStr(x)))
    End Sub

    <Fact>
    Public Sub Turnos_AlunosDistribuidosPelosTurnos()
        Dim turma = Me.Turma("Inglês " & t, "10S" & t)
        d.SelectTab("tabCurriculo")
        d.SetCell("DGSeleccaoDisciplinaAdicionarProfessor", 0, "dgtTurnos", "2")
        Dim turnos = "SELECT t.Pk_OfertaTurno FROM OfertaTurno t JOIN OfertaCurricular o ON o.Pk_OfertaCurricular = t.Fk_OfertaCurricular WHERE o.Fk_Turma = @p0 AND t.Numero = @p1"
        ' The keys of shift 1 and shift 2 for this class, found by shift number.
        Dim turno1 = Um(turnos, turma, 1), turno2 = Um(turnos, turma, 2)
        Dim linhas As New List(Of Integer)
        For Each nome In {"Ana " & t, "Rui " & t}
            ' Each student is enrolled directly into shift 1 with order numbers 1 and 2; the key
            ' of each student's first enrolment line is kept.
            linhas.Add(Dados.Matricula(d, Aluno(nome).Id, linhas.Count + 1, Nothing, {CInt(turno1)}, 6).Linhas(0))
        Next
        Escolhe("10S" & t)
        d.SelectTab("tabTurnos")

        ' Selecting the discipline lists its students in the other grid.
        d.ClickCell("DGSeleccaoDisciplinaTurnos", 0, "0")
        Assert.Equal({"Ana " & t, "Rui " & t}, d.Grid("DGSeleccaoAlunoTurnos").Rows.Select(Function(r) r(1)))
        ' The discipline has only two shifts, so shift 3 is refused.
        Diz(d.SetCell("DGSeleccaoAlunoTurnos", 1, "dgtTurnoAluno", "3"), "Turno Inválido")
        d.SetCell("DGSeleccaoAlunoTurnos", 1, "dgtTurnoAluno", "2")
        Assert.Empty(d.Click("EscolhaAlunosTurnoNew1.BtGravar").Errors)
        Assert.Equal({"1", "2"}, d.Grid("DGSeleccaoAlunoTurnos").Rows.Select(Function(r) r(2)))
        Assert.Equal(turno1, Um("SELECT Fk_OfertaTurno FROM M_LinhaMatricula WHERE Pk_LinhaMatricula = @p0", linhas(0)))
        ' After saving, only the second student's line moves to shift 2.
        Assert.Equal(turno2, Um("SELECT Fk_OfertaTurno FROM M_LinhaMatricula WHERE Pk_LinhaMatricula = @p0", linhas(1)))
    End Sub

    <Fact>
    Public Sub Tempos_OsTemposLectivosDoAno()
        Abre("LblTurmas")
        d.SelectTab("tabTempos")
        ' The active year's periods that have start and end hours.
        Dim tempos = d.Query(R, "SELECT t.Pk_AnoLectivoTempoLectivo, t.Tempo FROM AnoLectivoTempoLectivo t JOIN AnoLectivo a ON a.Pk_AnoLectivo = t.Fk_AnoLectivo " &
                             "WHERE a.Fk_Escola = 1 AND a.Activo = 1 AND t.HoraInicio <> '' AND t.HoraTermo <> ''").Rows.Cast(Of Data.DataRow)().Select(Function(r) CStr(r(0)) & "|" & CStr(r(1)))
        Assert.NotEmpty(tempos)
        ' Both sides are sorted before comparing, so only the set of pairs matters. Each grid row
        ' is joined with "|", so the grid must show exactly the key and the period, in that order.
        Assert.Equal(tempos.OrderBy(Function(x) x), d.Grid("DGTempos").Rows.Select(Function(r) String.Join("|", r)).OrderBy(Function(x) x))
    End Sub
#End Region
End Class
