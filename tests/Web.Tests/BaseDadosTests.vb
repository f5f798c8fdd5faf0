Imports Xunit

''' <summary>The database of a fresh install: a course, a class and an enrolment made from the screens, as the
''' administrator does, on names of this run.</summary>
<Collection("Programa")>
Public Class BaseDadosTests
    Private Const R As String = "RecorrenteCnnStr"
    Private ReadOnly d As Driver
    Private ReadOnly t As String = Guid.NewGuid().ToString("N").Substring(0, 6)

    Public Sub New(f As ProgramaFixture)
        d = f.Driver
    End Sub

    Private Function Linha(grelha As String, texto As String, Optional coluna As Integer = 0) As Integer
        Dim g = d.Grid(grelha)
        Dim i = g.Rows.FindLastIndex(Function(r) r(coluna) = texto)
        Assert.True(i >= 0, texto & " not in " & String.Join(", ", g.Rows.Select(Function(r) r(coluna))))
        Return i
    End Function

    Private Function SemErros(e As Ecra) As Ecra
        Assert.True(e.Errors.Count = 0, String.Join(" | ", e.Messages.Concat(e.Errors)))
        Return e
    End Function

    <Fact>
    Public Sub CursoTurmaEMatriculaFeitosNosEcras()
        ' An official course of the catalogue, with two disciplines of the 11th year (year 2).
        Dim curso = "Curso " & t
        Dim oficial = d.Sql(R, "INSERT INTO C_Curso (Nome, Abreviatura, CodigoInterno, CursoOficial, Fk_Escola, Duracao, Fk_SistemaEnsino) VALUES (@p0, @p0, @p1, 1, 1, 3, 2)", curso, "C" & t)
        For k = 1 To 2
            Dim disc = d.Sql(R, "INSERT INTO C_Disciplina (NomeExtenso, Sigla) VALUES (@p0, @p1)", "Disciplina" & k & " " & t, "D" & k & t)
            Dim matriz = d.Sql(R, "INSERT INTO C_MatrizCurricular (Fk_Curso, Fk_Disciplina, Ordem, MatrizOficial, Fk_GrupoOpcaoDisciplinar, Fk_TipoAvaliacao) VALUES (@p0, @p1, @p2, 1, 0, 3)", oficial, disc, k)
            d.Sql(R, "INSERT INTO C_DistribuicaoCurricular (Ano, CargaHorariaMaxima, Fk_Escola, Fk_MatrizCurricular, Ordem) VALUES (2, 90, 1, @p0, @p1)", matriz, k)
        Next
        Assert.True(d.LogOn("admin", "admin").LoggedOn)
        d.Click("LblAreaAdministrativa")

        ' Cursos › "+": the official course.
        SemErros(d.Click("LblCursos"))
        Assert.Equal("JCursoNew", d.Click("BtNovo").Dialog)
        d.SetValue("CmbCurso", curso)
        SemErros(d.Click("BtGravar"))
        d.ClickCell("DGSeleccaoCurso", Linha("DGSeleccaoCurso", curso), "0")
        Assert.Equal(2, d.Grid("DGSeleccaoDisciplinaAdicionarModulo").Rows.Count)

        ' Turmas › "+": an 11th-year class of it (R13 lists the 10th year's, RelatoriosTests' own).
        SemErros(d.Click("LblTurmas"))
        d.SelectTab("tabTempos")
        Assert.Equal("JAddTurma", d.Click("BtNovo").Dialog)
        d.SetValue("cmbCurriculo", curso)
        d.SetValue("cmbAno", "11º Ano")
        d.SetValue("txtTurma", "T" & t)
        SemErros(d.Click("BtGravar"))
        Dim turma = CInt(d.Query(R, "SELECT Pk_Turma FROM M_Turma WHERE Designacao = @p0", "T" & t).Rows(0)(0))

        ' Alunos › new student, and the qualification of the course (the enrolment asks for one).
        SemErros(d.Click("lblAlunos"))
        d.Click("ProcurarIdentificacao2.btNovo")
        d.SetValue("txtNome", "Aluno " & t)
        d.Click("msktxtDataNascimento")
        d.SetValue("txtData", "05-06-2002")
        d.Click("cmdOK")
        d.SetValue("rbtSexoFeminino", "True")
        Dim e = d.Click("btGravar")
        Assert.Contains("Dados gravados com sucesso.", e.Messages)
        d.Answer("OK")
        Dim processo = d.Value("txtProcesso").Text
        d.SetValue("txtProcurar", processo)
        SemErros(d.PressEnter("txtProcurar"))
        d.SelectTab("TabHabilitacoes")
        Assert.Equal("JCurriculos", d.Click("MenuHabilitacoes1.btAdicionar").Dialog)
        d.SetValue("cmbCurriculos", curso)
        SemErros(d.Click("JCurriculos.btGravar"))

        ' Turmas › the class › Matrículas › "+": the student by process number, P in one discipline, NP in the other.
        SemErros(d.Click("LblTurmas"))
        d.SelectTab("tabTempos")
        d.ClickCell("DGSeleccaoTurma", Linha("DGSeleccaoTurma", "T" & t), "0")
        d.SelectTab("tabMatriculas")
        Assert.Equal("JMatriculaNew", d.Click("btMatricular").Dialog)
        d.SetValue("txtProcesso", processo)
        SemErros(d.PressEnter("txtProcesso"))
        Assert.Equal("Aluno " & t, d.Value("txtNomeAluno").Text)
        Assert.Equal({"Disciplina1 " & t, "Disciplina2 " & t}, d.Grid("DGDisciplinas").Rows.Select(Function(r) r(0)))
        d.SetCell("DGDisciplinas", 0, "dgtSituacao", "P")
        d.SetCell("DGDisciplinas", 1, "dgtSituacao", "NP")
        e = SemErros(d.Click("BtGravar"))
        Assert.Null(e.Dialog)

        Dim linhas = d.Query(R, "SELECT x.NomeExtenso, l.Fk_SituacaoMatricula FROM M_Matricula m JOIN M_LinhaMatricula l ON l.Fk_Matricula = m.Pk_Matricula " &
                             "JOIN M_OfertaTurno o ON o.Pk_OfertaTurno = l.Fk_OfertaTurno JOIN M_OfertaCurricular c ON c.Pk_OfertaCurricular = o.Fk_OfertaCurricular " &
                             "JOIN C_MatrizCurricular z ON z.Pk_MatrizCurricular = c.Fk_MatrizCurricular JOIN C_Disciplina x ON x.Pk_Disciplina = z.Fk_Disciplina " &
                             "JOIN Ident.I_IdentAluno a ON a.Pk_IdentAluno = m.Fk_Aluno WHERE c.Fk_Turma = @p0 AND a.NumeroProcesso = @p1 ORDER BY z.Ordem", turma, processo).Rows
        Assert.Equal({"Disciplina1 " & t, "6", "Disciplina2 " & t, "7"}, linhas.Cast(Of DataRow).SelectMany(Function(r) {CStr(r(0)), CStr(r(1))}))
        ' The class's list shows the student; opened again, the enrolment shows each discipline's situation.
        Dim i = Linha("DG", "Aluno " & t, 1)
        Assert.Equal(processo, d.Grid("DG").Cell(i, "dgtProcesso"))
        Assert.Equal("JMatriculaNew", d.ClickCell("DG", i, "dgtNome", True).Dialog)
        Assert.Equal({"P", "NP"}, d.Grid("DGDisciplinas").Rows.Select(Function(r) r(1)))
        d.CloseForm()
        ' Alunos: the student's Matrícula tab has the enrolment in the class.
        SemErros(d.Click("lblAlunos"))
        d.SetValue("txtProcurar", processo)
        SemErros(d.PressEnter("txtProcurar"))
        SemErros(d.SelectTab("TabMatricula"))
        Assert.Single(d.Value("MenuMatriculaNew1.cmbMatriculas").Items)
        ' Disciplines with no grade yet show once all are asked for.
        Assert.Empty(d.Grid("DGMatricula").Rows)
        SemErros(d.Click("MenuMatriculaNew1.btColapse"))
        Assert.Equal({"Disciplina1 " & t, "Disciplina2 " & t}, d.Grid("DGMatricula").Rows.Select(Function(r) r(0)))
    End Sub
End Class
