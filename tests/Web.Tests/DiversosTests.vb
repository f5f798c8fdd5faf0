Imports Xunit

''' <summary>Área Administrativa › E.Recuperação and Diversos, driven as the administrator does, on rows each test makes.</summary>
<Collection("Programa")>
Public Class DiversosTests
    ''' <summary>
    ''' Connection name handed to the Driver's Sql and Query for the school's main database; it
    ''' holds the same text as Dados.REC, and the tests also use Dados.IDENT, "IdentCnnStr",
    ''' "ConexaoUtilizadores" and "ImagensCnnStr" for the other databases.
    ''' </summary>
    Private Const REC As String = "RecorrenteCnnStr"
    ''' <summary>
    ''' Comes from the ProgramaFixture. Every test of the "Programa" collection therefore drives the
    ''' same Driver, which is why each test starts by logging on again through Abre.
    ''' </summary>
    Private ReadOnly d As Driver
    ''' <summary>A name no other run or test uses.</summary>
    Private ReadOnly u As String = "T" & Now.ToString("HHmmssfff")
    ''' <summary>A student's process number no other run or test uses (the program finds students by it): above those in use, the next one free as well.</summary>
    Private ReadOnly proc As Integer

    ''' <summary>
    ''' xUnit builds a new instance for each test, so the name u and the process number proc are
    ''' worked out again for every test.
    ''' </summary>
    Public Sub New(f As ProgramaFixture)
        d = f.Driver
        ' Takes one above the largest process number in Ident. On an empty table COALESCE gives
        ' 900000, so proc is 900001. ConvocatoriaDaProvaOralPorEmail also uses proc + 1, which is
        ' free as well because proc is the largest plus one.
        proc = CInt(d.Query(Dados.IDENT, "SELECT COALESCE(MAX(NumeroProcesso), 900000) + 1 FROM I_IdentAluno").Rows(0)(0))
    End Sub

    ''' <summary>Logs on as admin and opens an Área Administrativa menu label (and a tab of it).</summary>
    Private Sub Abre(menu As String, Optional tab As String = Nothing)
        ' Logs on on every call, so a test can call Abre a second time
        ' (ObservacoesGuardadasERecarregadas, ConfiguracoesGuardadas) to reload the screen from
        ' the database.
        Dim l = d.LogOn("admin", "admin")
        ' The failure text joins the logon's messages and errors, so a refused logon shows why.
        Assert.True(l.LoggedOn, String.Join(vbLf, l.Messages.Concat(l.Errors)))
        d.Click("LblAreaAdministrativa")
        ' The result of the last step is kept in e, so Ok checks the step that actually ran last:
        ' the click, the OK answer or the tab selection.
        Dim e = d.Click(menu)
        ' When no recovery season exists for the year, the program shows this notice on opening
        ' the menu. Answering OK lets the tests go on; it does not create a season.
        If e.Messages.Contains("Não criou uma época para este ano.") Then e = d.Answer("OK")
        ' The tab is selected only after the notice has been answered, so the tab click is not
        ' blocked by the message.
        If tab IsNot Nothing Then e = d.SelectTab(tab)
        Ok(e)
    End Sub

    ''' <summary>No exception in the step (the host would show it as an error message).</summary>
    Private Shared Function Ok(e As Ecra) As Ecra
        ' Only Errors is checked; ordinary Messages such as confirmations pass. The failure text
        ' lists the errors one per line.
        Assert.True(e.Errors.Count = 0, String.Join(vbLf, e.Errors))
        Return e
    End Function

    ''' <summary>
    ''' Finds the column's position by name, then gives the index of the first row whose cell in
    ''' that column equals texto exactly. It gives -1 when no row matches, and tests assert on that
    ''' -1 to prove a row was removed.
    ''' </summary>
    Private Function Linha(g As Grelha, coluna As String, texto As String) As Integer
        Return g.Rows.FindIndex(Function(r) r(g.Columns.IndexOf(coluna)) = texto)
    End Function

    ''' <summary>Clicks (twice) cell celula (else coluna) of grid's row whose column coluna shows texto.</summary>
    Private Function Clica(grid As String, coluna As String, texto As String, Optional celula As String = Nothing, Optional twice As Boolean = False) As Ecra
        ' If(celula, coluna) clicks the matching cell itself unless another column is named. For
        ' example, Clica("DGListaDocentes", "dgtNomeDocente", name, "dgtEdit") finds the row by
        ' name and clicks its edit cell.
        Return d.ClickCell(grid, Linha(d.Grid(grid), coluna, texto), If(celula, coluna), twice)
    End Function

    ''' <summary>The step showed a message holding texto; answered OK.</summary>
    Private Sub Avisa(e As Ecra, texto As String)
        ' Matches a substring of any message, so texts with variable parts (counts, titles) still
        ' pass. The failure text lists what was shown instead.
        Assert.True(e.Messages.Any(Function(m) m.Contains(texto)), texto & " not in " & String.Join(" | ", e.Messages))
        ' The message is answered only after the assertion, so a failed assertion leaves the
        ' message open.
        d.Answer("OK")
    End Sub

    ''' <summary>Clicks botao and answers its question Sim, without errors.</summary>
    Private Function Confirma(botao As String) As Ecra
        ' The click's own result (the question) is not checked; only the screen after "Sim" is
        ' passed to Ok.
        d.Click(botao)
        Return Ok(d.Answer("Sim"))
    End Function

    ''' <summary>A discipline of this test ("Disc " and its unique name); gives its key.</summary>
    Private Function Disciplina() As Integer
        ' Each call inserts a new row named "Disc " & u, so a test that needs one discipline calls
        ' it once and keeps the key. The name is what later steps search grids and exam labels by.
        Return d.Sql(REC, "INSERT INTO C_Disciplina (NomeExtenso) VALUES (@p0)", "Disc " & u)
    End Function

    ''' <summary>E.Recuperação › Avaliação with the exam shown as modulo (its discipline and module) picked.</summary>
    Private Sub Exames(modulo As String)
        ' The grid row is found by the module label shown in dgtNomeModulo, which tests build as
        ' "Disc " & u & " - " followed by the module number.
        Abre("lblExameRecup", "tabAvaliacao")
        Clica("DGExames", "dgtNomeModulo", modulo)
    End Sub

    Private Function Um(base As String, sql As String, ParamArray v() As Object) As Object
        ' The parameters are passed on as the array they arrived in, so @p0, @p1… match v in
        ' order.
        Dim t = d.Query(base, sql, v)
        ' Gives Nothing when there is no row, but DBNull.Value when the first cell is NULL.
        ' LogotipoCarregadoEApagado relies on that difference to tell "row with empty column" from
        ' "no row".
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0)(0))
    End Function

    ''' <summary>A student (Ident) enrolled in a class of its own (Recorrente) of the school year; gives the enrolment's key.</summary>
    Private Function Matricula(aluno As Integer, ano As Integer, Optional fkAno As Integer = 0, Optional matriz As Integer = 0) As Integer
        ' Makes a class named u in the given school year and year (0 when not given), offers
        ' matrix matriz to it with no teacher, and keeps only the shift key.
        Dim turno = Dados.Oferta(d, Dados.NovaTurma(d, u, ano, fkAno), matriz).Turno
        ' Number 1 of the class, no guardian, and one line in that shift with situation 1. Only
        ' the enrolment key is given back.
        Return Dados.Matricula(d, aluno, 1, Nothing, {turno}, 1).Id
    End Function

    ''' <summary>The first cell of sql once the program has written it (a file dialog's FileOk runs after its step).</summary>
    Private Function Escrito(base As String, sql As String, ParamArray v() As Object) As Object
        ' Up to 40 tries, 100 ms apart, which is about four seconds of waiting plus the time of
        ' each screen request.
        For k = 1 To 40
            Dim r = Um(base, sql, v)
            ' A NULL cell counts as not written yet, so a row that exists but whose column is
            ' still empty keeps the loop going.
            If r IsNot Nothing AndAlso Not IsDBNull(r) Then Return r
            ' Asks the Driver for the screen between tries, so the step that writes the value,
            ' which runs after the dialog's step, gets its turn.
            d.Screen()
            Threading.Thread.Sleep(100)
        Next
        ' After 40 empty tries the caller gets Nothing, and its CLng or CInt then fails the test.
        Return Nothing
    End Function

    ''' <summary>The rows of the last downloaded .xls (its first sheet), each as its cells' texts.</summary>
    Private Function Folha(nome As String) As List(Of String())
        ' Checks the download's name first, so a stale file from another test with a different
        ' name is never read.
        Assert.Equal(nome, d.LastDownload().Name)
        ' Downloads are read from a "Downloads" folder that sits beside the test binaries' folder.
        Using f = IO.File.OpenRead(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "Downloads", nome))
            Dim s = New NPOI.HSSF.UserModel.HSSFWorkbook(f).GetSheetAt(0)
            ' Reads rows 0 to LastRowNum of the first sheet. Each cell is read as text, so a test
            ' compares numbers by their shown strings (as at 808) or parses them (as at 888).
            Return Enumerable.Range(0, s.LastRowNum + 1).Select(Function(i) s.GetRow(i).Cells.Select(Function(c) c.StringCellValue).ToArray()).ToList()
        End Using
    End Function

    <Fact>
    Public Sub EpocasAdicionarAtivarBloquearApagar()
        ' Opens E.Recuperação with no tab, which lands on the season registration screen that is
        ' checked at 349.
        Abre("lblExameRecup")
        d.Click("btConfigEpoca")
        d.Click("btAddEpoca")
        d.SetValue("txtNomeEpoca", u)
        Assert.Empty(d.Click("btSave").Errors)
        Dim g = d.Grid("DGEpocas")
        Dim i = Linha(g, "dgtNomeEpoca", u)
        Assert.True(i >= 0)
        ' The season is stored with year 2026; the rows of Dados and EpocaAtiva treat that as the
        ' active school year.
        Assert.Equal(2026, CInt(Um(REC, "SELECT Ano FROM EpocaRecuperacao WHERE NomeEpoca = @p0", u)))

        d.Click("btAddEpoca")
        d.SetValue("txtNomeEpoca", u)
        ' A second season with the same name is refused with a message, and no second row is
        ' checked for in the database.
        Avisa(d.Click("btSave"), "Já existe uma época com este nome.")

        ' Ticking the active and locked cells in the grid saves them at once, as the query right
        ' after shows without any save button.
        Ok(d.SetCell("DGEpocas", i, "dgtAtivo", "True"))
        Ok(d.SetCell("DGEpocas", i, "ckbBloq", "True"))
        Dim r = d.Query(REC, "SELECT Activo, Bloqueado FROM EpocaRecuperacao WHERE NomeEpoca = @p0", u).Rows(0)
        Assert.True(CBool(r(0)) AndAlso CBool(r(1)))
        ' Closed, the screen works on the active season, locked: registrations can't be saved.
        Ok(d.CloseForm())
        ' The season combo marks the locked, active season as "(Bloqueada) (Ativa)" after its
        ' name.
        Assert.Contains(u & " (Bloqueada) (Ativa)", d.Value("cmbEpoca").Items)
        Assert.False(d.Value("MenuEpocaRecuperacaoInscricao1.btGuardar").Enabled)

        d.Click("btConfigEpoca")
        Clica("DGEpocas", "dgtNomeEpoca", u)
        ' Clica selects the season's row first, so btApagar deletes that one. The row must then be
        ' gone from both the grid and the table.
        Confirma("btApagar")
        Assert.Equal(-1, Linha(d.Grid("DGEpocas"), "dgtNomeEpoca", u))
        Assert.Null(Um(REC, "SELECT Pk_EpocaRecuperacao FROM EpocaRecuperacao WHERE NomeEpoca = @p0", u))
        d.Sair()
    End Sub

    <Fact>
    Public Sub ObservacoesGuardadasERecarregadas()
        Abre("lblDiversos", "TabObs")
        d.Click("btAdicionar")
        ' The new row is the last one, so its index is the row count minus one after btAdicionar.
        Dim i = d.Grid("DG").Rows.Count - 1
        d.SetCell("DG", i, "dgtDesignacao", u)
        d.SetCell("DG", i, "dgtDescricao", "Texto " & u)
        d.SetCell("DG", i, "ckbAtivo", "True")
        Ok(d.Click("btGuardar"))
        ' The observations are stored as one serialized model under the fixed key
        ' OBSERVACOES_PARA_IMPRESSOS, so the test looks for its text anywhere in that single
        ' value.
        Dim json = CStr(Um(REC, "SELECT Model FROM _NewModelPersistence WHERE Pk_NewModelPersistence = 'OBSERVACOES_PARA_IMPRESSOS'"))
        Assert.Contains("Texto " & u, json)

        ' Abre logs on again and reopens the tab, so the grid is filled from the saved model
        ' rather than from what is still on screen.
        Abre("lblDiversos", "TabObs")
        Dim g = d.Grid("MenuObservacoes.DG")
        i = Linha(g, "dgtDesignacao", u)
        ' On failure, prints every row as comma-joined cells, separated by semicolons.
        Assert.True(i >= 0, String.Join(";", g.Rows.Select(Function(x) String.Join(",", x))))
        Assert.Equal("Texto " & u, g.Cell(i, "dgtDescricao"))
        d.ClickCell("DG", i, "dgtApagar")
        d.Answer("Sim")
        ' The row leaves the grid as soon as "Sim" is answered, but the model only changes after
        ' btGuardar, which 381 checks.
        Assert.Equal(-1, Linha(d.Grid("DG"), "dgtDesignacao", u))
        Ok(d.Click("btGuardar"))
        Assert.DoesNotContain(u, CStr(Um(REC, "SELECT Model FROM _NewModelPersistence WHERE Pk_NewModelPersistence = 'OBSERVACOES_PARA_IMPRESSOS'")))
    End Sub

    <Fact>
    Public Sub DestaquesEditadosSaoMostradosNoLogin()
        Abre("lblDiversos", "TabDestaques")
        d.SetValue("txtTitulo1", "Aviso " & u)
        d.SetValue("txtTexto1", "Reunião geral")
        d.SetValue("ckbAtivo1", "True")
        Ok(d.Click("btGravar"))
        ' Logs on with a wrong password on purpose; the test needs the logon screen and its
        ' highlights panel, not a session.
        d.LogOn("admin", "errada")
        Assert.Contains("Aviso " & u, d.Value("lblDestaques").Text)
    End Sub

    <Fact>
    Public Sub FaturacaoEscondidaSemServicoDeFaturacao()
        Abre("lblDiversos")
        Dim tabs = d.Value("TabDiversos").Items
        Assert.DoesNotContain("Faturação", tabs)
        Assert.Contains("Observações", tabs)
    End Sub

    <Fact>
    Public Sub GamasDeIPAdicionarValidarApagar()
        ' A range prefix unlikely to clash between runs. For example, at second 7 and millisecond
        ' 612 it is "10.8.113" (7+1, then 612 mod 250 + 1). The second part runs from 1 to 60 and
        ' the third from 1 to 250.
        Dim parte = "10." & (Now.Second + 1) & "." & (Now.Millisecond Mod 250 + 1)
        Abre("lblDiversos", "TabConfiguracoes")
        d.Click("btGamaIPs")
        d.Click("btNovo")
        d.SetValue("msktxtEndereco", parte & ".50")
        ' An end of 20 is below the start of 50 in the last part, which the program refuses; 60 is
        ' then accepted.
        d.SetValue("msktxtAte", "20")
        Avisa(d.Click("btGravar"), "O intervalo de IP não é válido.")
        d.SetValue("msktxtAte", "60")
        Ok(d.Click("btGravar"))
        Dim i = Linha(d.Grid("DGGamaIP"), "dgtEndercoIP", parte & ".50")
        Assert.True(i >= 0)
        ' The table keeps the first three parts as one text column and the end of the last part
        ' apart, so the range is found by the prefix.
        Assert.Equal("60", CStr(Um(REC, "SELECT IPParte_Iv_Fim FROM GamaIP WHERE IPParte_I_Ii_Iii = @p0", parte)))

        ' The row is clicked to select it before deleting; Confirma then answers the question with
        ' "Sim".
        d.ClickCell("DGGamaIP", i, "dgtEndercoIP")
        Confirma("btApagar")
        Assert.Null(Um(REC, "SELECT Pk_GamaIP FROM GamaIP WHERE IPParte_I_Ii_Iii = @p0", parte))
    End Sub

    <Fact>
    Public Sub UtilizadoresCriarEditarApagarELimpar()
        Const UTIL As String = "ConexaoUtilizadores"
        Abre("lblDiversos", "TabUtilizadores")
        d.Click("btAdicionar")
        d.SetValue("txtNomeUtilizador", "Ana " & u)
        d.SetValue("txtLogin", u)
        d.SetValue("txtEmail", u & "@example.org")
        d.SetValue("txtPassword", "abc")
        d.SetValue("txtPassword1", "abc")
        Dim e = d.Click("btGravar")
        ' A three-letter password is refused with this message.
        Assert.Contains(e.Messages, Function(m) m.Contains("A password deve ter pelo menos 7 caracteres."))
        ' CloseForm dismisses the refusal so the password boxes can be typed again.
        d.CloseForm()
        d.SetValue("txtPassword", "segura#123")
        d.SetValue("txtPassword1", "segura#123")
        Dim gr = Ok(d.Click("btGravar"))
        ' A dialog still open would mean the save was refused; its messages are shown in that
        ' case.
        Assert.True(gr.Dialog Is Nothing, String.Join(";", gr.Messages))
        ' The password is compared as typed with the stored value.
        Assert.Equal("segura#123", CStr(Um(UTIL, "SELECT Password FROM Utilizador WHERE Login = @p0", u)))

        Assert.True(Linha(d.Grid("DGUtilizadores"), "dgtNomeUtilizador", "Ana " & u) >= 0)
        ' A double click on the name opens the user for editing. Only the e-mail changes, and the
        ' row is still found by its login.
        Clica("DGUtilizadores", "dgtNomeUtilizador", "Ana " & u, twice:=True)
        d.SetValue("txtEmail", "novo" & u & "@example.org")
        Ok(d.Click("btGravar"))
        Assert.Equal("novo" & u & "@example.org", CStr(Um(UTIL, "SELECT Email FROM Utilizador WHERE Login = @p0", u)))

        Clica("DGUtilizadores", "dgtNomeUtilizador", "Ana " & u)
        Confirma("btnRemover")
        Assert.Null(Um(UTIL, "SELECT PK_Utilizador FROM Utilizador WHERE Login = @p0", u))

        ' A user inserted with no profile or name rows. The orphan clean-up must remove it and
        ' must keep the administrator, which 455 checks.
        d.Sql(UTIL, "INSERT INTO Utilizador (Login, Password) VALUES (@p0, 'x')", "orfao" & u)
        Confirma("lblDelOrphanUsers")
        Assert.Null(Um(UTIL, "SELECT PK_Utilizador FROM Utilizador WHERE Login = @p0", "orfao" & u))
        Assert.NotNull(Um(UTIL, "SELECT PK_Utilizador FROM Utilizador WHERE Login = 'admin'"))
    End Sub

    <Fact>
    Public Sub AcessosListaEntradasSemSaida()
        ' An entry with no exit time for user 1, marked by the IP field u. The grid shows its exit
        ' as "--", and user 1's name is read as "Administrador".
        d.Sql(REC, "INSERT INTO ControloAcesso (DataEntrada, EnderecoIP, Fk_Utilizador, TipoUtilizador) VALUES (NOW(), @p0, 1, 'Supervisor')", u)
        ' With a teacher's entry listed too, the administrator, who is no teacher, keeps the name of the names table.
        Dim prof = Dados.Utilizador(d, "prof" & u, "x", "Prof " & u, Dados.Professor(d, "Prof " & u))
        ' A second entry for a teacher's user, with IP "p" & u, is expected to show the teacher's
        ' name from the names table.
        d.Sql(REC, "INSERT INTO ControloAcesso (DataEntrada, EnderecoIP, Fk_Utilizador, TipoUtilizador) VALUES (NOW(), @p0, @p1, 'Docente')", "p" & u, prof)
        Abre("lblDiversos", "TabControloAcessos")
        Dim g = d.Grid("DGAcessos")
        Dim i = Linha(g, "dgtIP", u)
        Assert.True(i >= 0)
        Assert.Equal("--", g.Cell(i, "dgtSaida"))
        Assert.Equal("Supervisor", g.Cell(i, "dgtTipo"))
        Assert.Equal("Administrador", g.Cell(i, "dgtUtilizador"))
        Assert.Equal("Prof " & u, g.Cell(Linha(g, "dgtIP", "p" & u), "dgtUtilizador"))
    End Sub

    <Fact>
    Public Sub AnoLectivoDatasCriarTemposEAtivarLocalmente()
        ' A class of 2026 in year 14 exists, so opening Turmas is expected to leave a class other
        ' than 0 in the session for the reports.
        Dados.NovaTurma(d, "A" & u, 2026, 14)
        Abre("LblTurmas")
        Assert.NotEqual("0", d.Screen().Session("current_Session_Reporting_FK_Turma"))
        Ok(d.Click("lblDiversos"))
        Ok(d.SelectTab("TabAnoLectivo"))
        ' 31 February is refused as a start date with a message; 14-09-2026 is then saved for the
        ' row of 2026 and school 1.
        d.SetValue("mktxtDataInicioPrimeiroPeriodo", "31-02-2026")
        Avisa(d.Click("MenuAnoLectivo1.btGravar"), "Data de Inicio do 1º Periodo inválida.")
        d.SetValue("mktxtDataInicioPrimeiroPeriodo", "14-09-2026")
        Avisa(Ok(d.Click("MenuAnoLectivo1.btGravar")), "Dados alterados com sucesso.")
        Assert.Equal(New Date(2026, 9, 14), CDate(Um(REC, "SELECT P1DataInicio FROM AnoLectivo WHERE Ano = 2026 AND Fk_Escola = 1")))

        d.Click("MenuAnoLectivo1.btNovo")
        ' The new school year is one past the largest of school 1, and the dialog's text must
        ' start with that year and a slash.
        Dim novo = CInt(Um(REC, "SELECT MAX(Ano) FROM AnoLectivo WHERE Fk_Escola = 1")) + 1
        Assert.StartsWith(novo & "/", d.Value("AnoLectivoNovo").Text)
        Confirma("btSim")
        Dim pk = CInt(Um(REC, "SELECT Pk_AnoLectivo FROM AnoLectivo WHERE Ano = @p0", novo))
        ' Creating the year also creates its lesson times, with the first one starting at 08:20.
        Assert.Equal("08:20", CStr(Um(REC, "SELECT HoraInicio FROM AnoLectivoTempoLectivo WHERE Fk_AnoLectivo = @p0 AND Tempo = 1", pk)))

        ' Picks the new year in the combo by its leading number, so the grid then lists that
        ' year's lesson times.
        d.SetValue("cmbAnoLectivo", d.Value("cmbAnoLectivo").Items.First(Function(x) x.StartsWith(CStr(novo))))
        d.ClickCell("DGAnoLectivo", 0, "dgtInicio", twice:=True)
        d.SetValue("msktxtHoraInicioTempo", "08:30")
        Ok(d.Click("btGravar"))
        Assert.Equal("08:30", CStr(Um(REC, "SELECT HoraInicio FROM AnoLectivoTempoLectivo WHERE Fk_AnoLectivo = @p0 AND Tempo = 1", pk)))

        ' Activating asks two questions, both answered "Sim"; the session from the second answer
        ' holds the activated year.
        d.Click("btActivar")
        d.Answer("Sim")
        Dim a = Ok(d.Answer("Sim"))
        Assert.Equal(CStr(novo), a.Session("current_Session_AnoLectivoInteiro"))
        ' The table still shows the new year as not active: the activation is held in the session
        ' only.
        Assert.Equal(0, CInt(Um(REC, "SELECT Activo FROM AnoLectivo WHERE Pk_AnoLectivo = @p0", pk)))
        ' The new year has no classes: Turmas leaves none of the year before to the reports.
        d.Click("LblAreaAdministrativa")
        ' Turmas again, now in a year with no classes, must put 0 in the session's report class.
        Assert.Equal("0", Ok(d.Click("LblTurmas")).Session("current_Session_Reporting_FK_Turma"))
    End Sub

    <Fact>
    Public Sub ExportacaoParaCartoesJPM()
        ' The student gets the process number proc, which the export line at 520 is matched by.
        Dim aluno = Dados.Aluno(d, "Rui " & u, processo:=proc).Id
        Matricula(aluno, 2026)
        Abre("lblDiversos", "tabAuxilios")
        Ok(d.Click("btExpJPM"))
        Dim f = d.LastDownload()
        Assert.Equal("Alunos.txt", f.Name)
        ' Lines are split on CRLF or LF with empty entries dropped, so a trailing newline does not
        ' count as a line.
        Dim linhas = f.Text.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal("NumeroProcesso;Nome", linhas(0))
        Assert.Contains(proc & ";Rui " & u, linhas)
    End Sub

    <Fact>
    Public Sub AuxiliosLimparHabilitacoesECriarEEs()
        ' A discipline line pointing to qualification -1, which belongs to no record. Button1
        ' removes such lines.
        Dim orfa = d.Sql(REC, "INSERT INTO HabilitacoesRecorrenteDisciplina (Fk_HabilitacoesRecorrente, NomeDisciplina) VALUES (-1, @p0)", u)
        ' A school year from 2100 to 2159, away from the 2026 rows of other tests, so creating
        ' guardians for that year reaches this test's enrolment.
        Dim ano = 2100 + Now.Second
        Dim aluno = Dados.Aluno(d, "Eva " & u, u & "@example.org", proc).Id
        Dim mat = Matricula(aluno, ano)
        Abre("lblDiversos", "tabAuxilios")
        Ok(d.Click("Button1"))
        Assert.Null(Um(REC, "SELECT Pk_HabilitacoesRecorrenteDisciplinas FROM HabilitacoesRecorrenteDisciplina WHERE Pk_HabilitacoesRecorrenteDisciplinas = @p0", orfa))

        d.SetValue("txtAno", "dois mil")
        ' A year typed in words is refused before anything is created.
        Avisa(d.Click("Button2"), "Ano inválido.")
        d.SetValue("txtAno", CStr(ano))
        d.SetValue("cmbTipo", "Proprio")
        ' With type "Proprio" the guardian made for the enrolment takes the student's own name,
        ' which 539 checks through the enrolment's guardian key.
        Assert.Contains("Encarregados de educação criados com sucesso.", Ok(d.Click("Button2")).Messages)
        Dim ee = CInt(Um(REC, "SELECT EncarregadoEducacao FROM M_Matricula WHERE Pk_Matricula = @p0", mat))
        Assert.Equal("Eva " & u, CStr(Um(REC, "SELECT Nome FROM D_EncarregadoEducacao WHERE Pk_EncarregadoEducacao = @p0", ee)))
    End Sub
    ''' <summary>A valid NIF (its check digit) that no other test uses.</summary>
    Private Shared Function NovoNIF() As String
        ' Eight digits: "2" and the time as HHmmssf. For example, 13:04:56.1 gives "21304561".
        Dim b = "2" & Now.ToString("HHmmssf")
        ' Asc minus 48 turns each digit character into its value; the weights run from 9 down to
        ' 2. For "21304561": 18+8+21+0+20+20+18+2 = 107.
        Dim soma = Enumerable.Range(0, 8).Sum(Function(i) (Asc(b(i)) - 48) * (9 - i))
        ' A remainder of 0 or 1 gives check digit 0, else 11 minus the remainder. For 107, the
        ' remainder is 8, so the NIF is "213045613". By the same rule "123456780" (sum 156,
        ' remainder 2) would need 9, so 556 expects it refused.
        Return b & If(soma Mod 11 < 2, 0, 11 - soma Mod 11)
    End Function

    <Fact>
    Public Sub DocentesAdicionarEditarApagar()
        Const IDENT As String = "IdentCnnStr"
        Abre("lblDiversos", "TabDocentes")
        d.Click("MenuDocentes1.btNovo")
        d.SetValue("txtNome", "Prof " & u)
        ' The identity card field takes u, so it differs between runs.
        d.SetValue("txtCC", u)
        d.SetValue("txtNIF", "123456780")
        Avisa(d.Click("btGuardar"), "NIF inválido")
        d.SetValue("txtNIF", NovoNIF())
        Ok(d.Click("btGuardar"))
        ' The teacher's key is read by name, so later checks do not depend on the grid's row
        ' order.
        Dim pk = CInt(Um(IDENT, "SELECT Pk_Professor FROM D_Professor WHERE Nome = @p0", "Prof " & u))

        Clica("DGListaDocentes", "dgtNomeDocente", "Prof " & u, "dgtEdit")
        d.SetValue("txtReduzido", "P" & u)
        Ok(d.Click("btGuardar"))
        Assert.Equal("P" & u, CStr(Um(IDENT, "SELECT NomeReduzido FROM D_Professor WHERE Pk_Professor = @p0", pk)))

        Clica("DGListaDocentes", "dgtNomeDocente", "Prof " & u, "dgtDelete")
        Ok(d.Answer("Sim"))
        ' Deleting only sets Apagado; the row stays, while the grid stops listing the teacher.
        Assert.True(CBool(Um(IDENT, "SELECT Apagado FROM D_Professor WHERE Pk_Professor = @p0", pk)))
        Assert.Equal(-1, Linha(d.Grid("DGListaDocentes"), "dgtNomeDocente", "Prof " & u))
    End Sub
    <Fact>
    Public Sub DocentesImportadosComUtilizador()
        Dim nif = NovoNIF()
        ' A teacher in Ident not yet in the school's P_Professor table, with a new NIF, so
        ' importing has at least this one to bring over.
        d.Sql("IdentCnnStr", "INSERT INTO D_Professor (Nome, NumeroContribuinte, NumID, Email, Fk_Escola, Apagado) VALUES (@p0, @p1, @p2, @p3, 1, 0)", "Imp " & u, nif, "BI" & u, u & "@example.org")
        Abre("lblDiversos", "TabDocentes")
        Assert.True(d.Value("MenuDocentes1.btImportar").Visible)
        d.Click("MenuDocentes1.btImportar")
        Dim e = Ok(d.Click("JImportarDocente.btImportar"))
        ' Exactly one message, ending with the count of imported teachers; the count itself is not
        ' checked.
        Assert.True(e.Messages.Count = 1 AndAlso e.Messages(0).EndsWith(" docente(s) importado(s)."), String.Join(vbLf, e.Messages))
        d.Answer("OK")
        Dim pk = Um(REC, "SELECT PK_Professor FROM P_Professor WHERE NumeroContribuinte = @p0 AND Nome = @p1", nif, "Imp " & u)
        Dim r = d.Query(REC, "SELECT Login, Password, Email FROM RM_Utilizador WHERE FK_Professor = @p0", pk).Rows(0)
        ' The imported teacher's user takes NumID as login, the NIF as password and the teacher's
        ' e-mail.
        Assert.Equal({"BI" & u, nif, u & "@example.org"}, r.ItemArray.Select(Function(x) CStr(x)))
    End Sub

    <Fact>
    Public Sub AulasConjuntasGrupoDeDuasTurmas()
        Dim prof = Dados.Professor(d, "Conj " & u)
        Dim curso = d.Sql(REC, "INSERT INTO C_Curso (Nome, Fk_Escola) VALUES (@p0, 1)", "Curso " & u)
        ' The discipline key from Disciplina() goes straight into the matrix, and the same matrix
        ' is offered to both classes below.
        Dim matriz = d.Sql(REC, "INSERT INTO C_MatrizCurricular (Fk_Curso, Fk_Disciplina, Fk_ComponenteFormacao, Fk_GrupoOpcaoDisciplinar) VALUES (@p0, @p1, 0, 0)", curso, Disciplina())
        Dim pts As New List(Of Integer)
        For Each t In {"A", "B"}
            ' Classes u & "A" and u & "B" of 2026, each with a shift of that matrix taught by
            ' prof. The ProfessorTurno keys identify the two rows of the joint-lessons grid.
            pts.Add(Dados.Oferta(d, Dados.NovaTurma(d, u & t, 2026, 14), matriz, prof).ProfessorTurno)
        Next
        Abre("lblDiversos", "TabDocentes")
        Ok(Clica("DGListaDocentes", "dgtNomeDocente", "Conj " & u, "dgtC"))
        ' The teacher has two shifts, so the joint-lessons grid lists two rows.
        Assert.Equal(2, d.Grid("DGVAulasConjuntas").Rows.Count)
        d.SetCell("DGVAulasConjuntas", 0, "txtGrupoColumn", "1")
        ' A group with a single row is refused; a group needs at least two.
        Avisa(d.Click("JAulasConjuntas.btGravar"), "Tem que ter no mínimo 2 disciplinas por grupo.")
        d.SetCell("DGVAulasConjuntas", 1, "txtGrupoColumn", "1")
        ' The second class's offer belongs to another school.
        Const escola = "UPDATE M_OfertaCurricular SET Fk_Escola = @p1 WHERE Pk_OfertaCurricular = (SELECT Fk_OfertaCurricular FROM M_OfertaTurno WHERE Pk_OfertaTurno = (SELECT Fk_OfertaTurno FROM ProfessorTurno WHERE Pk_ProfessorTurno = @p0))"
        ' Moving the second offer to school 2 must make the save fail, because a group cannot mix
        ' schools. 605 moves it back to school 1 before the save that succeeds.
        d.Sql(REC, escola, pts(1), 2)
        Avisa(d.Click("JAulasConjuntas.btGravar"), "Um grupo não pode ter escolas diferentes.")
        d.Sql(REC, escola, pts(1), 1)
        Ok(d.Click("JAulasConjuntas.btGravar"))
        Dim grupos = d.Query(REC, "SELECT Grupo FROM GrupoAulasConjuntas WHERE Fk_OfertaTurnoProfessor IN (@p0, @p1)", pts(0), pts(1))
        ' Both shifts are saved in group 1.
        Assert.Equal({1, 1}, grupos.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(0))))
        ' A teacher with classes is not deleted.
        Avisa(Clica("DGListaDocentes", "dgtNomeDocente", "Conj " & u, "dgtDelete"), "Não pode apagar este docente porque tem Turmas associadas.")
        ' The refusal leaves Apagado false in Ident.
        Assert.False(CBool(Um("IdentCnnStr", "SELECT Apagado FROM D_Professor WHERE Pk_Professor = @p0", prof)))
    End Sub

    <Fact>
    Public Sub EnesExportaOsAlunosMarcados()
        ' NumeroProcesso takes @p2 (proc) and Residencia @p1; parameters go by name, not by their
        ' place in the list.
        Dim aluno = d.Sql("IdentCnnStr", "INSERT INTO I_IdentAluno (Nome, NumeroProcesso, Fk_Escola, Sexo, Nascimento, BI, ID_TipoDocIdent, Residencia) VALUES (@p0, @p2, 1, 'F', '2000-01-02', '12345678', 1, @p1)", "Ines " & u, "Rua " & u, proc)
        Dim curso = d.Sql(REC, "INSERT INTO C_Curso (Nome, Fk_SistemaEnsino, Fk_Escola) VALUES (@p0, 2, 1)", u)
        Dim matriz = d.Sql(REC, "INSERT INTO C_MatrizCurricular (Fk_Curso) VALUES (@p0)", curso)
        ' An enrolment in 2026 at year 16, with a course of teaching system 2, so the student
        ' appears in the ENES list.
        Matricula(aluno, 2026, 16, matriz)
        Abre("lblDiversos", "TabEnes")
        ' Exporting with no student ticked shows a message under the title "Gerar Ficheiro ENES".
        Avisa(d.Click("btExportar"), "Gerar Ficheiro ENES")
        Clica("DGEnes", "dgtPerfilUtilizador", "Ines " & u, "dgtCheck")
        Confirma("btExportar")
        Dim f = d.LastDownload()
        Assert.Equal("TelsaTra_ENES.zip", f.Name)
        Dim zip = New ICSharpCode.SharpZipLib.Zip.ZipFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "Downloads", f.Name))
        ' Reads a zip entry as text in the system's default encoding, so accented letters in the
        ' file decode as the program wrote them.
        Dim texto = Function(n As String) New IO.StreamReader(zip.GetInputStream(zip.GetEntry(n)), Text.Encoding.Default).ReadToEnd()
        ' Fixed-width: document (14), name (60), birth date yyyyMMdd, sex, municipality code (3), school year.
        Dim l = texto("alunos.txt").Split({vbCrLf}, StringSplitOptions.None).Single(Function(x) x.Contains("Ines " & u))
        ' Position 14 for 60 characters is the name; 74 for 9 is the birth date and sex together;
        ' 86 for 4 is the school year, after the three-character municipality code at 83.
        Assert.Equal({"Ines " & u, "20000102F", "2026"}, {l.Substring(14, 60).TrimEnd(), l.Substring(74, 9), l.Substring(86, 4)})
        ' The address goes to a second file in the same zip.
        Assert.Contains("Rua " & u, texto("alumora.txt"))
        ' Closing the zip releases the file in the Downloads folder.
        zip.Close()
    End Sub
    <Fact>
    Public Sub ConfiguracoesGuardadas()
        Abre("lblDiversos", "TabConfiguracoes")
        Dim dias = d.Value("txtDiasSumarioMaximo").Text
        ' Whichever numbering option is checked is the one unchecked at 639, which leaves neither
        ' checked and makes the save fail validation.
        Dim pauta = If(d.Value("rbtNumeroPauta_Processo").Text = "True", "rbtNumeroPauta_Processo", "rbtNumeroPauta_NumeroNaTurma")
        d.SetValue(pauta, "False")
        Avisa(d.Click("DadosConfiguracoes8.btGravar"), "Validação de Campos")
        d.SetValue(pauta, "True")
        ' The setting is shared by every test on this database, so Finally restores the old value
        ' even when an assertion fails.
        Try
            d.SetValue("txtDiasSumarioMaximo", "45")
            Ok(d.Click("DadosConfiguracoes8.btGravar"))
            Assert.Equal(45, CInt(Um(REC, "SELECT NumeroMaximoDiasParaFazerSumario FROM Configuracao WHERE Fk_Escola = 1")))
        Finally
            d.SetValue("txtDiasSumarioMaximo", dias)
            d.Click("DadosConfiguracoes8.btGravar")
        End Try
        ' After the restore, the table must hold the value read at the start.
        Assert.Equal(dias, CStr(Um(REC, "SELECT NumeroMaximoDiasParaFazerSumario FROM Configuracao WHERE Fk_Escola = 1")))

        ' Teachers may not delete absences and summaries are not mandatory: "Não" is shown checked, and the save is not refused.
        Dim flags = d.Query(REC, "SELECT ProfessorPodeApagarFaltas, SumariosObrigatoriosFaltas FROM Configuracao WHERE Fk_Escola = 1").Rows(0)
        ' Forces both flags to 0 so the "Não" options must be the checked ones; Finally puts back
        ' the values read at 653.
        d.Sql(REC, "UPDATE Configuracao SET ProfessorPodeApagarFaltas = 0, SumariosObrigatoriosFaltas = 0 WHERE Fk_Escola = 1")
        Try
            Abre("lblDiversos", "TabConfiguracoes")
            Assert.Equal({"True", "True"}, {d.Value("rbtProfessorApagaFaltas_Nao").Text, d.Value("rbtSumarioObrigatorio_Nao").Text})
            ' The save must not open a dialog, that is, it must not be refused.
            Dim e = Ok(d.Click("DadosConfiguracoes8.btGravar"))
            Assert.True(e.Dialog Is Nothing, String.Join(" | ", e.Messages))
            Assert.False(CBool(Um(REC, "SELECT ProfessorPodeApagarFaltas FROM Configuracao WHERE Fk_Escola = 1")))
        Finally
            d.Sql(REC, "UPDATE Configuracao SET ProfessorPodeApagarFaltas = @p0, SumariosObrigatoriosFaltas = @p1 WHERE Fk_Escola = 1", flags(0), flags(1))
        End Try
    End Sub
    <Fact>
    Public Sub FiltrosParaExcel()
        Dim aluno = Dados.Aluno(d, "Rita " & u, processo:=proc).Id
        Dim curso = d.Sql(REC, "INSERT INTO C_Curso (Nome, Fk_Escola) VALUES (@p0, 1)", u)
        Matricula(aluno, 2026, 10, d.Sql(REC, "INSERT INTO C_MatrizCurricular (Fk_Curso) VALUES (@p0)", curso))
        Abre("lblDiversos", "tabFiltros")
        Ok(d.Screen())
        Assert.True(d.Grid("dgvDados").Rows.Count > 0)
        Ok(d.Click("btExcel"))
        Dim reg = Folha("DadosFiltrados.xls").Single(Function(x) x.Contains(CStr(proc)))
        Assert.Contains(u, reg)
    End Sub
    <Fact>
    Public Sub FotosProcuraAluno()
        Dim aluno = Dados.Aluno(d, "Vera " & u, processo:=proc).Id
        Matricula(aluno, 2026)
        Abre("lblDiversos", "TabFotos")
        Avisa(d.Click("btProcurar"), "Indique o processo ou o nome do aluno.")
        d.SetValue("txtProcura", u)
        Ok(d.Click("btProcurar"))
        Dim g = d.Grid("DGFotos")
        Dim i = g.Rows.FindIndex(Function(r) r.Contains("Vera " & u))
        Assert.True(i >= 0)
        Dim jpg = IO.Path.Combine(IO.Path.GetTempPath(), u & ".jpg")
        Using b As New Drawing.Bitmap(3, 4)
            b.Save(jpg, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        d.ClickCell("DGFotos", i, 0)
        d.Click("btFoto")
        d.SetValue("ComboBox", jpg)
        Ok(d.Answer("Open"))
        Assert.Equal(New IO.FileInfo(jpg).Length, CLng(Escrito("ImagensCnnStr", "SELECT LENGTH(Imagem) FROM Imagem WHERE Fk_Aluno = @p0", aluno)))
    End Sub

    <Fact>
    Public Sub ApagaNotasNegativasDasHabilitacoes()
        ' A discipline line of qualification 0 holding six modules: 7 is the negative grade; 14,
        ' 0, NULL and 8 by equivalence are to be kept.
        Dim disc = d.Sql(REC, "INSERT INTO HabilitacoesRecorrenteDisciplina (Fk_HabilitacoesRecorrente, NomeDisciplina) VALUES (0, @p0)", u)
        Dim negativa = Dados.ModuloHab(d, disc, 1, 7), positiva = Dados.ModuloHab(d, disc, 2, 14)
        ' Modules with no grade yet (0, as the grading screen saves it, or NULL) are not negative grades.
        Dim semNota = {Dados.ModuloHab(d, disc, 3, 0), Dados.ModuloHab(d, disc, 4, 0)}
        ' The fourth module's grade is cleared to NULL, while the third keeps 0.
        d.Sql(REC, "UPDATE HabilitacoesRecorrenteDisciplinasModulo SET Nota = NULL WHERE Pk_HabilitacoesRecorrenteDisciplinasModulos = @p0", semNota(1))
        ' A grade below 10 given by equivalence is kept, as the dialog's summary says.
        Dim equivalencia = Dados.ModuloHab(d, disc, 5, 8)
        d.Sql(REC, "UPDATE HabilitacoesRecorrenteDisciplinasModulo SET NotaEquivalencia = 1 WHERE Pk_HabilitacoesRecorrenteDisciplinasModulos = @p0", equivalencia)
        Abre("lblDiversos", "tabAuxilios")
        d.Click("btApagarNotasNegativasHab")
        Assert.Contains("módulo(s) com classificação negativa", d.Value("lblInfo").Text)
        ' The bordered pop-up shows its whole designed area: the button is not cut by the window's caption and borders.
        Dim botao = d.Value("btApagar")
        ' Bounds is the button's designed area and VisibleBounds the part not cut by the window.
        Assert.Equal(botao.Bounds, botao.VisibleBounds)
        ' Its text is drawn, though the button is only 21 px tall.
        Assert.True(botao.ForePixels > 0)
        ' The deletion is confirmed with "Sim" through Confirma.
        Confirma("btApagar")
        Const FK As String = "SELECT Fk_HabilitacoesRecorrenteDisciplinas FROM HabilitacoesRecorrenteDisciplinasModulo WHERE Pk_HabilitacoesRecorrenteDisciplinasModulos = @p0"
        ' The negative module is not deleted: its link to the discipline line is negated, so it
        ' points to -disc.
        Assert.Equal(-disc, CInt(Um(REC, FK, negativa)))
        ' The other four stay on disc.
        Assert.Equal({disc, disc, disc, disc}, {positiva, semNota(0), semNota(1), equivalencia}.Select(Function(m) CInt(Um(REC, FK, m))))
    End Sub

    <Fact>
    Public Sub DadosDaEscolaGuardados()
        Abre("lblDiversos")
        ' The school's NIF is read first so it can be typed back after the refused "123".
        Dim nif = d.Value("MenuEscola2.txtNIF").Text
        d.SetValue("MenuEscola2.txtNIF", "123")
        Avisa(d.Click("MenuEscola2.btGravar"), "O Número de Contribuinte é inválido.")
        d.SetValue("MenuEscola2.txtNIF", nif)
        ' "2" followed by HHmmssff gives a nine-digit fax that changes each run.
        Dim fax = Now.ToString("2HHmmssff")
        d.SetValue("MenuEscola2.txtFax", fax)
        Ok(d.Click("MenuEscola2.btGravar"))
        Assert.Equal(fax, CStr(Um(REC, "SELECT Fax FROM D_Escola WHERE Pk_Escola = 1")))
        Assert.Equal(nif, CStr(Um(REC, "SELECT Nif FROM D_Escola WHERE Pk_Escola = 1")))
    End Sub
    <Fact>
    Public Sub MudarAlunosDeTurma()
        ' A matrix with no course, offered to both classes; Oferta's professor 1 makes each
        ' class's shift taught by teacher 1.
        Dim matriz = d.Sql(REC, "INSERT INTO C_MatrizCurricular (Fk_Disciplina, Fk_GrupoOpcaoDisciplinar) VALUES (@p0, 0)", Disciplina())
        Dim turnos As New List(Of Integer)
        For Each t In {"A", "B"}
            turnos.Add(Dados.Oferta(d, Dados.NovaTurma(d, u & t, 2026, 0), matriz, 1).Turno)
        Next
        ' The student is enrolled only in class A's shift; Linhas(0) is that single line, whose
        ' shift must change.
        Dim linha = Dados.Matricula(d, Dados.Aluno(d, "Luis " & u, processo:=proc).Id, 1, Nothing, {turnos(0)}, 1).Linhas(0)
        Abre("lblDiversos", "tabAuxilios")
        d.Click("btMudancaTurma")
        d.SetValue("cmbTurma", u & "A")
        ' Picking class u & "A" lists its only student first.
        Assert.Equal("Luis " & u, d.Grid("DGAlunos").Cell(0, "dgtAluno"))
        ' No destination class chosen: the user is told so, and the student stays in his class.
        d.Click("btMudar")
        ' The move is confirmed with "Sim", and only then is the missing destination reported.
        Avisa(d.Answer("Sim"), "Selecione a turma de destino!")
        Assert.Equal(turnos(0), CInt(Um(REC, "SELECT Fk_OfertaTurno FROM M_LinhaMatricula WHERE Pk_LinhaMatricula = @p0", linha)))
        d.SetValue("cmbTurmaDestino", u & "B")
        Confirma("btMudar")
        Assert.Equal(turnos(1), CInt(Um(REC, "SELECT Fk_OfertaTurno FROM M_LinhaMatricula WHERE Pk_LinhaMatricula = @p0", linha)))
    End Sub
    <Fact>
    Public Sub SalasDeExameAdicionarAlterarApagar()
        Abre("lblExameRecup")
        ' Opening E.Recuperação can leave a notice open; it is answered only if a dialog is there.
        If d.Screen().Dialog IsNot Nothing Then d.Answer("OK")
        d.Click("btSalas")
        d.Click("btAdicionarSala")
        d.SetValue("txtDesignacao", "Sala " & u)
        d.SetValue("txtLutacao", "trinta")
        ' A capacity typed in words is refused with a message.
        Avisa(d.Click("BtGravar"), "A lotação tem que ser um valor inteiro.")
        d.SetValue("txtLutacao", "30")
        Ok(d.Click("BtGravar"))
        Assert.Equal(30, CInt(Um(REC, "SELECT Lutacao FROM SalaParaExame WHERE Designacao = @p0", "Sala " & u)))
        Dim i = Linha(d.Grid("DGSalas"), "dgtNomeSala", "Sala " & u)
        ' Editing the capacity cell saves 40 at once, without a save button.
        Ok(d.SetCell("DGSalas", i, "dgtLutacao", "40"))
        Assert.Equal(40, CInt(Um(REC, "SELECT Lutacao FROM SalaParaExame WHERE Designacao = @p0", "Sala " & u)))
        ' A room chosen for an exam is not deleted.
        Dim uso = d.Sql(REC, "INSERT INTO SalaNoExame (Fk_SalaParaExame, Fk_ExameRecuperacao) SELECT Pk_SalaParaExame, 0 FROM SalaParaExame WHERE Designacao = @p0", "Sala " & u)
        d.ClickCell("DGSalas", i, "dgtNomeSala")
        Avisa(d.Click("btApagar"), "Esta sala está em uso, não pode ser apagada.")
        d.Sql(REC, "DELETE FROM SalaNoExame WHERE Pk_SalaNoExame = @p0", uso)
        Ok(d.Click("btApagar"))
        Assert.Null(Um(REC, "SELECT Pk_SalaParaExame FROM SalaParaExame WHERE Designacao = @p0", "Sala " & u))
        d.Sair()
    End Sub
    ''' <summary>A season of the active year, active (the others not, as GravaEpocaActiva leaves them).</summary>
    Private Function EpocaAtiva() As Integer
        ' Clears Activo on every season, not only this school's, then inserts the season named u
        ' as the single active one.
        d.Sql(REC, "UPDATE EpocaRecuperacao SET Activo = 0")
        Return d.Sql(REC, "INSERT INTO EpocaRecuperacao (Activo, Ano, AnoLectivo, Bloqueado, Fk_Escola, NomeEpoca) VALUES (1, 2026, '2026/2027', 0, 1, @p0)", u)
    End Function

    <Fact>
    Public Sub InscricoesRegistarExportarValidarApagar()
        Dim epoca = EpocaAtiva()
        Dim aluno = Dados.Aluno(d, "Rui " & u, processo:=proc).Id
        ' A qualification with no course and a single discipline; its first line is hd.
        Dim hd = Dados.Habilitacao(d, aluno, Nothing, Nothing, {Disciplina()})(0)
        For m = 1 To 6
            ' Modules 1 to 6 get 12, except module 2, which gets 7. Module 2 is the one the
            ' student can register for at 800.
            Dados.ModuloHab(d, hd, m, If(m = 2, 7, 12))
        Next
        Abre("lblExameRecup")
        d.SetValue("txtProcurar", "abc")
        ' Letters in the process search are refused before any lookup.
        Avisa(d.PressEnter("txtProcurar"), "Numero de Processo Inválido.")
        d.SetValue("txtProcurar", CStr(proc))
        Ok(d.PressEnter("txtProcurar"))
        ' The registered students' grid ends with the student just searched, whose name is in the
        ' last cell.
        Assert.Equal("Rui " & u, d.Grid("DGListaAlunosInscritos").Rows.Last().Last())
        Ok(d.SetCell("DGDisciplinas", 0, "dgtMod2", "True"))
        Avisa(Ok(d.Click("btGuardar")), "Registos guardados.")
        ' The registration for module 2 of this season's exam for the student; 803, 813 and 827
        ' check that it exists or is gone.
        Const INSCRITO As String = "SELECT i.Pk_InscricaoExame FROM InscricaoExame i JOIN ExameRecuperacao e ON e.Pk_ExameRecuperacao = i.Fk_ExameRecuperacao WHERE e.Fk_EpocaRecuperacao = @p0 AND i.Fk_Aluno = @p1 AND e.IDsModulos = '2'"
        Assert.NotNull(Um(REC, INSCRITO, epoca, aluno))

        Ok(d.Click("Button2"))
        ' Button2 exports the registrations to a file named after the season u.
        Dim xls = Folha("Inscricoes_" & u & ".xls")
        Dim reg = xls.Single(Function(x) x(1) = "Rui " & u)
        ' The header row gives the column of module 2 of the 10th year, which must hold "X" in the
        ' student's row; 809 checks no other cell does.
        Assert.Equal({CStr(proc), "Disc " & u, "X"}, {reg(0), reg(3), reg(xls(0).ToList().IndexOf("2º Mód. 10º Ano"))})
        Assert.Equal(1, reg.Count(Function(c) c = "X"))

        Clica("DGListaAlunosInscritos", "dgtNomeAluno", "Rui " & u)
        Confirma("btApagar")
        Assert.Null(Um(REC, INSCRITO, epoca, aluno))
        ' The student is registered again so the check at 821 has a registration to report.
        d.SetValue("txtProcurar", CStr(proc))
        d.PressEnter("txtProcurar")
        d.SetCell("DGDisciplinas", 0, "dgtMod2", "True")
        d.Click("btGuardar")
        d.Answer("OK")

        ' Raising every module of hd to 15 leaves module 2 with a grade of 10 or more, so its
        ' registration is reported at 821.
        d.Sql(REC, "UPDATE HabilitacoesRecorrenteDisciplinasModulo SET Nota = 15 WHERE Fk_HabilitacoesRecorrenteDisciplinas = @p0", hd)
        d.Click("Button1")
        Dim g = d.Grid("JShowErros.DG")
        ' The error grid labels a student as "name (process)" and the exam as "discipline /
        ' module".
        Dim i = Linha(g, "dgtAluno", "Rui " & u & " (" & proc & ")")
        Assert.Equal("Disc " & u & " / 2", g.Cell(i, "dgtDisciplina"))
        d.ClickCell("JShowErros.DG", i, "ckbApaga")
        ' Ticking the row and confirming removes the registration, which 827 checks.
        Confirma("JShowErros.Button1")
        Assert.Null(Um(REC, INSCRITO, epoca, aluno))
        d.Sair()
    End Sub
    <Fact>
    Public Sub CalendarioInscritosEMarcacaoComJuri()
        Dim epoca = EpocaAtiva()
        ' A written exam of the new discipline in the active season, for module 2; the student is
        ' registered in it at 835.
        Dim exame = d.Sql(REC, "INSERT INTO ExameRecuperacao (Fk_Disciplina, Fk_EpocaRecuperacao, Fk_GrupoOpcaoDisciplinar, IDsModulos) VALUES (@p0, @p1, 0, '2')", Disciplina(), epoca)
        Dim aluno = Dados.Aluno(d, "Ana " & u, processo:=proc).Id
        d.Sql(REC, "INSERT INTO InscricaoExame (Fk_Aluno, Fk_ExameRecuperacao) VALUES (@p0, @p1)", aluno, exame)
        ' Only the name matters: the teacher must appear in the jury combo at 847.
        Dados.Professor(d, "Juri " & u)
        Abre("lblExameRecup", "tabCalendario")
        Clica("DGListagemDisciplinas", "dgtNomeDisciplina", "Disc " & u)
        ' A double click on the module cell opens the list of registered students, which is closed
        ' again at 841.
        d.ClickCell("DGMarcacaoProvasRecuperacao", 0, "dgtNomeModulo", twice:=True)
        Assert.Contains(d.Grid("DGAlunos").Rows, Function(x) x.Contains("Ana " & u))
        d.CloseForm()

        ' A double click on the date cell opens the scheduling dialog, where the date, time, jury
        ' and room are set.
        d.ClickCell("DGMarcacaoProvasRecuperacao", 0, "dgtDataProvaRecuperacao", twice:=True)
        d.SetValue("msktxtData", "20-07-2027")
        d.SetValue("msmtxtHora", "09:30")
        d.Click("btAdd")
        d.SetValue("cmbProfessor", "Juri " & u)
        Ok(d.Click("btAddProf"))
        Assert.Equal("Juri " & u, d.Grid("DGProfessores").Rows.Last()(0))
        ' A free room of capacity 25, picked in the first row of the room grid.
        Dim sala = d.Sql(REC, "INSERT INTO SalaParaExame (Designacao, Lutacao, Disponivel) VALUES (@p0, 25, 1)", "Sala " & u)
        d.Click("btSalas")
        d.Click("btAddSala")
        ' Choosing the room in the cell; 854 saves the room for this exam.
        Ok(d.SetCell("JConfigSalasPorExame.DGSalas", 0, "dgtSala", "Sala " & u))
        Ok(d.Click("JConfigSalasPorExame.BtGravar"))
        Assert.NotNull(Um(REC, "SELECT Pk_SalaNoExame FROM SalaNoExame WHERE Fk_ExameRecuperacao = @p0 AND Fk_SalaParaExame = @p1", exame, sala))
        Ok(d.Click("BtGravar"))
        ' The written exam's date and time saved by BtGravar; 860 checks that the jury row exists.
        Dim r = d.Query(REC, "SELECT DataExEscrito, HoraExEscrito FROM ExameRecuperacao WHERE Pk_ExameRecuperacao = @p0", exame).Rows(0)
        Assert.Equal(New Date(2027, 7, 20), CDate(r(0)))
        Assert.Equal("09:30", CStr(r(1)))
        Assert.NotNull(Um(REC, "SELECT Pk_ProfessorExameRecuperacao FROM ProfessorExameRecuperacao WHERE Fk_ExameRecuperacao = @p0", exame))
        d.Sair()
    End Sub
    <Fact>
    Public Sub AvaliacaoNotaDataHabilitacoesEExcel()
        Dim epoca = EpocaAtiva()
        Dim disc = Disciplina()
        ' An exam of module 2 dated 2027-07-20, with one registration and a qualification module
        ' graded 7 to be updated at 890.
        Dim exame = d.Sql(REC, "INSERT INTO ExameRecuperacao (Fk_Disciplina, Fk_EpocaRecuperacao, Fk_GrupoOpcaoDisciplinar, IDsModulos, DataExEscrito) VALUES (@p0, @p1, 0, '2', '2027-07-20')", disc, epoca)
        Dim aluno = Dados.Aluno(d, "Eva " & u, processo:=proc).Id
        Dim insc = d.Sql(REC, "INSERT INTO InscricaoExame (Fk_Aluno, Fk_ExameRecuperacao) VALUES (@p0, @p1)", aluno, exame)
        Dim modulo = Dados.ModuloHab(d, Dados.Habilitacao(d, aluno, Nothing, Nothing, {disc})(0), 2, 7)
        ' Exames selects the exam by "Disc " & u & " - 2".
        Exames("Disc " & u & " - 2")
        d.SetValue("msktxtData", "")
        ' An empty date is refused; 21-07-2027 is then saved in the registration's DataAvaliacao.
        Avisa(d.Click("btDataAval"), "Data inválida.")
        d.SetValue("msktxtData", "21-07-2027")
        Avisa(Ok(d.Click("btDataAval")), "Data guardada com sucesso!")
        Assert.Equal(New Date(2027, 7, 21), CDate(Um(REC, "SELECT DataAvaliacao FROM InscricaoExame WHERE Pk_InscricaoExame = @p0", insc)))

        ' The row is looked up again for every edit, since a save may reload the grid.
        Ok(d.SetCell("DGClassificacaoProvaRecuperacao", Linha(d.Grid("DGClassificacaoProvaRecuperacao"), "dgtNomeAluno", "Eva " & u), "dgtNotaProva", "12"))
        Assert.Equal(12, CInt(Um(REC, "SELECT Nota FROM InscricaoExame WHERE Pk_InscricaoExame = @p0", insc)))
        ' With no oral exam, a written grade of 10 or more is the final grade.
        Ok(d.SetCell("DGClassificacaoProvaRecuperacao", Linha(d.Grid("DGClassificacaoProvaRecuperacao"), "dgtNomeAluno", "Eva " & u), "dgtNotaEscrita", "14"))
        Dim notas = d.Query(REC, "SELECT NotaEscrita, Nota FROM InscricaoExame WHERE Pk_InscricaoExame = @p0", insc).Rows(0)
        ' A written grade of 14 with no oral exam becomes the final grade, replacing the 12 typed
        ' at 878.
        Assert.Equal({14, 14}, {CInt(notas(0)), CInt(notas(1))})

        Ok(d.Click("tabAvaliacao.Button2"))
        Dim xls = Folha("Avaliações.xls")
        Dim reg = xls.Single(Function(x) x.Contains("Eva " & u))
        ' The Excel cell shows the grade with a decimal comma, so it is parsed with pt-PT.
        Assert.Equal(14D, Decimal.Parse(reg(Array.IndexOf(xls(0), "Nota Final")), New Globalization.CultureInfo("pt-PT")))

        Confirma("btActualizaHab")
        Assert.Contains("Atualização feita com sucesso!", d.Answer("OK").Messages)
        d.Sair()
        ' The update moves the final grade 14 into the qualification module that held 7.
        Assert.Equal(14, CInt(Um(REC, "SELECT Nota FROM HabilitacoesRecorrenteDisciplinasModulo WHERE Pk_HabilitacoesRecorrenteDisciplinasModulos = @p0", modulo)))
    End Sub
    <Fact>
    Public Sub LogotipoCarregadoEApagado()
        ' The length of the stored logo; NULL (DBNull) once it is deleted.
        Const MT As String = "SELECT LENGTH(LogotipoMinisterioTrabalho) FROM LogotiposRelatoriosRecorrente WHERE Fk_Escola = 1"
        Dim png = IO.Path.Combine(IO.Path.GetTempPath(), u & ".jpg")
        ' A two-by-two JPEG in the temp folder, named after u.
        Using b As New Drawing.Bitmap(2, 2)
            b.Save(png, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        Abre("lblDiversos", "TabConfiguracoes")
        ' A double click on the logo opens the file dialog; the file is typed into its ComboBox
        ' and opened.
        d.Click("pictLogotipoMT", twice:=True)
        d.SetValue("ComboBox", png)
        Ok(d.Answer("Open"))
        ' The stored logo has the file's length, read through Escrito because it is written after
        ' the dialog's step.
        Assert.Equal(New IO.FileInfo(png).Length, CLng(Escrito("ImagensCnnStr", MT)))
        Confirma("cmdApagarLogotipoMT")
        Assert.IsType(Of DBNull)(Um("ImagensCnnStr", MT))
    End Sub
    <Fact>
    Public Sub ConvocatoriaDaProvaOralPorEmail()
        Dim epoca = EpocaAtiva()
        ' An exam of module 3 with an oral part on 2027-07-25 at 10:00. Both students get a
        ' written grade of 9 at 916, which leads to the oral.
        Dim exame = d.Sql(REC, "INSERT INTO ExameRecuperacao (Fk_Disciplina, Fk_EpocaRecuperacao, Fk_GrupoOpcaoDisciplinar, IDsModulos, SujeitoExameOral, DataExEscrito, DataExOral, HoraExOral) VALUES (@p0, @p1, 0, '3', 1, '2027-07-20', '2027-07-25', '10:00')", Disciplina(), epoca)
        For Each nome In {"Ana", "Bia"}
            ' Ana has an e-mail and process proc; Bia has an empty e-mail and process proc + 1.
            Dim aluno = Dados.Aluno(d, nome & " " & u, If(nome = "Ana", u & "@example.org", ""), proc + If(nome = "Ana", 0, 1)).Id
            d.Sql(REC, "INSERT INTO InscricaoExame (Fk_Aluno, Fk_ExameRecuperacao, NotaEscrita) VALUES (@p0, @p1, 9)", aluno, exame)
        Next
        Exames("Disc " & u & " - 3")
        Ok(Clica("DGClassificacaoProvaRecuperacao", "dgtNomeAluno", "Bia " & u, "dgtEmail"))
        ' Bia's call-up is refused because the student has no e-mail.
        Avisa(d.Answer("Sim"), "O aluno não tem o email configurado.")
        Dim pasta = IO.Path.Combine(IO.Path.GetTempPath(), "telsatra-smtp-" & u)
        ' An SMTP listener on port 2525 that keeps the messages it receives in pasta.
        Dim smtp As New SmtpStandIn.Servidor(2525, pasta)
        smtp.Iniciar()
        Try
            Clica("DGClassificacaoProvaRecuperacao", "dgtNomeAluno", "Ana " & u, "dgtEmail")
            Ok(d.Answer("Sim"))
        Finally
            ' The listener stops in Finally, so port 2525 is released even if the send fails.
            smtp.Parar()
        End Try
        ' Exactly one message file must be in the folder, and it must name Ana's address.
        Dim eml = IO.File.ReadAllText(IO.Directory.GetFiles(pasta, "*.eml").Single())
        Assert.Contains(u & "@example.org", eml)
        d.Sair()
    End Sub
    <Fact>
    Public Sub GrupoDaComponenteDeLinguaEstrangeira()
        Const INGLES As String = "Inglês (continuação)"
        Dim epoca = EpocaAtiva()
        ' The discipline is created only when missing, so repeated runs share it; 939 takes the
        ' lowest key if there are several.
        If Um(REC, "SELECT Pk_Disciplina FROM C_Disciplina WHERE NomeExtenso = @p0", INGLES) Is Nothing Then d.Sql(REC, "INSERT INTO C_Disciplina (NomeExtenso) VALUES (@p0)", INGLES)
        Dim disc = CInt(Um(REC, "SELECT MIN(Pk_Disciplina) FROM C_Disciplina WHERE NomeExtenso = @p0", INGLES))
        Const EXAME As String = "INSERT INTO ExameRecuperacao (Fk_Disciplina, Fk_EpocaRecuperacao, Fk_GrupoOpcaoDisciplinar, IDsModulos, DataExEscrito) VALUES (@p0, @p1, @p2, '1', '2027-07-20')"
        Dim exame0 = d.Sql(REC, EXAME, disc, epoca, 0)
        ' Two exams of the same discipline and module: group 0 and group 21. The student is
        ' registered in the group 0 one.
        Dim exame21 = d.Sql(REC, EXAME, disc, epoca, 21)
        Dim aluno = Dados.Aluno(d, "Rui " & u, processo:=proc).Id
        Dim insc = d.Sql(REC, "INSERT INTO InscricaoExame (Fk_Aluno, Fk_ExameRecuperacao) VALUES (@p0, @p1)", aluno, exame0)
        Exames(INGLES & " - 1")
        Clica("DGClassificacaoProvaRecuperacao", "dgtNomeAluno", "Rui " & u, twice:=True)
        ' Choosing the general 10th–11th year foreign language option moves the registration to
        ' the group 21 exam.
        d.SetValue("rbtLEGeral1011", "True")
        Assert.Equal(exame21, CInt(Um(REC, "SELECT Fk_ExameRecuperacao FROM InscricaoExame WHERE Pk_InscricaoExame = @p0", insc)))
        d.Sair()
    End Sub
End Class
