Imports Xunit

''' <summary>Área Administrativa › Alunos, the Habilitações and Documentos tabs, on students made here.</summary>
<Collection("Programa")>
Public Class AlunosHabilitacoesTests
    ''' <summary>
    ''' Name of the connection string for the course, discipline and qualification rows here; the
    ''' documents table is read through ImagensCnnStr instead.
    ''' </summary>
    Private Const R As String = "RecorrenteCnnStr"
    Private ReadOnly d As Driver
    ''' <summary>
    ''' Time of day as nine digits (HHmmssfff), e.g. 14:03:07.125 gives "140307125"; xUnit builds
    ''' one instance per test, so each test appends its own suffix to names and codes, keeping its
    ''' rows apart from earlier runs' rows.
    ''' </summary>
    Private ReadOnly S As String = Now.ToString("HHmmssfff")
    Private ReadOnly P As Integer

    Public Sub New(f As ProgramaFixture)
        d = f.Driver
        ' Base 500000 keeps these process numbers (500000 to 699999, plus 19) apart from
        ' AlunosTests' block from 700000; the four tests here use P to P + 3.
        P = AlunosTests.Processos(d, 500000)
    End Sub

    ''' <summary>
    ''' Fails the test with every error of the screen, joined one per line, as the message, so the
    ''' report shows what the program raised.
    ''' </summary>
    Private Sub Ok(e As Ecra)
        Assert.True(e.Errors.Count = 0, String.Join(vbLf, e.Errors))
    End Sub

    ' An official course (internal code 4: no course average) with two disciplines (the second with no distribution, so
    ' no modules), and the student's qualification in it holding the first one with module grades; gives that row.
    Private Function Habilitacao(idAluno As Integer, ParamArray notas() As Integer) As Integer
        Dim curso = d.Sql(R, "INSERT INTO C_Curso (Nome, Abreviatura, CodigoInterno, Fk_Escola, Fk_SistemaEnsino, CursoOficial) VALUES (@p0, @p1, '4', 1, 2, 1)", "Curso Hab " & S, "H" & S)
        Dim discs As New List(Of Integer)
        For k = 1 To 2
            discs.Add(d.Sql(R, "INSERT INTO C_Disciplina (NomeExtenso, Sigla) VALUES (@p0, @p1)", "Disc" & k & " " & S, "E" & k & S))
            Dim matriz = d.Sql(R, "INSERT INTO C_MatrizCurricular (Fk_Curso, Fk_Disciplina, Fk_GrupoOpcaoDisciplinar, Ativo, Ordem, MatrizOficial) VALUES (@p0, @p1, 0, 1, @p2, 1)", curso, discs.Last, k)
            If k = 1 Then d.Sql(R, "INSERT INTO C_DistribuicaoCurricular (Ano, Fk_Escola, Fk_MatrizCurricular, Ordem) VALUES (10, 1, @p0, 1)", matriz)
        Next
        Dim hab = d.Sql(R, "INSERT INTO HabilitacoesRecorrente (Fk_Aluno, Fk_Curso, NomeCurso, MediaCurso, MediaAcessoES, DataCartaCurso, Data) VALUES (@p0, @p1, @p2, 0, 0, '1900-01-01', '1900-01-01')", idAluno, curso, "Curso Hab " & S)
        Dim hd = d.Sql(R, "INSERT INTO HabilitacoesRecorrenteDisciplina (Fk_HabilitacoesRecorrente, Fk_Disciplina, Fk_GrupoOpcaoDisciplina, Fk_Componente, NomeDisciplina, ClassificacaoFinal) VALUES (@p0, @p1, 0, 1, @p2, 0)", hab, discs(0), "Disc1 " & S)
        ' Each grade becomes module k + 1, so 12, 14, 15 give modules 1 to 3; a 0 grade still
        ' makes a module row, and every row is dated 30-06-2026.
        For k = 0 To notas.Length - 1
            d.Sql(R, "INSERT INTO HabilitacoesRecorrenteDisciplinasModulo (Fk_HabilitacoesRecorrenteDisciplinas, Fk_Modulo, Nota, DataNota, NotaEquivalencia, AprovacaoAdministrativa) VALUES (@p0, @p1, @p2, '2026-06-30', 0, 0)", hd, k + 1, notas(k))
        Next
        ' hd is the qualification's discipline row, which the tests use to read back its final
        ' grade and its modules.
        Return hd
    End Function

    <Fact>
    Public Sub NotasFinaisPorDisciplinaRecalculaGravaAdicionaERemove()
        Dim idAluno = AlunosTests.Aluno(d, "Hugo " & S & " Horta", P)
        Dim hd = Habilitacao(idAluno, 12, 14, 15)
        Dim e = AlunosTests.Abre(d, P, "TabHabilitacoes")
        Ok(e)
        ' Column 1 of the final-grade grid holds the discipline name; only the first discipline is
        ' in the qualification, so there is exactly one row.
        Assert.Equal("Disc1 " & S, Assert.Single(d.Grid("DGNotaFinalPorDisciplina").Rows)(1))

        ' A final grade over 20 is put back as it was.
        d.SetCell("DGNotaFinalPorDisciplina", 0, "dgtClassificacaoFinal", "25")
        ' The cell returns to 0, the grade Habilitacao seeded, rather than being capped at 20.
        Assert.Equal("0", d.Grid("DGNotaFinalPorDisciplina").Cell(0, "dgtClassificacaoFinal"))

        ' Recalculated from the modules: (12 + 14 + 15) / 3 rounds to 14; this course has no course average.
        d.Click("NotaFinalPorDisciplinaNew1.btRecalcular")
        ' The recalculation is confirmed first; that answer brings the message that no course
        ' average can be computed, which needs its own OK before the grid is read.
        e = d.Answer("Sim")
        Assert.Contains("Não é possivel calcular a média final.", e.Messages)
        d.Answer("OK")
        Assert.Equal("14", d.Grid("DGNotaFinalPorDisciplina").Cell(0, "dgtClassificacaoFinal"))
        e = d.Click("NotaFinalPorDisciplinaNew1.btGravar")
        Ok(e)
        ' Read back by the discipline row's key to prove the grid value reached the database.
        Assert.Equal(14D, CDec(d.Query(R, "SELECT ClassificacaoFinal FROM HabilitacoesRecorrenteDisciplina WHERE Pk_HabilitacoesRecorrenteDisciplinas = @p0", hd).Rows(0)(0)))

        ' The course's other discipline added through JAddDisciplina, then shown.
        Assert.Equal("JAddDisciplina", d.Click("NotaFinalPorDisciplinaNew1.btAdicionarDisciplina").Dialog)
        ' Disc1 is already held, so the dialog lists only the course's other discipline.
        Assert.Equal("Disc2 " & S, Assert.Single(d.Grid("JAddDisciplina.DGDisciplinas").Rows)(0))
        d.SetCell("JAddDisciplina.DGDisciplinas", 0, "ckbAdicionar", "True")
        e = d.Click("JAddDisciplina.btGravar")
        Ok(e)
        Dim g = d.Grid("DGNotaFinalPorDisciplina")
        ' Found by name, not position, since the grid order after adding isn't assumed.
        Dim k = g.Rows.FindIndex(Function(x) x(1) = "Disc2 " & S)
        Assert.True(k >= 0)
        ' Clicking the name selects that discipline; the removal below acts on this selection, so
        ' this click is what makes Disc2, not Disc1, go.
        e = d.ClickCell("DGNotaFinalPorDisciplina", k, "dgtNomeDisciplina")
        Ok(e)
        Assert.Equal("Disc2 " & S, d.Value("lblNomeDisciplina").Text)
        Dim sql = "SELECT Pk_HabilitacoesRecorrenteDisciplinas FROM HabilitacoesRecorrenteDisciplina WHERE NomeDisciplina = @p0"
        ' The name carries this run's suffix, so one row means exactly the added discipline was
        ' stored.
        Assert.Equal(1, d.Query(R, sql, "Disc2 " & S).Rows.Count)

        ' And removed again.
        Assert.Contains("Ao apagar a(s) disciplina(s) vai apagar todos os módulos associados e as respetivas notas.", d.Click("NotaFinalPorDisciplinaNew1.btRemoveDisciplina").Messages)
        e = d.Answer("Sim")
        Ok(e)
        Assert.Equal({"Disc1 " & S}, d.Grid("DGNotaFinalPorDisciplina").Rows.Select(Function(x) x(1)))
        Assert.Equal(0, d.Query(R, sql, "Disc2 " & S).Rows.Count)

        ' The training component (F column) is stored at once: E is the specific one. (Last: under Mono the grid
        ' refilled while its cell is being edited can't be cleared again.)
        e = d.SetCell("DGNotaFinalPorDisciplina", 0, "dgtFormacao", "E")
        Ok(e)
        ' Read straight from the database with no save click, showing the value is written when
        ' the cell is set; 2 is stored for E, where Habilitacao seeded 1.
        Assert.Equal(2, d.Query(R, "SELECT Fk_Componente FROM HabilitacoesRecorrenteDisciplina WHERE Pk_HabilitacoesRecorrenteDisciplinas = @p0", hd).Rows(0)(0))
        Assert.Equal("E", d.Grid("DGNotaFinalPorDisciplina").Cell(0, "dgtFormacao"))

        ' The qualification in the seed's official course Ciências e Tecnologias (internal code 1) recalculated too: its
        ' course average needs disciplines the seed doesn't hold.
        d.Sql(R, "UPDATE HabilitacoesRecorrente SET Fk_Curso = 1 WHERE Fk_Aluno = @p0", idAluno)
        ' Reopened so the screen reloads the qualification with its changed course before
        ' recalculating.
        AlunosTests.Abre(d, P, "TabHabilitacoes")
        d.Click("NotaFinalPorDisciplinaNew1.btRecalcular")
        e = d.Answer("Sim")
        Ok(e)
        Assert.Contains("Não é possivel calcular a média final.", e.Messages)
    End Sub

    <Fact>
    Public Sub NotasDosModulosGravaEApagaUmModulo()
        Dim idAluno = AlunosTests.Aluno(d, "Ivo " & S & " Inacio", P + 1)
        ' The 0 grades leave modules 2 and 3 without a grade, so only module 1 holds a value.
        Dim hd = Habilitacao(idAluno, 12, 0, 0)
        AlunosTests.Abre(d, P + 1, "TabHabilitacoes")
        ' Selecting the discipline fills the module grid with that discipline's modules.
        d.ClickCell("DGNotaFinalPorDisciplina", 0, "dgtNomeDisciplina")
        Assert.Equal({"Módulo 1", "Módulo 2", "Módulo 3"}, d.Grid("DGNotaPorModulo").Rows.Select(Function(x) x(0)))

        ' A module grade under 10 is refused and nothing is saved.
        d.SetCell("DGNotaPorModulo", 1, "dgtNotaModulo", "9")
        Dim e = d.Click("ClassificacaoPorModuloNew1.btGravar")
        Assert.Contains("Os seguintes módulos têm notas inválidas (devem ser entre 10 e 20):" & Environment.NewLine & "-Módulo 2", e.Messages)
        d.Answer("OK")
        Dim sql = "SELECT Nota, DataNota FROM HabilitacoesRecorrenteDisciplinasModulo WHERE Fk_HabilitacoesRecorrenteDisciplinas = @p0 ORDER BY Fk_Modulo"
        ' Rows come ordered by Fk_Modulo, so Rows(1) is Módulo 2, still 0 after the refused save.
        Assert.Equal(0D, CDec(d.Query(R, sql, hd).Rows(1)(0)))

        d.SetCell("DGNotaPorModulo", 1, "dgtNotaModulo", "17")
        ' Dates are typed as dd-MM-yyyy; 15-07-2026 reads back as 15 July 2026.
        d.SetCell("DGNotaPorModulo", 1, "dgtData", "15-07-2026")
        e = d.Click("ClassificacaoPorModuloNew1.btGravar")
        Ok(e)
        Dim linhas = d.Query(R, sql, hd).Rows
        Assert.Equal(17D, CDec(linhas(1)(0)))
        Assert.Equal(New Date(2026, 7, 15), linhas(1)(1))
        ' Module 1's 12 is untouched by saving module 2.
        Assert.Equal(12D, CDec(linhas(0)(0)))

        ' The first module's grade cleared: saved as no grade (0, no date), not the old 12.
        d.SetCell("DGNotaPorModulo", 0, "dgtNotaModulo", "")
        e = d.Click("ClassificacaoPorModuloNew1.btGravar")
        Ok(e)
        linhas = d.Query(R, sql, hd).Rows
        Assert.Equal(0D, CDec(linhas(0)(0)))
        ' The missing date is stored as 1 January 1900.
        Assert.Equal(New Date(1900, 1, 1), linhas(0)(1))

        ' The third module deleted (administrator).
        d.ClickCell("DGNotaPorModulo", 2, "dgtModulo")
        Assert.Contains("Deseja apagar o modulo selecionado?", d.Click("btApagaModulo").Messages)
        e = d.Answer("Sim")
        Ok(e)
        ' Both the table and the grid drop from three modules to two.
        Assert.Equal(2, d.Query(R, sql, hd).Rows.Count)
        Assert.Equal(2, d.Grid("DGNotaPorModulo").Rows.Count)
    End Sub

    <Fact>
    Public Sub ResultadosDaHabilitacaoGravados()
        Dim idAluno = AlunosTests.Aluno(d, "Joana " & S & " Jesus", P + 2)
        Dim hd = Habilitacao(idAluno, 12, 14, 15)
        AlunosTests.Abre(d, P + 2, "TabHabilitacoes")
        ' These values reach HabilitacoesRecorrente only when btGravar is clicked; the query after
        ' it reads them back together.
        d.SetValue("txtMediaCurso", "15")
        d.SetValue("txtMediaAcessoEnsinoSuperior", "153")
        ' A school year that isn't four digits is stored empty.
        d.SetValue("txtAnoLectivoConclusao_AnoInicio", "202")
        d.SetValue("mskData", "30-06-2026")
        d.SetValue("txtLivroTermos", "3")
        d.SetValue("txtFolhaTermos", "12")
        Dim e = d.Click("DadosHabilitacoesNew1.btGravar")
        Assert.Contains("Dados gravados com sucesso.", e.Messages)
        d.Answer("OK")
        Dim sql = "SELECT h.MediaCurso, h.MediaAcessoES, h.AnoLectivoConclusao, h.Data, h.TermoLivro, h.TermoFolha FROM HabilitacoesRecorrente h JOIN HabilitacoesRecorrenteDisciplina d ON d.Fk_HabilitacoesRecorrente = h.Pk_HabilitacoesRecorrente WHERE d.Pk_HabilitacoesRecorrenteDisciplinas = @p0"
        Dim h = d.Query(R, sql, hd).Rows(0)
        ' Both averages are decimals formatted with no places and the date as dd-MM-yyyy; the year
        ' typed as "202" comes back empty.
        Assert.Equal({"15", "153", "", "30-06-2026", "3", "12"}, {CDec(h(0)).ToString("0"), CDec(h(1)).ToString("0"), CStr(h(2)), CDate(h(3)).ToString("dd-MM-yyyy"), CStr(h(4)), CStr(h(5))})

        d.SetValue("txtAnoLectivoConclusao_AnoInicio", "2025")
        ' A four-digit start year fills the end box with the next year's last two digits: 2025
        ' gives "26".
        Assert.Equal("26", d.Value("txtAnoLectivoConclusao_AnoFim").Text)
        d.Click("DadosHabilitacoesNew1.btGravar")
        d.Answer("OK")
        Assert.Equal("2025", d.Query(R, sql, hd).Rows(0)(2))
    End Sub

    <Fact>
    Public Sub DocumentosDoAlunoCarregaListaDescarregaEApaga()
        Dim idAluno = AlunosTests.Aluno(d, "Luis " & S & " Lopes", P + 3)
        ' The temp file's name carries the suffix so runs don't share it; it is deleted at the end
        ' of the test.
        Dim ficheiro = IO.Path.Combine(IO.Path.GetTempPath(), "certificado" & S & ".txt")
        IO.File.WriteAllText(ficheiro, "Certificado " & S)
        AlunosTests.Abre(d, P + 3, "TabDocumentos")
        Assert.Equal("JAdicionarFicheiros", d.Click("MenuDocumentos1.btNovo").Dialog)
        ' An impossible date is refused.
        d.SetValue("msktxtData", "31-02-2026")
        Assert.Contains("A data não é válida.", d.Click("CmdGravar").Messages)
        d.Answer("OK")
        d.SetValue("msktxtData", "10-12-2026")
        d.SetValue("txtEntidade", "Escola " & S)
        d.SetValue("txtAssunto", "Certificado")
        ' Double-clicking the file box opens a file dialog; the path goes into its ComboBox and
        ' "Open" picks it.
        d.Click("txtFicheiro", twice:=True)
        d.SetValue("ComboBox", ficheiro)
        d.Answer("Open")
        Dim e = d.Click("CmdGravar")
        Ok(e)
        Dim g = d.Grid("DGDocumentos")
        ' Slashes become dashes so the date compares as 10-12-2026 whatever separator the grid
        ' shows.
        Assert.Equal({"10-12-2026", "Escola " & S, "Certificado", IO.Path.GetFileName(ficheiro)}, Assert.Single(g.Rows).Select(Function(x) x.Replace("/", "-")))

        ' Selecting the row picks the document that btDescarregar then downloads.
        d.ClickCell("DGDocumentos", 0, "dgtAssunto")
        e = d.Click("btDescarregar")
        Ok(e)
        Dim f = d.LastDownload()
        Assert.Equal(IO.Path.GetFileName(ficheiro), f.Name)
        ' The download keeps the file's original name and the text written at the start.
        Assert.Equal("Certificado " & S, f.Text)

        Assert.Contains("Apagar o Documento seleccionado?", d.Click("MenuDocumentos1.btApagar").Messages)
        d.Answer("Sim")
        Assert.Empty(d.Grid("DGDocumentos").Rows)
        ' Documents are held under ImagensCnnStr, not R, so the deletion is checked there.
        Assert.Equal(0, d.Query("ImagensCnnStr", "SELECT Pk_DocumentoAluno FROM DocumentosAluno WHERE Fk_Aluno = @p0", idAluno).Rows.Count)
        IO.File.Delete(ficheiro)
    End Sub
End Class
