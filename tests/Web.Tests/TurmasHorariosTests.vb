Imports Xunit

''' <summary>Área Administrativa › Turmas: the teachers of a class's disciplines and its timetable, driven as the
''' administrator does, on a course, class and teacher each test makes with its own names.</summary>
<Collection("Programa")>
Public Class TurmasHorariosTests
    Inherits TurmasDados

    Public Sub New(f As ProgramaFixture)
        MyBase.New(f)
    End Sub

    <Fact>
    Public Sub Professores_AtribuiERemoveOProfessorDoTurnoDaDisciplina()
        Dim prof = Dados.Professor(d, "Prof " & t)
        Dim turma = Me.Turma("Física " & t, "10P" & t)
        d.SelectTab("tabCurriculo")
        Assert.Equal("JAdicionaProfessor", d.ClickCell("DGSeleccaoDisciplinaAdicionarProfessor", 0, "dgtEdProf").Dialog)
        d.Click("btAdiciona")
        Diz(d.Click("btGuarda"), "Não selecionou um professor!")
        d.SetValue("cmbDocente", "Prof " & t)
        Dim e = d.Click("btGuarda")
        Assert.Empty(e.Errors)
        Assert.Equal({"Prof " & t, "1"}, d.Grid("DGProfessores").Rows(0).Take(2))
        d.CloseForm()
        Assert.Equal("Prof " & t, d.Grid("DGSeleccaoDisciplinaAdicionarProfessor").Cell(0, "dgtProfessor"))
        Dim linha = d.Query(R, "SELECT pt.Activo, ot.Numero FROM ProfessorTurno pt JOIN OfertaTurno ot ON ot.Pk_OfertaTurno = pt.Fk_OfertaTurno " &
                            "JOIN OfertaCurricular o ON o.Pk_OfertaCurricular = ot.Fk_OfertaCurricular WHERE o.Fk_Turma = @p0 AND pt.Fk_Professor = @p1", turma, prof).Rows
        Assert.Equal(1, linha.Count)
        Assert.True(CBool(linha(0)(0)))

        ' "X" removes the teacher picked in the list, unless the teacher is the class's director.
        d.ClickCell("DGSeleccaoDisciplinaAdicionarProfessor", 0, "dgtEdProf")
        d.ClickCell("DGProfessores", 0, "dgtNome")
        d.Sql(R, "UPDATE Turma SET Fk_ProfessorDirectorTurma = @p0 WHERE Pk_Turma = @p1", prof, turma)
        Diz(d.Click("btApaga"), "Não pode remover o professor!")
        d.Sql(R, "UPDATE Turma SET Fk_ProfessorDirectorTurma = 0 WHERE Pk_Turma = @p0", turma)
        Diz(d.Click("btApaga"), "Deseja remover o professor selecionado?", "Sim")
        Assert.Empty(d.Grid("DGProfessores").Rows)
        d.CloseForm()
        Assert.Equal("", d.Grid("DGSeleccaoDisciplinaAdicionarProfessor").Cell(0, "dgtProfessor"))
        Assert.Equal(0, d.Query(R, "SELECT 1 FROM ProfessorTurno WHERE Fk_Professor = @p0", prof).Rows.Count)
    End Sub

    ''' <summary>A year whose load is 0 is shown "--" (locked); saving the loads again keeps it 0.</summary>
    <Fact>
    Public Sub Cursos_CargaZeroGuardadaDeNovo()
        Disciplina(Curso("Curso Z" & t, "Z" & t, False), "Geografia " & t, 1, 90, 0)
        Abre("LblCursos")
        d.ClickCell("DGSeleccaoCurso", Linha(d.Grid("DGSeleccaoCurso"), "Curso Z" & t), "0")
        Assert.Equal({"Geografia " & t, "90", "--", "--"}, d.Grid("DGSeleccaoDisciplinaAdicionarModulo").Rows(0).Take(4))
        d.SetCell("DGSeleccaoDisciplinaAdicionarModulo", 0, "dgt10", "120")
        Dim e = d.Click("btGuardarDisciplinas")
        Assert.Empty(e.Errors)
        Diz(e, "Cargas horarias guardadas com sucesso!")
        Assert.Equal({120, 0}, d.Query(R, "SELECT CargaHorariaMaxima FROM DistribuicaoCurricular dc JOIN MatrizCurricular m ON m.Pk_MatrizCurricular = dc.Fk_MatrizCurricular " &
                                      "JOIN Curso c ON c.Pk_Curso = m.Fk_Curso WHERE c.CodigoInterno = @p0 ORDER BY dc.Ano", "Z" & t).Rows.Cast(Of Data.DataRow)().Select(Function(r) CInt(r(0))))
    End Sub
    ''' <summary>The timetable: a lesson ticked in a cell, copied to the rest of the year, a later week shown by its date, and that
    ''' weekday's lessons deleted from then on.</summary>
    <Fact>
    Public Sub Horario_AulaCopiadaMostradaPorDataEApagada()
        Dim turma = Me.Turma("Química " & t, "10Q" & t)
        d.SelectTab("tabHorarios")
        Dim segunda = Dia(d.Value("lblDataInicioHorario").Text)
        Assert.Equal("JListagemDisciplinas", d.ClickCell("DGHorarioPorTurma", 0, "dgtDisciplina_2F", True).Dialog)
        d.SetCell("DGDisciplinas", 0, "chkActiva", "True")
        Assert.Empty(d.Click("btnGravar").Errors)
        Assert.Equal("QUÍ", d.Grid("DGHorarioPorTurma").Cell(0, "dgtDisciplina_2F"))
        Const DATAS = "SELECT Data FROM HorarioData WHERE Fk_Turma = @p0 AND TempoLectivo = 1 ORDER BY Data"
        Assert.Equal({segunda}, d.Query(R, DATAS, turma).Rows.Cast(Of Data.DataRow)().Select(Function(r) CDate(r(0))))

        Assert.Equal("MyYesOrNoMessageBox", d.Click("btAplicarAoFuturo").Dialog)
        Diz(d.Answer("Sim"), "Operação efectuado com sucesso.")
        Dim aulas = d.Query(R, DATAS, turma).Rows.Cast(Of Data.DataRow)().Select(Function(r) CDate(r(0))).ToList()
        Assert.True(aulas.Count > 10, aulas.Count.ToString())
        Assert.All(aulas, Sub(a) Assert.Equal(DayOfWeek.Monday, a.DayOfWeek))

        ' The end date picks the week shown; a date outside the school year is refused.
        Dim outra = aulas(aulas.Count \ 2)
        d.Click("lblDataTermoHorario")
        d.SetValue("txtData", "01-01-2030")
        Diz(d.Click("cmdOK"), "Data inválida para este Ano Lectivo.")
        d.Click("lblDataTermoHorario")
        d.SetValue("txtData", outra.ToString("dd-MM-yyyy"))
        Assert.Empty(d.Click("cmdOK").Errors)
        Assert.Equal(outra, Dia(d.Value("lblDataInicioHorario").Text))
        Assert.Equal("QUÍ", d.Grid("DGHorarioPorTurma").Cell(0, "dgtDisciplina_2F"))

        ' A day with a lesson summary keeps its timetable, and the user is told which.
        d.Sql(R, "INSERT INTO ProfessorSumario (Fk_Turma, DataSumario) VALUES (@p0, @p1)", turma, aulas.Last())
        Assert.Equal("JApagarHorario", d.Click("MenuHorariosNew1.btApagar").Dialog)
        d.SetValue("rbSemana", "True")
        Dim e = d.Click("btApagar")
        Assert.Empty(e.Errors)
        Assert.Contains(e.Messages, Function(m) m.StartsWith("Já existem Sumários no(s) dia(s):") AndAlso m.Contains(aulas.Last().ToString("d", Globalization.CultureInfo.GetCultureInfo("pt-PT"))))
        d.Answer("OK")
        Assert.Equal("", d.Grid("DGHorarioPorTurma").Cell(0, "dgtDisciplina_2F"))
        Assert.Equal(aulas.Where(Function(a) a < outra OrElse a = aulas.Last()), d.Query(R, DATAS, turma).Rows.Cast(Of Data.DataRow)().Select(Function(r) CDate(r(0))))
    End Sub
End Class
