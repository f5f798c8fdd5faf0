Imports TelsaTraDAL.DAL
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services
Imports Xunit

''' <summary>The rules the jobs rest on, one area at a time.</summary>
Public Class FaltasTests
    ''' <summary>
    ''' Each test class calls Prepara in its constructor so that every service works with the pt-PT
    ''' culture and bound connection strings.
    ''' </summary>
    Public Sub New()
        Prepara()
    End Sub


    <Fact>
    Public Sub Faltas_TotaisPorTipo_RecuperadasELimitesDaDisciplina()
        ' The second student's absence on the same day checks that the totals and limits are kept
        ' per enrolment line: it must not be counted for the first student.
        Dim turma As New TurmaTeste("Ana Faria", "Rui Melo")
        Dim linha = turma.Linhas(0)
        ' With types 1 I, 2 M, 4 J, the first line gets two I, one J and one M (in periods 1, 1, 2
        ' and 3), and no D.
        turma.Falta(linha, New Date(2025, 10, 6), 1, 1)
        turma.Falta(linha, New Date(2025, 10, 7), 1, 1)
        turma.Falta(linha, New Date(2025, 10, 8), 2, 4)
        turma.Falta(linha, New Date(2025, 10, 9), 3, 2)
        turma.Falta(turma.Linhas(1), New Date(2025, 10, 6), 1, 1)
        ' One corrective measure and one recovery test each recover unjustified absences.
        Dim estatuto As New EstatutoAlunoService
        ' Dates are passed as dd-MM-yyyy strings, which fits the pt-PT culture set by Prepara; the
        ' measure and the test are both tied to the student's enrolment and the course's
        ' curriculum row.
        estatuto.GravaEstatutoAlunoMedidasCorrectivas(New List(Of DTOEstatoAlunoMedidasCorr) From {New DTOEstatoAlunoMedidasCorr(0, turma.Matriculas(0), "10-10-2025", turma.IdMatriz, 0, "", "Plano", "Cumpriu", 0, 1)})
        estatuto.GravaEstatutoAlunoProvasRecuperacao(New List(Of DTOEstatutoAlunoProvaRecup) From {New DTOEstatutoAlunoProvaRecup(0, turma.Matriculas(0), "11-10-2025", turma.IdMatriz, 0, "", "Prova", "Aprovado", 1, 1)})
        Dim faltas As New FaltasService

        ' Totals come ordered by type letter, one entry per type that has absences, so D, with
        ' none, gives no entry.
        Dim totais = faltas.PreencheTotalFaltas(New Date(2025, 12, 31), New List(Of Integer) From {linha}, linha)
        Assert.Equal({"I:2", "J:1", "M:1"}, totais.Select(Function(t) t.TipoFalta & ":" & t.TotalFaltas).ToArray)
        ' Absences after the end date are not counted.
        Assert.Empty(faltas.PreencheTotalFaltas(New Date(2025, 10, 5), New List(Of Integer) From {linha}, linha))

        Dim d = Assert.Single(faltas.PreencheFaltasAlunoTurma(New Date(2025, 12, 31), turma.Alunos(0), turma.Matriculas(0), turma.IdTurma, TurmaTeste.AnoLectivo, True))
        Assert.Equal({2, 1, 1, 0}, {d.FaltaI, d.FaltaJ, d.FaltaM, d.FaltaD})
        Assert.Equal({2, 1}, {d.Faltas_RecuperaI, d.Faltas_RecuperaJ})

        ' Limits: 2 unjustified absences reach a limit of 2; one does not.
        faltas.GravaNumeroMaximoFaltasDisciplina(linha, 10, 2)
        ' Both lines belong to the same shift of the same curricular offer, so a limit saved
        ' through the first line is expected to be read back through the second.
        Assert.Equal(10, faltas.DaNumMaximoFaltasDisciplina(turma.Linhas(1)))
        Assert.Equal(2, faltas.DaNumMaximoFaltasInjustificadasDisciplina(linha))
        ' Only the first student reaches 2 unjustified absences in the period; the second has 1,
        ' below the limit, so exactly one student is listed, with the class's one discipline.
        Dim limite = Assert.Single(faltas.DaListaAlunosAtingiramLimiteFaltas(1, turma.IdTurma, "01-09-2025", "31-12-2025"))
        Assert.Equal(turma.Alunos(0), limite.FK_Aluno)
        Assert.Equal({turma.IdDisciplina}, limite.Lista_Disciplinas)
        ' Zero limits are not checked.
        faltas.GravaNumeroMaximoFaltasDisciplina(linha, 0, 0)
        ' With both limits at 0 the check is skipped, so the same student, still at 2, is no
        ' longer listed.
        Assert.Empty(faltas.DaListaAlunosAtingiramLimiteFaltas(1, turma.IdTurma, "01-09-2025", "31-12-2025"))
    End Sub

    <Fact>
    Public Sub Faltas_ApagarUmTempo_GuardaHistoricoEApagaODiaSoQuandoFicaVazio()
        ' One day row with two periods, both of type I: period 1 through Falta and period 2
        ' inserted straight after.
        Dim turma As New TurmaTeste("Eva Neves")
        Dim linha = turma.Linhas(0)
        Dim dia = turma.Falta(linha, New Date(2025, 11, 3), 1, 1)
        X("RecorrenteCnnStr", "INSERT INTO " & Tables.TempoTipoFaltum & " (Fk_LinhaMatriculaFalta, Tempo, Fk_TipoFalta) VALUES (@p0, 2, 1)", dia)
        Dim faltas As New FaltasService

        ' Deleting period 1 must keep the day row, because period 2 still hangs from it.
        faltas.ApagaFaltaAluno(dia, 1, 1, "professor", "WEB")
        ' Only period 2 is expected to remain in the detailed list between September and December.
        Dim restantes = faltas.DaListaFaltasAlunoDiscriminado(turma.Matriculas(0), New Date(2025, 9, 1), New Date(2025, 12, 31), False, 1)
        Assert.Equal(2, Assert.Single(restantes).Tempo_Lectivo)
        faltas.ApagaFaltaAluno(dia, 1, 2, "professor", "WEB")

        ' Once its last period is deleted, the day row itself is expected to be gone.
        Assert.Equal(0, Q("RecorrenteCnnStr", "SELECT * FROM " & Tables.LinhaMatriculaFaltum & " WHERE Pk_LinhaMatriculaFalta = @p0", dia).Rows.Count)
        ' FaltaApagada keeps one row per deleted period, with the user and program passed to
        ' ApagaFaltaAluno.
        Dim historico = Q("RecorrenteCnnStr", "SELECT Tempo, Utilizador, TipoPrograma FROM FaltaApagada WHERE Fk_LinhaMatricula = @p0 ORDER BY Tempo", linha)
        Assert.Equal({"1 professor WEB", "2 professor WEB"}, historico.AsEnumerable.Select(Function(r) r(0) & " " & r(1) & " " & r(2)).ToArray)
    End Sub
End Class

Public Class MatriculasTests
    Public Sub New()
        Prepara()
    End Sub


    <Fact>
    Public Sub Matricula_NaTurmaENoutraTurmaDoMesmoAno()
        ' Each TurmaTeste inserts its own course, discipline and class, both in school year 2025,
        ' so the two classes share nothing but the year.
        Dim turma As New TurmaTeste("Ana Brito")
        Dim outra As New TurmaTeste("Rui Alves")
        Dim m As New MatriculaService
        Dim aluno = turma.Alunos(0)

        Assert.True(m.VerificaAlunoJaMatriculaNaTurma(aluno, turma.IdTurma))
        Assert.False(m.VerificaAlunoJaMatriculaNaTurma(aluno, outra.IdTurma))
        ' Only another class of the same year counts as already enrolled.
        Assert.False(m.VerificaAlunoJaMatricula(aluno, TurmaTeste.AnoLectivo, turma.IdTurma))
        Assert.True(m.VerificaAlunoJaMatricula(aluno, TurmaTeste.AnoLectivo, outra.IdTurma))
        ' In the following year the same enrolment no longer counts.
        Assert.False(m.VerificaAlunoJaMatricula(aluno, TurmaTeste.AnoLectivo + 1, outra.IdTurma))

        Assert.Equal(turma.Matriculas(0), m.DaIDMatriculaAluno(aluno, turma.IdTurma))
        ' An id that is not found comes back as 0 rather than as an error.
        Assert.Equal(0, m.DaIDMatriculaAluno(aluno, outra.IdTurma))
        Assert.Equal(turma.Linhas(0), m.DaIDLinhaMatriculaPelaMatriculaDisciplina(turma.Matriculas(0), turma.IdDisciplina))
        ' The other class's discipline is a different row, so the first student's enrolment has no
        ' line for it.
        Assert.Equal(0, m.DaIDLinhaMatriculaPelaMatriculaDisciplina(turma.Matriculas(0), outra.IdDisciplina))
    End Sub

    <Fact>
    Public Sub Habilitacao_ClassificacaoFinalDaDisciplinaSoComTodosOsModulosAvaliados()
        Dim turma As New TurmaTeste("Eva Sousa")
        Dim r = "RecorrenteCnnStr"
        ' A habilitation with one discipline and two modules, everything at grade 0, so the final
        ' grade starts at 0.
        Dim hab = X(r, "INSERT INTO " & Tables.HabilitacoesRecorrente & " (Fk_Aluno, Fk_Curso) VALUES (@p0, @p1)", turma.Alunos(0), turma.IdCurso)
        Dim habD = X(r, "INSERT INTO " & Tables.HabilitacoesRecorrenteDisciplina & " (Fk_HabilitacoesRecorrente, Fk_Disciplina, ClassificacaoFinal) VALUES (@p0, @p1, 0)", hab, turma.IdDisciplina)
        Dim mods = {1, 2}.Select(Function(n) X(r, "INSERT INTO " & Tables.HabilitacoesRecorrenteDisciplinasModulo & " (Fk_HabilitacoesRecorrenteDisciplinas, Fk_Modulo, Nota) VALUES (@p0, @p1, 0)", habD, n)).ToList
        ' Each call builds a list with one grade for one module of the discipline row habD.
        Dim nota = Function(m As Integer, n As Integer) New List(Of DTOAvaliacaoNew) From {New DTOAvaliacaoNew With {.Pk_HabilitacaoModulo = m, .Nota = n, .DataNota = New Date(2026, 2, 1), .Fk_HabDisciplina = habD}}
        Dim final = Function() CInt(Q(r, "SELECT ClassificacaoFinal FROM " & Tables.HabilitacoesRecorrenteDisciplina & " WHERE Pk_HabilitacoesRecorrenteDisciplinas = @p0", habD).Rows(0)(0))
        Dim g As New RecorrenteService.GestorAvaliacoes

        ' One module still without a grade: no final grade yet.
        g.GuardaAvaliacoes(nota(mods(0), 10))
        Assert.Equal(0, final())
        ' 10 and 11 average 10.5, which rounds up to 11.
        g.GuardaAvaliacoes(nota(mods(1), 11))
        ' Once both modules have a grade, the final grade is the rounded average of the grades.
        Assert.Equal(11, final())
    End Sub
End Class

Public Class ExamesRecuperacaoTests
    Public Sub New()
        Prepara()
    End Sub


    <Fact>
    Public Sub Inscricao_ProcessoValidoEModulosEmFaltaDaHabilitacao()
        Dim turma As New TurmaTeste("Ana Paiva")
        Dim ins As New InscricaoEpocaRecuperacaoService
        ' The process number given out by TurmaTeste belongs to an existing student; -5 matches
        ' none.
        Assert.True(ins.VerificaSeProcessoValido(turma.Processos(0)))
        Assert.False(ins.VerificaSeProcessoValido(-5))

        ' A nine-module habilitation where modules 2 and 9 are below 10.
        Dim r = "RecorrenteCnnStr"
        Dim hab = X(r, "INSERT INTO " & Tables.HabilitacoesRecorrente & " (Fk_Aluno, Fk_Curso) VALUES (@p0, @p1)", turma.Alunos(0), turma.IdCurso)
        Dim habD = X(r, "INSERT INTO " & Tables.HabilitacoesRecorrenteDisciplina & " (Fk_HabilitacoesRecorrente, Fk_Disciplina, Fk_GrupoOpcaoDisciplina) VALUES (@p0, @p1, 0)", hab, turma.IdDisciplina)
        For m = 1 To 9
            X(r, "INSERT INTO " & Tables.HabilitacoesRecorrenteDisciplinasModulo & " (Fk_HabilitacoesRecorrenteDisciplinas, Fk_Modulo, Nota) VALUES (@p0, @p1, @p2)", habD, m, If(m = 2 OrElse m = 9, 8, 12))
        Next

        ' The object is built from the student's process number and year; the one habilitation
        ' discipline gives one exam.
        Dim insc = ins.ConstroiObjectoTemporarioParaAluno(turma.Processos(0), TurmaTeste.AnoLectivo)

        Dim e = Assert.Single(insc.ListaExames)
        Assert.Equal("Português", e.NomeDisciplina)
        Assert.Equal(9, e.NumeroModulos)
        ' The flags are true exactly for modules 2 and 9, the two graded 8; the modules graded 12
        ' stay false.
        Assert.Equal({False, True, False, False, False, False, False, False, True},
                     {e.temMod1, e.temMod2, e.temMod3, e.temMod4, e.temMod5, e.temMod6, e.temMod7, e.temMod8, e.temMod9})
    End Sub
End Class

Public Class AvaliacaoExamesTests
    Public Sub New()
        Prepara()
    End Sub

    <Fact>
    Public Sub Avaliacao_ClassificacaoDoExameDoGrupoDaDisciplinaGuardadaNaInscricao()
        Dim turma As New TurmaTeste("Rui Santos")
        Dim r = "RecorrenteCnnStr"
        ' The discipline and season names carry ids so that they do not clash with rows from other
        ' tests and earlier runs, since the service looks them up by name.
        Dim nome = "Matemática " & turma.IdDisciplina
        X(r, "UPDATE " & Tables.Disciplina & " SET NomeExtenso = @p0 WHERE Pk_Disciplina = @p1", nome, turma.IdDisciplina)
        Dim epoca = "Época " & turma.IdTurma
        Dim idEpoca = X(r, "INSERT INTO " & Tables.EpocaRecuperacao & " (Ano, NomeEpoca, Activo, Bloqueado) VALUES (@p0, @p1, 1, 0)", TurmaTeste.AnoLectivo, epoca)
        ' The exam of option group 21, which the screens name "<discipline> (Geral 10/11)".
        Dim idExame = X(r, "INSERT INTO " & Tables.ExameRecuperacao & " (IDsModulos, Fk_Disciplina, Fk_EpocaRecuperacao, Fk_GrupoOpcaoDisciplinar, SujeitoExameOral) VALUES ('123', @p0, @p1, 21, 1)", turma.IdDisciplina, idEpoca)
        X(r, "INSERT INTO " & Tables.InscricaoExame & " (Fk_Aluno, Fk_ExameRecuperacao) VALUES (@p0, @p1)", turma.Alunos(0), idExame)
        Dim av As New AvaliacaoERecuperacaoService

        ' The grade is written with a decimal comma, as in the pt-PT culture, and is expected back
        ' formatted with two decimals, "14,50".
        av.GuardaClassificacaoFinal(nome & " (Geral 10/11)", "123", epoca, TurmaTeste.AnoLectivo,
                                    New DTOAvaliacaoInscricoesERecuperacao With {.Processo = turma.Processos(0), .DataAvaliacao = New Date(2026, 1, 20), .Nota = "14,5"})

        ' The exam is found by its display name, the modules string "123", the season name and the
        ' year, the same keys the grade was saved with.
        Dim i = Assert.Single(av.CarregaAlunosMatriculadosExame(nome & " (Geral 10/11)", "123", epoca, TurmaTeste.AnoLectivo))
        Assert.Equal(turma.Processos(0), i.Processo)
        Assert.Equal("14,50", i.Nota)
        Assert.Equal(New Date(2026, 1, 20), i.DataAvaliacao)
        Assert.True(i.SujeitoExameOral)
        ' An unknown discipline gives no students.
        Assert.Empty(av.CarregaAlunosMatriculadosExame("Sem disciplina " & turma.IdTurma, "123", epoca, TurmaTeste.AnoLectivo))
    End Sub
End Class

Public Class SumariosTests
    Public Sub New()
        Prepara()
    End Sub


    <Fact>
    Public Sub Sumario_MarcaEDesmarcaFaltasNoTempoDoSumario()
        Dim turma As New TurmaTeste("Ana Vaz")
        Dim r = "RecorrenteCnnStr"
        Dim dia = New Date(2025, 11, 4)
        ' The summary is for lesson period 2 of that day; the student already has an absence in period 1.
        Dim idTempo = X(r, "INSERT INTO " & Tables.AnoLectivoTempoLectivo & " (Fk_AnoLectivo, Tempo, HoraInicio, HoraTermo) VALUES (0, 2, '09:00', '09:45')")
        Dim idSumario = X(r, "INSERT INTO " & Tables.ProfessorSumario & " (DataSumario, Fk_TempoLectivo, Fk_Turma, Fk_Disciplina, Fk_OfertaTurno, Fk_Professor) VALUES (@p0, @p1, @p2, @p3, @p4, 1)",
                          dia, idTempo, turma.IdTurma, turma.IdDisciplina, turma.IdOfertaTurno)
        Dim idDia = turma.Falta(turma.Linhas(0), dia, 1, 1)
        Dim p As New ProfessorService
        ' Builds one absence entry for the student's day row, with the material and unjustified
        ' flags given as arguments.
        Dim marca = Function(material As Integer, injustificada As Integer) New List(Of DTOFaltasAlunoParaSumario) From {
            New DTOFaltasAlunoParaSumario(idDia, turma.Linhas(0), turma.Alunos(0), "Ana Vaz", turma.Processos(0), 1, injustificada, 0, material, 0)}
        ' Lists the day's periods as "period:type", ordered by period.
        Dim tipos = Function() Q(r, "SELECT Tempo, Fk_TipoFalta FROM " & Tables.TempoTipoFaltum & " WHERE Fk_LinhaMatriculaFalta = @p0 ORDER BY Tempo", idDia).AsEnumerable.Select(Function(x) x(0) & ":" & x(1)).ToArray

        ' Marked as material, then as unjustified (which comes first when both are set): one row for period 2.
        p.GravaMarcacaoFaltasAlunos(marca(1, 0), idSumario, "professor", "WEB")
        Assert.Equal({"1:1", "2:2"}, tipos())
        p.GravaMarcacaoFaltasAlunos(marca(1, 1), idSumario, "professor", "WEB")
        ' With both flags set, period 2 changes to type 1 (I) instead of gaining a second row.
        Assert.Equal({"1:1", "2:1"}, tipos())
        ' Unmarked: period 2 goes (with a history record), the day stays for period 1.
        p.GravaMarcacaoFaltasAlunos(marca(0, 0), idSumario, "professor", "WEB")
        Assert.Equal({"1:1"}, tipos())
        Assert.Equal(1, Q(r, "SELECT COUNT(*) FROM FaltaApagada WHERE Fk_LinhaMatricula = @p0 AND Tempo = 2", turma.Linhas(0)).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub GamaIP_SoAceitaEnderecosDasGamasDaEscola()
        ' A school above every one with ranges (earlier runs'), so that neither it nor the next has any yet.
        Dim escola = CInt(Q("RecorrenteCnnStr", "SELECT COALESCE(MAX(Fk_Escola), 7000) + 1 FROM GamaIP").Rows(0)(0))
        Dim g As New GamaIPService
        ' The range is the prefix "10.1.2." with last parts 10 to 20, both ends included.
        g.GravaEnderecoIP(0, escola, "10.1.2.", 10, 20)

        Assert.True(g.VerificaIPDentroDaGamaPrevista(escola, "10.1.2.10"))
        ' Spaces around the address are trimmed before checking.
        Assert.True(g.VerificaIPDentroDaGamaPrevista(escola, " 10.1.2.20 "))
        Assert.False(g.VerificaIPDentroDaGamaPrevista(escola, "10.1.2.21"))
        Assert.False(g.VerificaIPDentroDaGamaPrevista(escola, "10.1.3.15"))
        ' An address that is only a prefix, with no last part, or Nothing, is rejected.
        Assert.False(g.VerificaIPDentroDaGamaPrevista(escola, "10.1.2"))
        Assert.False(g.VerificaIPDentroDaGamaPrevista(escola, Nothing))
        ' The ranges of another school do not count.
        Assert.False(g.VerificaIPDentroDaGamaPrevista(escola + 1, "10.1.2.15"))
    End Sub
End Class

Public Class HorariosTests
    Public Sub New()
        Prepara()
    End Sub


    <Fact>
    Public Sub Horario_DaTurmaPorTempoEDiaDaSemana_ComSiglaESala()
        Dim turma As New TurmaTeste("Ana Pires")
        ' The room's abbreviation carries the class id, so the check below finds this test's room.
        Dim sigla = "S" & turma.IdTurma
        Dim sala = X("RecorrenteCnnStr", "INSERT INTO " & Tables.Sala & " (Sala, Abreviatura) VALUES ('Sala 1', @p0)", sigla)
        ' For a Wednesday, the test expects index 0 to be that week's Monday and index 2 its
        ' Wednesday.
        Dim semana = UtilService.DaDatasSemana(New Date(2025, 10, 8), True)
        Dim marca = Sub(dia As Date, tempo As Integer) X("RecorrenteCnnStr", "INSERT INTO " & Tables.HorarioData & " (Fk_Turma, Data, TempoLectivo, Fk_OfertaTurno, Fk_Sala, Fk_OfertaCurricular) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
                                                        turma.IdTurma, dia, tempo, turma.IdOfertaTurno, sala, turma.IdOferta)
        marca(semana(0), 1)
        marca(semana(2), 2)

        ' The class runs from 15 Sep. 2025 to 30 Jun. 2026, and the week falls inside it.
        Dim horario = New HorariosService().DaListaHorario(TurmaTeste.AnoLectivo, turma.IdTurma, semana, New Date(2025, 9, 15), New Date(2026, 6, 30), Nothing)

        ' One row per lesson period, each with the details of every day of the week.
        Dim t1 = horario.Single(Function(h) h.Tempo = 1)
        Dim d = Assert.Single(t1.Segunda.DetalhesHorario)
        Assert.Equal({"PT", sigla}, {d.SiglaDisciplina, d.AbreviaturaSala})
        Assert.Empty(t1.Terca.DetalhesHorario)
        Assert.Empty(t1.Quarta.DetalhesHorario)
        Assert.Equal("PT", Assert.Single(horario.Single(Function(h) h.Tempo = 2).Quarta.DetalhesHorario).SiglaDisciplina)
        ' Every row must belong to the class asked for.
        Assert.All(horario, Sub(h) Assert.Equal(turma.IdTurma, h.FK_Turma))
    End Sub

    <Fact>
    Public Sub Horario_CopiaParaAsSemanasSeguintes_SemFeriadosNemInterrupcoes()
        Dim turma As New TurmaTeste("Rui Moura")
        ' The school year 2025: the 1st period ends on 19 Dec., the 2nd starts on 5 Jan. (both bounds count as the break).
        X("RecorrenteCnnStr", "INSERT INTO " & Tables.AnoLectivo & " (Ano, P1DataFim, P2DataInicio, P2DataFim, P3DataInicio) VALUES (@p0, @p1, @p2, @p3, @p4)",
          TurmaTeste.AnoLectivo, New Date(2025, 12, 19), New Date(2026, 1, 5), New Date(2026, 3, 27), New Date(2026, 4, 13))
        ' The week of 1 Dec. 2025 has period 1 on Monday; the other days are free.
        Dim semana = UtilService.DaDatasSemana(New Date(2025, 12, 1), True)
        Dim dia = Function(d As Date) New DTOHorarioDatas With {.Data = d}
        Dim h As New DTOHorarioSemanal With {.Tempo = 1, .FK_Turma = turma.IdTurma, .Segunda = dia(semana(0)), .Terca = dia(semana(1)), .Quarta = dia(semana(2)),
                                             .Quinta = dia(semana(3)), .Sexta = dia(semana(4)), .Sabado = dia(semana(5))}
        h.Segunda.DetalhesHorario.Add(New DTOHorarioDatasDetalhes(0, turma.IdOfertaTurno, "PT", 0, "", turma.IdOferta))

        ' The week of 1 Dec. is copied to the following weeks up to 13 Jan. 2026; only Mondays
        ' matter, since only Monday has a lesson.
        Call New HorariosService().CopiaHorarioParaFuturo(New List(Of DTOHorarioSemanal) From {h}, New Date(2026, 1, 13))

        ' Only the copies are read back; the week of 1 Dec. itself was never written to
        ' HorarioData.
        Dim copiados = Q("RecorrenteCnnStr", "SELECT Data FROM " & Tables.HorarioData & " WHERE Fk_Turma = @p0 ORDER BY Data", turma.IdTurma).AsEnumerable.Select(Function(r) CDate(r(0))).ToArray
        ' 8 Dec. is a holiday; 22 and 29 Dec. and 5 Jan. fall in the break.
        Assert.Equal({New Date(2025, 12, 15), New Date(2026, 1, 12)}, copiados)
    End Sub
End Class
