Imports Xunit

''' <summary>The SIGE3 stand-in on its port with a folder of these tests, from the class's first test to its end.</summary>
Public Class Sige3StandIn
    Implements IDisposable
    ''' <summary>
    ''' A folder name unique per instance (a Guid in "N" form, 32 hex digits without dashes), so the
    ''' sige3.xml the tests read from it belongs to this class's run.
    ''' </summary>
    Public ReadOnly Pasta As String = IO.Path.Combine(IO.Path.GetTempPath(), "telsatra-sige3-" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' Global. is needed because this class shares its name with the namespace; the server listens
    ''' on port 8036 and gets Pasta, from which the export tests load sige3.xml.
    ''' </summary>
    Private ReadOnly _servidor As New Global.Sige3StandIn.Servidor(8036, Pasta)

    Public Sub New()
        ' xUnit makes one IClassFixture instance before the class's first test, so the server runs
        ' for all of AlunosTests' tests.
        _servidor.Iniciar()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit calls Dispose after the class's last test, which stops the server.
        _servidor.Parar()
    End Sub
End Class

''' <summary>Área Administrativa › Alunos: each job as the administrator does it, on students made here.</summary>
<Collection("Programa")>
Public Class AlunosTests
    Implements IClassFixture(Of Sige3StandIn)
    Private Const R As String = "RecorrenteCnnStr"
    Private Const I As String = "IdentCnnStr"
    Private ReadOnly d As Driver
    ' A suffix and process numbers of this run, so the rows are this test's own.
    Private ReadOnly S As String = Now.ToString("HHmmssfff")
    Private ReadOnly P As Integer

    Private ReadOnly _sige3 As Sige3StandIn

    ''' <summary>
    ''' xUnit passes in the shared Programa collection fixture and this class's server; being in one
    ''' collection, these tests don't run in parallel with the other Alunos classes.
    ''' </summary>
    Public Sub New(f As ProgramaFixture, sige3 As Sige3StandIn)
        d = f.Driver
        _sige3 = sige3
        ' Each test instance takes its own block from 700000; the tests here use offsets up to P +
        ' 14.
        P = Processos(d, 700000)
    End Sub

    ' A first process number of this run (base to base + 199999) with the next 20 unused, so that a search by number finds
    ' only this test's student.
    Friend Shared Function Processos(d As Driver, base As Integer) As Integer
        ' Tries random starts until one has a free block of 20 numbers; there is no limit on the
        ' attempts.
        Do
            ' Ticks Mod 200000 gives 0 to 199999, so with base 700000 n lies between 700000 and
            ' 899999.
            Dim n = base + CInt(Now.Ticks Mod 200000)
            ' The window n to n + 19 must hold no student at all, which covers every offset the
            ' tests add; e.g. n = 712345 checks 712345 through 712364.
            If d.Query(I, "SELECT Pk_IdentAluno FROM I_IdentAluno WHERE NumeroProcesso BETWEEN @p0 AND @p0 + 19", n).Rows.Count = 0 Then Return n
        Loop
    End Function

    ' A student of this run (also made so by the other Alunos classes); gives its id.
    Friend Shared Function Aluno(d As Driver, nome As String, processo As Integer, Optional nif As String = Nothing) As Integer
        ' Every student made here is of school 1, born 2001-02-03, sex F, with document type 9;
        ' nif is left as Nothing unless a caller passes one.
        Return d.Sql(I, "INSERT INTO I_IdentAluno (Nome, NumeroProcesso, Fk_Escola, Nascimento, Sexo, NFiscal, Id_TipoDocIdent) VALUES (@p0, @p1, 1, '2001-02-03', 'F', @p2, 9)", nome, processo, nif)
    End Function

    ' A NIF of this run: eight digits and the check digit as the program's ValidaNIF computes it.
    Private Function Nif() As String
        ' Now.Ticks Mod 70000000 adds 0 to 69999999 to 20000000, so b always has eight digits and
        ' starts with 2 to 8.
        Dim b = CStr(20000000 + CInt(Now.Ticks Mod 70000000))
        ' Digit k is weighted k + 2, so the first digit counts twice and the eighth nine times;
        ' for b = "20000000" the sum is 2 × 2 = 4.
        Dim soma = Enumerable.Range(0, 8).Sum(Function(k) CInt(CStr(b(k))) * (k + 2))
        ' The check digit is the sum Mod 11, then Mod 10 so a remainder of 10 becomes 0;
        ' "20000000" gives "200000004".
        Return b & (soma Mod 11) Mod 10
    End Function

    ' A class of this school year (10th year, key 14) with one discipline, and the student enrolled in it; gives the class.
    Friend Shared Function Matricula(d As Driver, S As String, idAluno As Integer, Optional disciplinas As Integer = 1, Optional situacao As Integer = 1) As Integer
        ' The class course's abbreviation and internal code are both "C" plus the suffix, which
        ' MatriculaComHabilitacao's official course repeats so the two match.
        Dim curso = d.Sql(R, "INSERT INTO C_Curso (Nome, Abreviatura, CodigoInterno, Fk_Escola, Fk_SistemaEnsino) VALUES (@p0, @p1, @p1, 1, 2)", "Curso " & S, "C" & S)
        Dim turma = d.Sql(R, "INSERT INTO M_Turma (Designacao, AnoLectivo, Fk_Ano, FK_Escola) VALUES (@p0, 2026, 14, 1)", "T" & S)
        ' One enrolment per call, however many disciplines it gets.
        Dim mat = d.Sql(R, "INSERT INTO M_Matricula (Fk_Aluno, NumeroOrdemTurma, Presencial, DataMatricula, MatriculaActiva) VALUES (@p0, 1, '1', '2026-09-14', '1')", idAluno)
        ' Each discipline builds a chain: discipline, curriculum line, offer in the class (90
        ' hours, absence limits 10 and 5), shift 0, and one enrolment line in the given situation;
        ' two disciplines therefore give two enrolment lines.
        For k = 1 To disciplinas
            ' The first discipline's code is "D1" plus the suffix, which MatriculaComHabilitacao
            ' looks up.
            Dim disc = d.Sql(R, "INSERT INTO C_Disciplina (NomeExtenso, Sigla) VALUES (@p0, @p1)", "Disciplina" & k & " " & S, "D" & k & S)
            Dim matriz = d.Sql(R, "INSERT INTO C_MatrizCurricular (Fk_Curso, Fk_Disciplina, Ativo, Ordem) VALUES (@p0, @p1, 1, @p2)", curso, disc, k)
            Dim oferta = d.Sql(R, "INSERT INTO M_OfertaCurricular (Fk_Turma, Fk_MatrizCurricular, CargaHoraria, Fk_Escola, Ordem, NumMaximoFaltas, NumMaxFaltInjustificadas) VALUES (@p0, @p1, 90, 1, @p2, 10, 5)", turma, matriz, k)
            Dim turno = d.Sql(R, "INSERT INTO M_OfertaTurno (Fk_OfertaCurricular, Numero) VALUES (@p0, 0)", oferta)
            d.Sql(R, "INSERT INTO M_LinhaMatricula (Fk_Matricula, Fk_OfertaTurno, Fk_SituacaoMatricula) VALUES (@p0, @p1, @p2)", mat, turno, situacao)
        Next
        ' The class key, which the export test expects in the file as "REC_" followed by this key.
        Return turma
    End Function

    ' Alunos opened as the administrator (also by the other Alunos classes).
    Friend Shared Function Alunos(d As Driver) As Ecra
        ' Logs on again on every call, so Abre and each test reach Alunos from the log-on screen.
        Dim e = d.LogOn("admin", "admin")
        ' On failure the report shows the messages and errors joined by " | ".
        Assert.True(e.LoggedOn AndAlso e.Errors.Count = 0, String.Join(" | ", e.Messages.Concat(e.Errors)))
        d.Click("LblAreaAdministrativa")
        Return d.Click("lblAlunos")
    End Function

    ' The student found by its process number in Alunos, on the given tab (also by the other Alunos classes).
    Friend Shared Function Abre(d As Driver, processo As Integer, separador As String) As Ecra
        Alunos(d)
        ' A process number from Processos matches one student, so Enter opens that student
        ' directly and the tab can then be selected.
        d.SetValue("txtProcurar", CStr(processo))
        d.PressEnter("txtProcurar")
        Return d.SelectTab(separador)
    End Function

    Private Function Procura(texto As String) As Ecra
        d.SetValue("txtProcurar", texto)
        Return d.PressEnter("txtProcurar")
    End Function

    Private Function Linha(base As String, sql As String, ParamArray valores() As Object) As DataRow
        ' Single fails the test unless the query gives exactly one row.
        Return d.Query(base, sql, valores).Rows.Cast(Of DataRow).Single()
    End Function

    <Fact>
    Public Sub ProcuraPorNumeroPorNomeESemResultado()
        Dim ana = Aluno(d, "Ana " & S & " Silva", P)
        Aluno(d, "Ana " & S & " Sousa", P + 1)
        Aluno(d, "Marta " & S & " Reis", P + 2)
        ' The first student's father is given a name containing the third student's name, so the
        ' name search below matches both of them and not the second.
        d.Sql(I, "UPDATE I_IdentAluno SET Pai = @p0 WHERE Pk_IdentAluno = @p1", "Pai de Marta " & S, ana)
        Dim e = Alunos(d)
        Assert.Empty(e.Errors)

        ' A number search goes straight to the student, with no results dialog.
        Procura(CStr(P + 1))
        Assert.Equal("Ana " & S & " Sousa", d.Value("txtNome").Text)

        ' Marta by her name, Ana by her father's: each row's name tells why it matched.
        e = Procura("Marta " & S)
        Assert.Equal("JResultadosDaPesquisa", e.Dialog)
        Dim g = d.Grid("DGResultados")
        ' Sorted because the dialog's row order isn't assumed.
        Assert.Equal({CStr(P), CStr(P + 2)}, g.Rows.Select(Function(x) x(0)).OrderBy(Function(x) x))
        ' A row matched through the father shows, under the student's name, a new line with "Pai:"
        ' and the father's name.
        Assert.Equal("Ana " & S & " Silva" & vbCrLf & "     Pai: Pai de Marta " & S, g.Rows.Single(Function(x) x(0) = CStr(P))(1))
        Assert.Empty(g.Cut)
        ' Double-clicking the row opens that student.
        d.ClickCell("DGResultados", g.Rows.FindIndex(Function(x) x(0) = CStr(P)), 0, twice:=True)
        Assert.Equal("Ana " & S & " Silva", d.Value("txtNome").Text)
        Assert.Equal(CStr(P), d.Value("txtProcesso").Text)

        e = Procura("Ninguem " & S)
        Assert.Contains("Não foi encontrado nenhum(a) aluno(a).", e.Messages)
        Assert.Empty(e.Errors)
    End Sub

    <Fact>
    Public Sub NovoAlunoGravaDepoisDasValidacoesEGravaDeNovo()
        Alunos(d)
        d.Click("ProcurarIdentificacao2.btNovo")
        d.SetValue("txtNome", "Bruno " & S)
        ' A new student's birth date and travel time start empty: with only a name he is not saved.
        Assert.Equal({"", ""}, {d.Value("msktxtDataNascimento").Text.Trim("_"c, "-"c, "/"c, " "c), d.Value("txtPercursoEmMinutos").Text})
        ' The save reports its problems as messages, so they are joined before the check.
        Assert.Contains("Não indicou a Data de Nascimento.", String.Join(vbLf, d.Click("btGravar").Messages))
        d.Answer("OK")
        ' A count of 0 shows the refused save wrote nothing.
        Assert.Equal(0, CInt(Linha(I, "SELECT COUNT(*) FROM I_IdentAluno WHERE Nome = @p0", "Bruno " & S)(0)))
        ' The birth date is entered through the date dialog: clicking the mask opens it, txtData
        ' takes the date and cmdOK closes it.
        d.Click("msktxtDataNascimento")
        d.SetValue("txtData", "05-06-2002")
        d.Click("cmdOK")
        d.SetValue("rbtSexoMasculino", "True")
        ' Both this NIF and the document number below are refused, each with its own message, in
        ' one save.
        d.SetValue("txtNIF", "123456780")
        d.SetValue("txtNomePai", "Carlos " & S)
        d.SetValue("cmbTipoIdentificacao", "Cartão do Cidadão")
        d.SetValue("txtIdentificacao", "12345678 9ZZ9")
        Dim e = d.Click("btGravar")
        Assert.Contains("NIF do Aluno inválido.", String.Join(vbLf, e.Messages))
        Assert.Contains("Número de identificação inválido.", String.Join(vbLf, e.Messages))
        d.Answer("OK")

        ' A Cartão do Cidadão number with its check digit, and a postcode looked up in its dialog.
        Dim cc = "1" & S.Substring(0, 7) & "0ZZ"
        Dim soma = 0
        For k = 0 To 10
            ' Digits count as their value; letters count from A = 10 up to Z = 35.
            Dim v = If(Char.IsDigit(cc(k)), AscW(cc(k)) - 48, AscW(cc(k)) - 55)
            ' The nested If belongs to the single-line If, so only even positions are doubled and
            ' only a doubled value over 9 loses 9; at position 10, Z gives 35 × 2 = 70, then 61.
            If k Mod 2 = 0 Then v *= 2 : If v > 9 Then v -= 9
            soma += v
        Next
        ' Mod binds before the minus, so this is 10 less the last digit of the sum: a sum of 143
        ' gives 7, and a sum ending in 0 gives 0.
        cc &= CStr((10 - soma Mod 10) Mod 10)
        d.SetValue("txtIdentificacao", cc)
        ' Postcode 9899 with the suffix's last three digits (its milliseconds) as CP3 and a
        ' locality carrying the suffix, so the row can be picked by locality below.
        Dim cp = d.Sql("GalmelioMISICnnStr", "INSERT INTO T_Codigos_Postais (Codigo, CP3, Localidade) VALUES (9899, @p0, @p1)", S.Substring(6, 3), "Vila " & S)
        d.Click("btProcurarLocalidade")
        d.SetValue("JCodigosPostais.txtCP4", "9899")
        d.Click("btProcurar")
        ' The row is picked by its locality in column 2, since other 9899 rows may be listed.
        d.ClickCell("DGCodigos", d.Grid("DGCodigos").Rows.FindIndex(Function(x) x(2) = "Vila " & S), 0, twice:=True)
        Assert.Equal("Vila " & S, d.Value("RegistoDadosAluno1.txtLocalidade").Text)
        ' One NIF serves both the student and the father; both are compared as integers later.
        Dim n = Nif()
        d.SetValue("txtNIF", n)
        d.SetValue("txtNIFPai", n)
        d.SetValue("txtPercursoEmMinutos", "25")
        e = d.Click("btGravar")
        Assert.Contains("Dados gravados com sucesso.", e.Messages)
        d.Answer("OK")
        Dim row = Linha(I, "SELECT NumeroProcesso, NFiscal, NFiscalPAI, Pai, Sexo, Nascimento, Tempo_Percurso, Id_TipoDocIdent, OutroDocIdent, Id_Codigo_Postal FROM I_IdentAluno WHERE Nome = @p0", "Bruno " & S)
        ' 5 is what the Cartão do Cidadão choice stores; the number itself goes to OutroDocIdent.
        Assert.Equal(5, row("Id_TipoDocIdent"))
        Assert.Equal(cc, row("OutroDocIdent"))
        Assert.Equal(cp, row("Id_Codigo_Postal"))
        ' NIFs are stored as numbers, so the string is converted before comparing.
        Assert.Equal({CInt(n), CInt(n)}, {row("NFiscal"), row("NFiscalPAI")})
        Assert.Equal("Carlos " & S, row("Pai"))
        Assert.Equal("M", row("Sexo"))
        Assert.Equal(New Date(2002, 6, 5), row("Nascimento"))
        Assert.Equal(25, row("Tempo_Percurso"))

        ' Edited and saved again, with a postcode typed by hand (Enter looks its locality up): the change is stored. (Postcode
        ' 9898 is this test's own: an earlier run's row with the same part 3 could be the one Enter finds.)
        d.Sql("GalmelioMISICnnStr", "DELETE FROM T_Codigos_Postais WHERE Codigo = 9898 AND CP3 = @p0", S.Substring(6, 3))
        Dim cp2 = d.Sql("GalmelioMISICnnStr", "INSERT INTO T_Codigos_Postais (Codigo, CP3, Localidade) VALUES (9898, @p0, @p1)", S.Substring(6, 3), "Aldeia " & S)
        d.SetValue("txtNomePai", "Daniel " & S)
        d.SetValue("RegistoDadosAluno1.txtCodPostal4", "9898")
        d.SetValue("RegistoDadosAluno1.txtCodPostal3", S.Substring(6, 3))
        ' Enter in the CP3 box looks up the locality for 9898 and these three digits.
        d.PressEnter("RegistoDadosAluno1.txtCodPostal3")
        Assert.Equal("Aldeia " & S, d.Value("RegistoDadosAluno1.txtLocalidade").Text)
        e = d.Click("btGravar")
        Assert.Contains("Dados gravados com sucesso.", e.Messages)
        ' Compared as strings because the name and the postcode key come back as different types.
        Assert.Equal({"Daniel " & S, CStr(cp2)}, Linha(I, "SELECT Pai, Id_Codigo_Postal FROM I_IdentAluno WHERE Nome = @p0", "Bruno " & S).ItemArray.Select(Function(x) CStr(x)))
        ' The success message is answered only after the database check.
        d.Answer("OK")

        ' The student's and the father's NIF cleared and saved: stored as NULL (no NIF, as one never typed); the student is
        ' found by name and opens again with the boxes empty (his travel time kept), and his export to SIGE3 sends no taxpayer number.
        d.SetValue("txtNIF", "")
        d.SetValue("txtNIFPai", "")
        Assert.Contains("Dados gravados com sucesso.", d.Click("btGravar").Messages)
        d.Answer("OK")
        Dim bruno = Linha(I, "SELECT NFiscal, NFiscalPAI, Pk_IdentAluno FROM I_IdentAluno WHERE Nome = @p0", "Bruno " & S)
        Assert.Equal({DBNull.Value, DBNull.Value}, {bruno(0), bruno(1)})
        Assert.Empty(Procura("Bruno " & S).Errors)
        Assert.Equal({"Bruno " & S, "", "", "25"}, {d.Value("txtNome").Text, d.Value("txtNIF").Text, d.Value("txtNIFPai").Text, d.Value("txtPercursoEmMinutos").Text})
        Matricula(d, S, CInt(bruno(2)))
        ' The first "Sim" confirms the export; "Não" declines the photo question, as in
        ' ExportaOAlunoParaOSige3ComESemFoto.
        d.Click("MenuIdentificacao1.btSige")
        d.Answer("Sim")
        Assert.Contains("Aluno Exportado com sucesso!", d.Answer("Não").Messages)
        d.Answer("OK")
        Dim NS As Xml.Linq.XNamespace = "http://tempuri.org/"
        ' The student is found in the server's file by ExternalID, his identity key.
        Dim u = Xml.Linq.XElement.Load(IO.Path.Combine(_sige3.Pasta, "sige3.xml")).Element("Utilizador").Elements.Single(Function(x) CStr(x.Element(NS + "ExternalID")) = CStr(bruno(2)))
        Assert.Null(u.Element(NS + "NContribuinte"))
        ' Put back in the box without saving, so the next save checks this NIF against the other
        ' student's.
        d.SetValue("txtNIF", n)

        ' Another student with the same NIF and the same document: refused, naming that student.
        d.Sql(I, "INSERT INTO I_IdentAluno (Nome, NumeroProcesso, Fk_Escola, NFiscal, Id_TipoDocIdent, OutroDocIdent) VALUES (@p0, @p1, 1, @p2, 5, @p3)", "Outro " & S, P, n, cc)
        e = d.Click("btGravar")
        Assert.Contains("O número de identificação fiscal já existe no(a) aluno(a) Outro " & S & ".", String.Join(vbLf, e.Messages))
        Assert.Contains("O número de identificação já existe no(a) aluno(a) Outro " & S & ".", String.Join(vbLf, e.Messages))
        d.Answer("OK")
    End Sub

    <Fact>
    Public Sub ExportaOAlunoParaOSige3ComESemFoto()
        Dim pasta = _sige3.Pasta
        ' Never enrolled, so his export is refused and he never appears in the file.
        Dim semTurma = Aluno(d, "Eva " & S & " Livre", P + 2)
        Dim idAluno = Aluno(d, "Eva " & S & " Lima", P + 3)
        Dim turma = Matricula(d, S, idAluno)
        Alunos(d)
        Procura(CStr(P + 2))
        d.Click("MenuIdentificacao1.btSige")
        d.Answer("Sim")
        Dim e = d.Answer("Não")
        Assert.Contains("Este aluno não se encontra matriculado.", e.Messages)
        d.Answer("OK")

        Procura(CStr(P + 3))
        d.Click("MenuIdentificacao1.btSige")
        ' Confirming the export asks about the photo; "Não" exports without it, and the second run
        ' answers "Sim".
        Assert.Contains("Deseja atualizar a foto?", d.Answer("Sim").Messages)
        e = d.Answer("Não")
        Assert.Contains("Aluno Exportado com sucesso!", e.Messages)
        Assert.Empty(e.Errors)
        d.Answer("OK")
        d.Click("MenuIdentificacao1.btSige")
        d.Answer("Sim")
        Assert.Contains("Aluno Exportado com sucesso!", d.Answer("Sim").Messages)
        Dim NS As Xml.Linq.XNamespace = "http://tempuri.org/"
        Dim dados = Xml.Linq.XElement.Load(IO.Path.Combine(pasta, "sige3.xml"))
        ' A class is sent with ExternalID "REC_" followed by its key, e.g. class 345 as "REC_345".
        Dim t = dados.Element("Turma").Elements.Single(Function(x) CStr(x.Element(NS + "ExternalID")) = "REC_" & turma)
        Assert.Equal("T" & S, CStr(t.Element(NS + "Nome")))
        Dim u = dados.Element("Utilizador").Elements.Single(Function(x) CStr(x.Element(NS + "ExternalID")) = CStr(idAluno))
        Assert.Equal("Eva " & S & " Lima", CStr(u.Element(NS + "Nome")))
        Assert.Equal(CStr(P + 3), CStr(u.Element(NS + "Processo")))
        ' The student's TurmaID equals the class's ID element, which is what links the two in the
        ' file.
        Assert.Equal(CStr(t.Element(NS + "ID")), CStr(u.Element(NS + "TurmaID")))
        Assert.DoesNotContain(dados.Element("Utilizador").Elements, Function(x) CStr(x.Element(NS + "ExternalID")) = CStr(semTurma))
    End Sub

    <Fact>
    Public Sub EscolheAProfissaoDoPaiNaLista()
        Dim idAluno = Aluno(d, "Xavier " & S & " Xisto", P + 14)
        ' The profession class and the profession go into the GalmelioMISICnnStr database, the
        ' profession tied to its class by Classe_Id.
        Dim classe = d.Sql("GalmelioMISICnnStr", "INSERT INTO ClasseProfissaoMISI (Classe_Profissao) VALUES (@p0)", "Classe " & S)
        Dim prof = d.Sql("GalmelioMISICnnStr", "INSERT INTO Profissao_Misi (Profissao, Classe_Id) VALUES (@p0, @p1)", "Oficio " & S, classe)
        Alunos(d)
        Dim e = Procura(CStr(P + 14))
        ' The number search must open the student with no dialog; the assert message names any
        ' dialog, messages and errors.
        Assert.True(e.Dialog Is Nothing AndAlso e.Errors.Count = 0, e.Dialog & ": " & String.Join(" | ", e.Messages.Concat(e.Errors)))
        d.SelectTab("TabFiliacao")
        e = d.Click("btProcurarProfissao")
        Assert.True(e.Dialog = "JSeleccionarProfissaoForm", String.Join(" | ", e.Messages.Concat(e.Errors)))
        d.SetValue("txtProc", "Nada " & S)
        ' A text matching no profession empties the list, and OK is then refused.
        Assert.Empty(d.Value("lstProfissao").Items)
        Assert.Contains("Não indicou nenhuma Profissão.", d.Click("JSeleccionarProfissaoForm.btOK").Messages)
        d.Answer("OK")

        d.SetValue("txtProc", "Oficio " & S)
        ' Matching professions are listed with a "> " prefix.
        Assert.Equal({"> Oficio " & S}, d.Value("lstProfissao").Items)
        e = d.Click("JSeleccionarProfissaoForm.btOK")
        Assert.Empty(e.Errors)
        Assert.Equal("Oficio " & S, d.Value("cmbProfissaoPai").Text)
        Assert.Contains("Dados gravados com sucesso.", d.Click("MenuIdentificacao1.btGravar").Messages)
        d.Answer("OK")
        ' The father's profession is saved as the profession's key in Codigo_Socio_Pai.
        Assert.Equal(prof, Linha(I, "SELECT Codigo_Socio_Pai FROM I_IdentAluno WHERE Pk_IdentAluno = @p0", idAluno)(0))

        ' Saved with Filiação shown (its NIFs left blank), the student is found and opens again.
        e = Procura(CStr(P + 14))
        Assert.True(e.Errors.Count = 0, String.Join(" | ", e.Errors))
        Assert.Equal("Xavier " & S & " Xisto", d.Value("txtNome").Text)
    End Sub
    <Fact>
    Public Sub RepoeOLoginDoAlunoNoSite()
        ' This student has no document number, so resetting his login is refused.
        Aluno(d, "Rui " & S & " Semdoc", P + 4)
        Dim idAluno = Aluno(d, "Rui " & S & " Reis", P + 5)
        ' Document type 5 with number "8" followed by the process, e.g. P + 5 = 712350 gives
        ' "8712350".
        d.Sql(I, "UPDATE I_IdentAluno SET Id_TipoDocIdent = 5, OutroDocIdent = @p0 WHERE Pk_IdentAluno = @p1", "8" & (P + 5), idAluno)
        Alunos(d)
        Procura(CStr(P + 4))
        d.Click("MenuIdentificacao1.btResetPW")
        Dim e = d.Answer("Sim")
        Assert.Contains("O aluno não tem número de identificação.", e.Messages)
        d.Answer("OK")

        Procura(CStr(P + 5))
        Assert.Contains("Restaurar o login original para o aluno Rui " & S & " Reis?", d.Click("MenuIdentificacao1.btResetPW").Messages)
        e = d.Answer("Sim")
        Assert.Contains("Login e password regeneradas, o aluno pode entrar no site com o processo e nº de identificação.", e.Messages)
        d.Answer("OK")
        ' The regenerated login is the process number and the password the document number, read
        ' from the ConexaoUtilizadores database.
        Assert.Equal(1, d.Query("ConexaoUtilizadores", "SELECT Login FROM Utilizador WHERE Login = @p0 AND Password = @p1", CStr(P + 5), "8" & (P + 5)).Rows.Count)
    End Sub
    <Fact>
    Public Sub ListaOsMatriculadosEAbreAMatriculaSemFaturacao()
        Dim idAluno = Aluno(d, "Ines " & S & " Matos", P + 6)
        Matricula(d, S, idAluno)
        Alunos(d)
        ' Ticking the box lists the enrolled students in the results dialog.
        Dim e = d.Click("ckbAlunosMatriculados")
        Assert.Equal("JResultadosDaPesquisa", e.Dialog)
        Dim g = d.Grid("DGResultados")
        Dim k = g.Rows.FindIndex(Function(x) x(0) = CStr(P + 6))
        Assert.True(k >= 0)
        ' After the process number the row holds the name, a year column and the class name.
        Assert.Equal({"Ines " & S & " Matos", "10(1)", "T" & S}, g.Rows(k).Skip(1))
        d.ClickCell("DGResultados", k, 0, twice:=True)
        Assert.Equal("Ines " & S & " Matos", d.Value("txtNome").Text)
        Dim tabs = d.Value("TabAlunos").Items
        ' Tab captions are matched by fragments: one contains "Matr" and none contains "Fatura".
        Assert.Contains(tabs, Function(x) x.Contains("Matr"))
        Assert.DoesNotContain(tabs, Function(x) x.Contains("Fatura"))
        Assert.Single(d.Value("MenuMatriculaNew1.cmbMatriculas").Items)
    End Sub

    <Fact>
    Public Sub ExportaTurmasParaOSige3DepoisDeConfigurarOsEscaloes()
        Dim pasta = _sige3.Pasta
        Dim idAluno = Aluno(d, "Luis " & S & " Lobo", P + 7)
        Matricula(d, S, idAluno)
        ' Removing this school's 2026 equivalence row makes the export refuse until the levels are
        ' configured.
        d.Sql(R, "DELETE FROM EquivEscalaoSIGE3 WHERE Fk_Escola = 1 AND AnoLectivo = 2026")
        Alunos(d)
        d.Click("ProcurarIdentificacao2.btSige")
        Dim g = d.Grid("DGTurmas")
        ' Only this test's class row is ticked.
        d.SetCell("DGTurmas", g.Rows.FindIndex(Function(x) x(1) = "T" & S), "dgtSeleccionar", "True")
        Dim e = d.Click("JActualizaTurmasSige.cmdGo")
        Assert.Contains("Ainda não configurou os Escalões (botão 'E').", e.Messages)
        d.Answer("OK")

        d.Click("btEquivalencias")
        ' The last level in the list is chosen; the stored value is then checked to be non-zero.
        d.SetValue("cmbEscalaoNormal", d.Value("cmbEscalaoNormal").Items.Last())
        d.Click("JEquivalenciaEscaloesSige3.cmdGo")
        Assert.NotEqual(0, d.Query(R, "SELECT IDEscalaoNormalSIGE3_Recorrente FROM EquivEscalaoSIGE3 WHERE Fk_Escola = 1 AND AnoLectivo = 2026").Rows(0)(0))
        e = d.Click("JActualizaTurmasSige.cmdGo")
        Assert.Equal("MyYesOrNoMessageBox", e.Dialog)
        e = d.Answer("Sim")
        ' The result message may come later, so the screen is polled up to 50 times, 200 ms apart
        ' (about 10 seconds).
        For k = 1 To 50
            If e.Messages.Any(Function(x) x.StartsWith("Foram actualizadas")) Then Exit For
            Threading.Thread.Sleep(200)
            e = d.Screen()
        Next
        ' One class was ticked, so one class is reported updated.
        Assert.Contains(e.Messages, Function(x) x.StartsWith("Foram actualizadas 1 Turmas num total de"))
        d.Answer("OK")
        Dim NS As Xml.Linq.XNamespace = "http://tempuri.org/"
        Dim dados = Xml.Linq.XElement.Load(IO.Path.Combine(pasta, "sige3.xml"))
        Dim u = dados.Element("Utilizador").Elements.Single(Function(x) CStr(x.Element(NS + "ExternalID")) = CStr(idAluno))
        Assert.NotNull(u.Element(NS + "TurmaID"))

        ' Every student of SIGE3 put without class.
        Assert.Contains("Colocar todos os alunos Sem Turma no programa S.I.G.E ?", d.Click("cmdAnulaTurmas").Messages)
        e = d.Answer("Sim")
        Assert.Empty(e.Errors)
        Assert.Contains("Dados actualizados", e.Messages)
        d.Answer("OK")
        dados = Xml.Linq.XElement.Load(IO.Path.Combine(pasta, "sige3.xml"))
        Assert.DoesNotContain(dados.Element("Utilizador").Elements, Function(x) x.Element(NS + "TurmaID") IsNot Nothing)
    End Sub
    ' The student's qualification record of the class course's official course (same internal code), as the program's
    ' enrolment makes it: the class's discipline with its three modules (12th-year columns), the first graded 12 on 30-06-2026; the
    ' class course offers the discipline in years 1-3. Gives the enrolment's class.
    Private Function MatriculaComHabilitacao(idAluno As Integer) As Integer
        Dim turma = Matricula(d, S, idAluno, 1, 6)
        ' Finds the discipline Matricula made by its code "D1" plus the suffix, then that
        ' discipline's curriculum line.
        Dim disc = d.Query(R, "SELECT Pk_Disciplina FROM C_Disciplina WHERE Sigla = @p0", "D1" & S).Rows(0)(0)
        Dim matriz = d.Query(R, "SELECT Pk_MatrizCurricular FROM C_MatrizCurricular WHERE Fk_Disciplina = @p0", disc).Rows(0)(0)
        For ano = 1 To 3
            ' Distribution rows for years 1 to 3, with no school or order.
            d.Sql(R, "INSERT INTO C_DistribuicaoCurricular (Ano, Fk_MatrizCurricular) VALUES (@p0, @p1)", ano, matriz)
        Next
        ' Same abbreviation and internal code, "C" plus the suffix, as the class course Matricula
        ' made, which ties the two courses.
        Dim oficial = d.Sql(R, "INSERT INTO C_Curso (Nome, Abreviatura, CodigoInterno, Fk_Escola, Fk_SistemaEnsino, CursoOficial) VALUES (@p0, @p1, @p1, 1, 2, 1)", "Oficial " & S, "C" & S)
        Dim hab = d.Sql(R, "INSERT INTO HabilitacoesRecorrente (Fk_Aluno, Fk_Curso, NomeCurso) VALUES (@p0, @p1, @p2)", idAluno, oficial, "Oficial " & S)
        Dim habD = d.Sql(R, "INSERT INTO HabilitacoesRecorrenteDisciplina (Fk_HabilitacoesRecorrente, Fk_Disciplina, Fk_GrupoOpcaoDisciplina, Fk_Componente, NomeDisciplina) VALUES (@p0, @p1, 0, 0, @p2)", hab, disc, "Disciplina1 " & S)
        For m = 1 To 3
            ' Module 1 gets 12 dated 30 June 2026; modules 2 and 3 get 0 and a NULL date; all
            ' start in situation 0.
            d.Sql(R, "INSERT INTO HabilitacoesRecorrenteDisciplinasModulo (Fk_HabilitacoesRecorrenteDisciplinas, Fk_Modulo, Nota, DataNota, Fk_Situacao) VALUES (@p0, @p1, @p2, @p3, 0)", habD, m, If(m = 1, 12, 0), If(m = 1, New Date(2026, 6, 30), CObj(DBNull.Value)))
        Next
        Return turma
    End Function

    Private Function SituacoesDosModulos(idAluno As Integer) As Integer()
        ' Situations ordered by module number and turned to integers, so index 0 is module 1.
        Return d.Query(R, "SELECT m.Fk_Situacao FROM HabilitacoesRecorrenteDisciplinasModulo m JOIN HabilitacoesRecorrenteDisciplina h ON h.Pk_HabilitacoesRecorrenteDisciplinas = m.Fk_HabilitacoesRecorrenteDisciplinas JOIN HabilitacoesRecorrente r ON r.Pk_HabilitacoesRecorrente = h.Fk_HabilitacoesRecorrente WHERE r.Fk_Aluno = @p0 ORDER BY m.Fk_Modulo", idAluno).Rows.Cast(Of DataRow).Select(Function(x) CInt(x(0))).ToArray()
    End Function

    <Fact>
    Public Sub MatriculaMostraOsModulosEAlteraASituacaoDeUm()
        Dim idAluno = Aluno(d, "Tiago " & S & " Teles", P + 12)
        MatriculaComHabilitacao(idAluno)
        Abre(d, P + 12, "TabMatricula")
        Dim g = d.Grid("DGMatricula")
        Assert.Equal("Disciplina1 " & S, Assert.Single(g.Rows)(0))
        ' dgtM112 is module 1's 12th-year column, showing the seeded 12.
        Assert.Equal("12", g.Cell(0, "dgtM112"))

        ' A graded module can't change its situation; the second one is set to A (8).
        Dim e = d.ClickCell("DGMatricula", 0, "dgtM212", twice:=True)
        Assert.Equal("JAlteraModulo", e.Dialog)
        ' Module 1 already has a grade, so its situation box is disabled.
        Assert.False(d.Value("cmbSituacao1").Enabled)
        d.SetValue("cmbSituacao2", "A")
        e = d.Click("JAlteraModulo.btGravar")
        Assert.Empty(e.Errors)
        ' Only module 2 changed, to 8; the other two keep 0.
        Assert.Equal({0, 8, 0}, SituacoesDosModulos(idAluno))
    End Sub

    <Fact>
    Public Sub ConfiguraAsSituacoesPNPDosModulosDaMatricula()
        Dim idAluno = Aluno(d, "Vera " & S & " Valente", P + 13)
        MatriculaComHabilitacao(idAluno)
        Abre(d, P + 13, "TabMatricula")
        ' Button1 opens the situation configuration dialog.
        Dim e = d.Click("MenuMatriculaNew1.Button1")
        Assert.Equal("JConfiguracaoHab", e.Dialog)
        ' A module with no situation of its own shows the enrolment line's (P).
        Dim g = d.Grid("JConfiguracaoHab.DG")
        ' The first four cells are the discipline name and modules 1 to 3.
        Assert.Equal({"Disciplina1 " & S, "P", "P", "P"}, Assert.Single(g.Rows).Take(4))
        d.SetCell("JConfiguracaoHab.DG", 0, "dgtMod3", "NP")
        e = d.Click("JConfiguracaoHab.btGravar")
        Assert.Empty(e.Errors)
        ' Saving writes every module's situation, not only the edited one: P stores 6 for modules
        ' 1 and 2 and NP stores 7 for module 3, where all three were 0.
        Assert.Equal({6, 6, 7}, SituacoesDosModulos(idAluno))
    End Sub
    <Fact>
    Public Sub AdicionaEApagaUmaHabilitacaoDoAluno()
        Dim idAluno = Aluno(d, "Paulo " & S & " Pires", P + 9)
        ' An official course with two active disciplines in its official curriculum.
        Dim curso = d.Sql(R, "INSERT INTO C_Curso (Nome, Abreviatura, CodigoInterno, Fk_Escola, Fk_SistemaEnsino, CursoOficial) VALUES (@p0, @p1, @p1, 1, 2, 1)", "Curso Oficial " & S, "O" & S)
        For k = 1 To 2
            Dim disc = d.Sql(R, "INSERT INTO C_Disciplina (NomeExtenso, Sigla) VALUES (@p0, @p1)", "Área" & k & " " & S, "A" & k & S)
            d.Sql(R, "INSERT INTO C_MatrizCurricular (Fk_Curso, Fk_Disciplina, Ativo, Ordem, MatrizOficial) VALUES (@p0, @p1, 1, @p2, 1)", curso, disc, k)
        Next
        Abre(d, P + 9, "TabHabilitacoes")
        Dim e = d.Click("MenuHabilitacoes1.btAdicionar")
        Assert.Equal("JCurriculos", e.Dialog)
        ' The first course's disciplines show as the dialog opens.
        Assert.NotEmpty(d.Grid("DGDisciplinas").Rows)
        d.SetValue("cmbCurriculos", "Curso Oficial " & S)
        ' Choosing the course replaces the grid with its two disciplines in curriculum order.
        Assert.Equal({"Área1 " & S, "Área2 " & S}, d.Grid("DGDisciplinas").Rows.Select(Function(x) x(0)))
        ' Only the first discipline is ticked, so one discipline row is expected.
        d.SetCell("DGDisciplinas", 0, "ckbAdicionar", "True")
        e = d.Click("JCurriculos.btGravar")
        Assert.Empty(e.Errors)
        ' One joined row means one qualification holding one discipline for this course.
        Dim habs = d.Query(R, "SELECT h.Pk_HabilitacoesRecorrente, d.Fk_Disciplina FROM HabilitacoesRecorrente h JOIN HabilitacoesRecorrenteDisciplina d ON d.Fk_HabilitacoesRecorrente = h.Pk_HabilitacoesRecorrente WHERE h.Fk_Aluno = @p0 AND h.Fk_Curso = @p1", idAluno, curso).Rows
        Assert.Equal(1, habs.Count)
        Assert.Single(d.Value("cmbHabilitacoes").Items)

        Assert.Contains("Tem a certeza que quer apagar este habilitação?", d.Click("MenuHabilitacoes1.btApagar").Messages)
        e = d.Answer("Sim")
        Assert.Empty(e.Errors)
        ' Deleting the qualification leaves the student with none.
        Assert.Equal(0, d.Query(R, "SELECT Pk_HabilitacoesRecorrente FROM HabilitacoesRecorrente WHERE Fk_Aluno = @p0", idAluno).Rows.Count)
    End Sub

    <Fact>
    Public Sub JustificaUmaFaltaDaMatriculaNoSeparadorFaltas()
        Dim idAluno = Aluno(d, "Rita " & S & " Faria", P + 10)
        Matricula(d, S, idAluno)
        ' Matricula with its default of one discipline makes exactly one enrolment line.
        Dim linha = CInt(d.Query(R, "SELECT l.Pk_LinhaMatricula FROM M_LinhaMatricula l JOIN M_Matricula m ON m.Pk_Matricula = l.Fk_Matricula WHERE m.Fk_Aluno = @p0", idAluno).Rows(0)(0))
        ' One absence dated 10 November 2026, given one time unit of type 1 on the next line.
        Dim falta = d.Sql(R, "INSERT INTO LinhaMatriculaFalta (DataFalta, Fk_LinhaMatricula) VALUES ('2026-11-10', @p0)", linha)
        d.Sql(R, "INSERT INTO TempoTipoFalta (Fk_LinhaMatriculaFalta, Fk_TipoFalta, Tempo) VALUES (@p0, 1, 1)", falta)
        Abre(d, P + 10, "tabFaltas")
        Dim g = d.Grid("DGFaltasPorDisciplina")
        Assert.Equal("Disciplina1 " & S, Assert.Single(g.Rows)(1))

        ' Unticking the only type leaves the absence with none: refused.
        d.ClickCell("DGFaltasPorDisciplina", 0, 3)
        Dim e = d.Click("MenuAlunos.btGuardar")
        Assert.Contains("Não pode assinalar mais do que um tipo de Falta.", e.Messages)
        d.Answer("OK")

        ' Column 4 ticks another type; the saved time now has type 4.
        d.ClickCell("DGFaltasPorDisciplina", 0, 4)
        e = d.Click("MenuAlunos.btGuardar")
        Assert.Empty(e.Errors)
        Assert.Equal(4, d.Query(R, "SELECT Fk_TipoFalta FROM TempoTipoFalta WHERE Fk_LinhaMatriculaFalta = @p0", falta).Rows(0)(0))
    End Sub
    <Fact>
    Public Sub RegistaUmaVacinaDoAluno()
        Dim idAluno = Aluno(d, "Sara " & S & " Vaz", P + 11)
        ' An obligatory vaccine type named with the suffix, so the combo choice below is unique.
        Dim vacina = d.Sql(I, "INSERT INTO D_TipoVacina (Vacina, Obrigatoria) VALUES (@p0, 1)", "Tétano " & S)
        Alunos(d)
        Procura(CStr(P + 11))
        Assert.Equal("JVacinasForm", d.Click("RegistoDadosAluno1.btNovo").Dialog)
        ' Saving without a date is refused.
        Dim e = d.Click("JVacinasForm.btGravar")
        Assert.Contains("Não indicou a Data da Vacina.", String.Join(vbLf, e.Messages))
        d.Answer("OK")
        ' The date goes through the same date dialog as the birth date.
        d.Click("msktxtDataVacina")
        d.SetValue("txtData", "01-10-2026")
        d.Click("cmdOK")
        d.SetValue("cmbNomeVacina", "Tétano " & S)
        e = d.Click("JVacinasForm.btGravar")
        Assert.Empty(e.Errors)
        Assert.Contains("Tétano " & S, d.Grid("DGVacinas").Rows.SelectMany(Function(x) x))
        ' The vaccine row is read back only after the student's own save.
        Assert.Contains("Dados gravados com sucesso.", d.Click("MenuIdentificacao1.btGravar").Messages)
        d.Answer("OK")
        Dim v = Linha(I, "SELECT Id_Vacina, Ultima_Dose FROM I_BoletimVacinas WHERE Id_Aluno = @p0", idAluno)
        Assert.Equal(vacina, v("Id_Vacina"))

        ' Reopened, the student's vaccine shows its name and that it is obligatory.
        Procura(CStr(P + 11))
        Dim g = d.Grid("DGVacinas")
        ' The obligatory flag comes from the vaccine type and shows as "True".
        Assert.Equal({"Tétano " & S, "True"}, {g.Cell(0, "VacinaColumntxt"), g.Cell(0, "dgckbObrigatoriedadeDaVacina")})
    End Sub
End Class
