Imports Xunit

''' <summary>Área Administrativa › Alunos, the Habilitações and Documentos tabs (issue 16), on students made here.</summary>
<Collection("Programa")>
Public Class AlunosHabilitacoesTests
    Private Const R As String = "RecorrenteCnnStr"
    Private ReadOnly d As Driver
    Private ReadOnly S As String = Now.ToString("HHmmssfff")
    Private ReadOnly P As Integer = 500000 + CInt(Now.Ticks Mod 200000)

    Public Sub New(f As ProgramaFixture)
        d = f.Driver
    End Sub

    Private Function Aluno(nome As String, processo As Integer) As Integer
        Return d.Sql("IdentCnnStr", "INSERT INTO I_IdentAluno (Nome, NumeroProcesso, Fk_Escola, Nascimento, Sexo, Id_TipoDocIdent) VALUES (@p0, @p1, 1, '2001-02-03', 'F', 9)", nome, processo)
    End Function

    ' The student opened in Alunos by its process number, on the given tab.
    Private Function Abre(processo As Integer, separador As String) As Ecra
        Assert.True(d.LogOn("admin", "admin").LoggedOn)
        d.Click("LblAreaAdministrativa")
        d.Click("lblAlunos")
        d.SetValue("txtProcurar", CStr(processo))
        d.PressEnter("txtProcurar")
        Return d.SelectTab(separador)
    End Function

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
        For k = 0 To notas.Length - 1
            d.Sql(R, "INSERT INTO HabilitacoesRecorrenteDisciplinasModulo (Fk_HabilitacoesRecorrenteDisciplinas, Fk_Modulo, Nota, DataNota, NotaEquivalencia, AprovacaoAdministrativa) VALUES (@p0, @p1, @p2, '2026-06-30', 0, 0)", hd, k + 1, notas(k))
        Next
        Return hd
    End Function

    <Fact>
    Public Sub NotasFinaisPorDisciplinaRecalculaGravaAdicionaERemove()
        Dim idAluno = Aluno("Hugo " & S & " Horta", P)
        Dim hd = Habilitacao(idAluno, 12, 14, 15)
        Dim e = Abre(P, "TabHabilitacoes")
        Assert.Empty(e.Errors)
        Assert.Equal("Disc1 " & S, Assert.Single(d.Grid("DGNotaFinalPorDisciplina").Rows)(1))

        ' A final grade over 20 is put back as it was.
        d.SetCell("DGNotaFinalPorDisciplina", 0, "dgtClassificacaoFinal", "25")
        Assert.Equal("0", d.Grid("DGNotaFinalPorDisciplina").Cell(0, "dgtClassificacaoFinal"))

        ' Recalculated from the modules: (12 + 14 + 15) / 3 rounds to 14; this course has no course average.
        d.Click("NotaFinalPorDisciplinaNew1.btRecalcular")
        e = d.Answer("Sim")
        Assert.Contains("Não é possivel calcular a média final.", e.Messages)
        d.Answer("OK")
        Assert.Equal("14", d.Grid("DGNotaFinalPorDisciplina").Cell(0, "dgtClassificacaoFinal"))
        e = d.Click("NotaFinalPorDisciplinaNew1.btGravar")
        Assert.Empty(e.Errors)
        Assert.Equal(14D, CDec(d.Query(R, "SELECT ClassificacaoFinal FROM HabilitacoesRecorrenteDisciplina WHERE Pk_HabilitacoesRecorrenteDisciplinas = @p0", hd).Rows(0)(0)))

        ' The course's other discipline added through JAddDisciplina, then shown.
        Assert.Equal("JAddDisciplina", d.Click("NotaFinalPorDisciplinaNew1.btAdicionarDisciplina").Dialog)
        Assert.Equal("Disc2 " & S, Assert.Single(d.Grid("JAddDisciplina.DGDisciplinas").Rows)(0))
        d.SetCell("JAddDisciplina.DGDisciplinas", 0, "ckbAdicionar", "True")
        e = d.Click("JAddDisciplina.btGravar")
        Assert.Empty(e.Errors)
        Dim g = d.Grid("DGNotaFinalPorDisciplina")
        Dim k = g.Rows.FindIndex(Function(x) x(1) = "Disc2 " & S)
        Assert.True(k >= 0)
        e = d.ClickCell("DGNotaFinalPorDisciplina", k, "dgtNomeDisciplina")
        Assert.Empty(e.Errors)
        Assert.Equal("Disc2 " & S, d.Value("lblNomeDisciplina").Text)
        Dim sql = "SELECT Pk_HabilitacoesRecorrenteDisciplinas FROM HabilitacoesRecorrenteDisciplina WHERE NomeDisciplina = @p0"
        Assert.Equal(1, d.Query(R, sql, "Disc2 " & S).Rows.Count)

        ' And removed again.
        Assert.Contains("Ao apagar a(s) disciplina(s) vai apagar todos os módulos associados e as respetivas notas.", d.Click("NotaFinalPorDisciplinaNew1.btRemoveDisciplina").Messages)
        e = d.Answer("Sim")
        Assert.Empty(e.Errors)
        Assert.Equal({"Disc1 " & S}, d.Grid("DGNotaFinalPorDisciplina").Rows.Select(Function(x) x(1)))
        Assert.Equal(0, d.Query(R, sql, "Disc2 " & S).Rows.Count)
    End Sub
End Class
