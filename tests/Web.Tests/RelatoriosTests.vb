Imports Xunit

''' <summary>
''' A class of the active year (2026/2027, 10th year) of an official course with two disciplines of two modules each,
''' its teacher (a user of profile "Pessoal Docente", who is also its class director), three enrolled students with
''' their guardians, absences, summaries, a behaviour note, module grades, a timetable, qualification records and an
''' exam season with an exam and its registrations. Every name carries a unique suffix, so the rows are this test's.
''' Ana and Bruno attend both disciplines in regime P (situation 6); Carla attends Portuguese in regime NP (7).
''' </summary>
Public Class TurmaComDados
    Public ReadOnly S As String = Guid.NewGuid().ToString("N").Substring(0, 8)
    Public ReadOnly Login As String = "rel" & S
    Public ReadOnly Senha As String = "senha" & S
    Public ReadOnly Alunos As String() = {"Ana Costa " & S, "Bruno Dias " & S, "Carla Eanes " & S}
    Public ReadOnly Disciplinas As String() = {"Portugues " & S, "Matematica " & S}
    Public ReadOnly Professor As String = "Professora " & S
    Public ReadOnly Turma As String = "T" & S
    Public IdProfessor, IdCurso, IdTurma, IdEpoca, IdExame As Integer
    Public IdDisciplina(1), IdMatriz(1), IdOferta(1), IdTurno(1) As Integer
    ''' <summary>Module ids: discipline d, module m at (2 * d + m).</summary>
    Public IdModulo(3) As Integer
    Public IdAluno(2), Processo(2), IdMatricula(2), IdEE(2) As Integer
    ''' <summary>Enrolment lines: student a, discipline d at (2 * a + d).</summary>
    Public IdLinha(5) As Integer
    ''' <summary>Grades of module 1 (modules are stored by their number) of each discipline: student a, discipline d at (2 * a + d).</summary>
    Public ReadOnly Notas As Integer() = {14, 12, 11, 8, 16, 15}

    Private Const R As String = Dados.REC

    Public Sub New(d As Driver)
        IdProfessor = Dados.Professor(d, Professor, "Prof " & S, Login & "@example.org")
        Dados.Utilizador(d, Login, Senha, Professor, IdProfessor)
        Dim c = Dados.TurmaComDisciplinas(d, S, 10, IdProfessor, Disciplinas)
        IdCurso = c.IdCurso : IdTurma = c.IdTurma : IdDisciplina = c.IdDisciplina : IdMatriz = c.IdMatriz : IdOferta = c.IdOferta : IdTurno = c.IdTurno
        For k = 0 To 1
            For m = 0 To 1
                IdModulo(2 * k + m) = d.Sql(R, "INSERT INTO C_ModuloCurricular (Codigo, Designacao, Numero) VALUES (@p0, @p1, @p2)", "M" & (m + 1), "Modulo " & (m + 1) & " " & Disciplinas(k), m + 1)
                d.Sql(R, "INSERT INTO ModuloDisciplina (Fk_MatrizCurricular, Fk_ModuloCurricular) VALUES (@p0, @p1)", IdMatriz(k), IdModulo(2 * k + m))
            Next
            d.Sql(R, "INSERT INTO HorarioData (Data, Fk_OfertaCurricular, Fk_OfertaTurno, Fk_Sala, Fk_Turma, TempoLectivo) VALUES ('2026-10-05', @p0, @p1, 0, @p2, @p3)", IdOferta(k), IdTurno(k), IdTurma, k + 1)
            d.Sql(R, "INSERT INTO ProfessorSumario (DataGravacao, DataSumario, DescricaoSumario, Fk_Disciplina, Fk_OfertaTurno, Fk_Professor, Fk_TempoLectivo, Fk_Turma, HoraInicio, HoraFim, NumeroSumario) " &
                  "VALUES ('2026-10-05', '2026-10-05', @p0, @p1, @p2, @p3, @p4, @p5, '08:30', '09:20', 1)", "Sumario " & Disciplinas(k), IdDisciplina(k), IdTurno(k), IdProfessor, k + 1, IdTurma)
        Next
        For a = 0 To 2
            With Dados.Aluno(d, Alunos(a), "a" & a & S & "@example.org")
                IdAluno(a) = .Id : Processo(a) = .Processo
            End With
            IdEE(a) = Dados.Encarregado(d, Alunos(a), "ee" & a & S & "@example.org")
            With Dados.Matricula(d, IdAluno(a), a + 1, IdEE(a), IdTurno, If(a = 2, 7, 6), 6)
                IdMatricula(a) = .Id : Array.Copy(.Linhas, 0, IdLinha, 2 * a, 2)
            End With
            Dim hd = Dados.Habilitacao(d, IdAluno(a), IdCurso, "Curso " & S, IdDisciplina, Disciplinas)
            For k = 0 To 1
                Dim n = Notas(2 * a + k)
                d.Sql(R, "INSERT INTO M_LinhaMatriculaModulo (Data, Fk_LinhaMatricula, Fk_Modulo, Nota) VALUES ('2026-11-20', @p0, 1, @p1)", IdLinha(2 * a + k), n)
                Dados.ModuloHab(d, hd(k), 1, n, If(a = 2 And k = 0, 7, 6), "2026-11-20")
            Next
        Next
        ' Absences: Ana 2 unjustified and 1 justified in Portuguese and 1 material in Mathematics, Bruno 1 unjustified in each discipline.
        For Each f In {(0, "2026-10-05", 1, 1), (0, "2026-10-05", 2, 1), (0, "2026-10-06", 1, 4), (1, "2026-10-06", 2, 2), (2, "2026-10-07", 1, 1), (3, "2026-11-09", 1, 1)}
            Dados.Falta(d, IdLinha(f.Item1), f.Item2, f.Item3, f.Item4)
        Next
        d.Sql(R, "INSERT INTO MatriculaComportamentoAluno (Comportamento, Data, Fk_Disciplina, Fk_Matricula, Fk_Professor, Fk_Turma, Grau) VALUES (@p0, '2026-10-05', @p1, @p2, @p3, @p4, '1')",
              "Conversa " & S, IdDisciplina(0), IdMatricula(1), IdProfessor, IdTurma)
        ' The exam season and the written and oral exam of Mathematics module 1, with Bruno and Carla registered.
        IdEpoca = d.Sql(R, "INSERT INTO EpocaRecuperacao (Activo, Ano, AnoLectivo, Bloqueado, Fk_Escola, NomeEpoca) VALUES (1, 2026, '2026/2027', 0, 1, @p0)", "Epoca " & S)
        IdExame = d.Sql(R, "INSERT INTO ExameRecuperacao (DataExEscrito, DataExOral, Fk_Disciplina, Fk_EpocaRecuperacao, Fk_GrupoOpcaoDisciplinar, HoraExEscrito, HoraExOral, IDsModulos, SalaExEscrito, SalaExOral, SujeitoExameOral) " &
                        "VALUES ('2026-12-10', '2026-12-11', @p0, @p1, 0, '10:00', '11:00', '1', @p2, @p2, 1)", IdDisciplina(1), IdEpoca, "Sala " & S)
        d.Sql(R, "INSERT INTO ProfessorExameRecuperacao (Fk_ExameRecuperacao, Fk_Professor) VALUES (@p0, @p1)", IdExame, IdProfessor)
        For Each x In {(1, 13, 12, 14), (2, 9, 9, 0)}
            d.Sql(R, "INSERT INTO InscricaoExame (AdmitidoExameOral, DataAvaliacao, Faltou, FaltouOral, Fk_Aluno, Fk_ExameRecuperacao, Nota, NotaEscrita, NotaOral) VALUES (1, '2026-12-10', 0, 0, @p0, @p1, @p2, @p3, @p4)",
                  IdAluno(x.Item1), IdExame, x.Item2, x.Item3, x.Item4)
        Next
    End Sub
End Class

''' <summary>The report buttons: from the screen's print bar through its options dialog to the downloaded file,
''' whose text holds rows of the test's own data.</summary>
<Collection("Programa")>
Public Class RelatoriosTests
    Private ReadOnly d As Driver

    Public Sub New(f As ProgramaFixture)
        d = f.Driver
    End Sub

    Private Shared Sub SemErros(e As Ecra)
        Assert.True(e.Errors.Count = 0, String.Join(vbLf, e.Errors.Concat(e.Messages)))
    End Sub

    <Fact>
    Public Sub R01_RelacaoDeTurmaNoInicialComOsNomesReduzidosEORegimePorDisciplina()
        Dim t = Inicial()
        Assert.Contains("Deseja imprimir com os nomes reduzidos?", Imprime("R01").Messages)
        SemErros(d.Answer("Sim"))
        Ficheiro("Relacao_Turma.pdf", "NomeTurma: 1(10) " & t.Turma, "Disc1: " & t.Disciplinas(0), "NomeAluno: Ana " & t.S & " | D1: P | D2: P", "NomeAluno: Carla " & t.S & " | D1: NP | D2: P")
    End Sub

    <Fact>
    Public Sub R05_R06_ComportamentosDoAlunoSeleccionadoEPorDocente()
        Dim t = Inicial()
        SemErros(d.ClickCell("DGAlunos", 1, "1"))
        SemErros(Imprime("R05"))
        Ficheiro("Registo_Comportamentos_Por_Aluno.pdf", "Conversa " & t.S, "05/10/2026")
        SemErros(Imprime("R06"))
        Ficheiro("Registo_Comportamentos_Por_Docente.pdf", "Docente: " & t.Professor & " | Data: 05/10/2026", "TextoComportamento: Conversa " & t.S)
    End Sub

    <Fact>
    Public Sub R07_MapaDeFaltasAnualComAsFaltasPorDisciplina()
        Dim t = Inicial()
        SemErros(Imprime("R07"))
        Ficheiro("Mapa_Faltas_Anual.pdf", "Disc2: " & t.Disciplinas(1), "NomeAluno: Ana Costa " & t.S & " | FI1: 2 | FJ1: 1 | FI2: 0 | FJ2: 0", "NomeAluno: Bruno Dias " & t.S & " | FI1: 1 | FJ1: 0 | FI2: 1")
    End Sub

    <Fact>
    Public Sub R08_RelacaoDeTurmaComFotos()
        Dim t = Inicial()
        SemErros(Imprime("R08"))
        Ficheiro("Relacao_Turma.pdf", "Turma: 1(10) " & t.Turma, "NomeAluno_1: Ana " & t.S & " | NomeAluno_2: Bruno " & t.S & " | NomeAluno_3: Carla " & t.S)
    End Sub

    <Fact>
    Public Sub R09_FaltasInjustificadasDoMesEscolhido_SemMesAvisa()
        Dim t = Inicial()
        Assert.Equal("EscolherMes", Imprime("R09").Dialog)
        Avisa(d.Click("BtImprimir"), "Não indicou o Mês.")
        SemErros(d.SetValue("cmbNomeMes", "Outubro"))
        SemErros(d.Click("BtImprimir"))
        Ficheiro("Relacao_Faltas_Injustificadas.pdf", "Ana Costa " & t.S)
    End Sub

    <Fact>
    Public Sub R02_ComunicacaoDeFaltasATodosOsEncarregados_DatasTrocadasAvisa()
        Dim t As New TurmaComDados(d)
        ' The DT attends on Tuesdays (3) in the school year's period 12.
        d.Sql(Dados.REC, "UPDATE M_Turma SET DTDiaSemanaAtende = 3, Fk_TempoLectivoDTTempoAtende = 12 WHERE Pk_Turma = @p0", t.IdTurma)
        Inicial(t:=t)
        Avisa(Intervalo("R02", "30-11-2026", "01-10-2026"), "A Data de Inicio não pode ser maior do que a Data de Fim.")
        Assert.Contains("Imprimir apenas Aluno(a) seleccionado(a)?", Datas("01-10-2026", "30-11-2026").Messages)
        SemErros(d.Answer("Não"))
        Ficheiro("Comunicacao_Encarregados_Educacao.pdf", "EE Ana Costa " & t.S, "Ana Costa " & t.S, "DiaSemana: terça-feiraHoraAtendimento: 17:35 às 18:20 horas")
    End Sub

    <Fact>
    Public Sub R11_MapaDeFaltasDoIntervalo()
        Dim t As New TurmaComDados(d)
        ' Carla's absences all fall after the interval: she is listed all the same, with none counted.
        Dados.Falta(d, t.IdLinha(4), "2026-12-14", 1, 1)
        Dados.Falta(d, t.IdLinha(5), "2026-12-14", 2, 1)
        Inicial(t:=t)
        SemErros(Intervalo("R11", "01-10-2026", "30-11-2026"))
        Ficheiro("Mapa_Faltas_Medidas_Correctivas.pdf", "Nome: Ana Costa " & t.S & " | FI1: 2 | FJ1: 1 | FM1: - | FD1: - | FI2: - | FJ2: - | FM2: 1 | FD2: -", t.Disciplinas(0))
        Ficheiro("Mapa_Faltas_Medidas_Correctivas.pdf", "Nome: Carla Eanes " & t.S & " | FI1: - | FJ1: - | FM1: - | FD1: - | FI2: - | FJ2: - | FM2: - | FD2: -")
    End Sub

    <Fact>
    Public Sub R18_PautaDeAvaliacaoDaTurma()
        Dim t = Inicial()
        Opcoes("R18", "JEscolhe_PDFouDOCeFaltasAcumuladas")
        Ficheiro("PautaDeAvaliacao.pdf", "Ana Costa " & t.S, t.Disciplinas(0))
    End Sub

    <Fact>
    Public Sub R13_AlunosPorRegimeComModulosPorConcluir()
        Dim t As New TurmaComDados(d)
        ' The dialog's years are the classes' Fk_Ano 14/15/16 (10th/11th/12th).
        d.Sql(Dados.REC, "UPDATE M_Turma SET Fk_Ano = 14 WHERE Pk_Turma = @p0", t.IdTurma)
        Turmas(t)
        Opcoes("R13", "EscolheRegimeImpressao", "BtImprimir")
        Ficheiro("ListagemAlunosPorRegime.pdf", "Regime: Presencial", ": Ma" & t.S, "Nome: Bruno Dias " & t.S & " | Disc")
    End Sub

    <Fact>
    Public Sub R14_PautaDeAvaliacaoFinalDoModulo_SemDisciplinaAvisa()
        Dim t = Turmas()
        Assert.Equal("JConfiguraImpAvalicao", Imprime("R14").Dialog)
        Avisa(d.Click("BtImprimir"), "Tem que selecionar uma disciplina.")
        SemErros(d.SetValue("cmbDisciplina", t.Disciplinas(1)))
        SemErros(d.SetValue("cmbModulo", d.Value("cmbModulo").Items(0)))
        SemErros(d.SetValue("cmbData", d.Value("cmbData").Items(0)))
        Dim legenda = Faltou(t, 1)
        SemErros(d.Click("BtImprimir"))
        Ficheiro("ListagemAlunosPorRegime.pdf", "Nome: Ana Costa " & t.S & " | Classificacao: 12 |", "Nome: Bruno Dias " & t.S & " | Classificacao: F |", legenda, t.Disciplinas(1))
    End Sub

    <Fact>
    Public Sub R03_R04_SumariosPorDataEPorDisciplina()
        Dim t = Inicial("LblSumarios")
        For Each r In {"R03", "R04"}
            SemErros(Intervalo(r, "01-10-2026"))
            If r = "R03" Then Ficheiro("Sumarios_Por_Data.pdf", "Sumario " & t.Disciplinas(0), "Sumario " & t.Disciplinas(1), t.Professor)
        Next
        Dim f = Ficheiro("Sumarios_Por_Disciplina.pdf", "Sumario " & t.Disciplinas(0))
        Assert.DoesNotContain("Sumario " & t.Disciplinas(1), f)
    End Sub

    <Fact>
    Public Sub R10_MapaDeFaltasComMedidasCorrectivasNoEstatutoDoAluno()
        Dim t = Inicial("lblEstatutoAluno")
        SemErros(Intervalo("R10", "01-10-2026"))
        Ficheiro("Mapa_Faltas_Medidas_Correctivas.pdf", "Disc1: " & t.Disciplinas(0), "NomeAluno: Ana Costa " & t.S & " | FI1: 2 | FJ1: 1 | FI2: 0 | FJ2: 0", "NomeAluno: Bruno Dias " & t.S & " | FI1: 1 | FJ1: 0 | FI2: 1")
    End Sub

    <Fact>
    Public Sub R12_ListagemDosAlunosDoAnoComATurma()
        Dim t = Turmas()
        SemErros(Imprime("R12"))
        Ficheiro("Listagem_Alunos.pdf", "Processo: " & t.Processo(0) & " | Nome: Ana Costa " & t.S, "Ano:  | Turma: " & t.Turma)
    End Sub

    <Fact>
    Public Sub R15_CertidaoDeMatriculaDoAluno()
        Dim t = Aluno(1, "TabMatricula")
        Opcoes("R15", "JEscolhe_PDFouDOC")
        Ficheiro("Certidao.pdf", "Turma: " & t.Turma & "Numero: 2", "NumProcesso: " & t.Processo(1), "NomeAluno: Bruno Dias " & t.S)
    End Sub

    <Fact>
    Public Sub R16_HorarioDaSemanaComAsDisciplinasEOsProfessores()
        Dim t = Turmas()
        SemErros(d.SelectTab("tabHorarios"))
        ' A lesson of Portuguese in the first slot of the week shown (from Monday, lblDataInicioHorario).
        Dim segunda = Date.ParseExact(d.Value("lblDataInicioHorario").Text, {"dd-MM-yyyy", "dd/MM/yyyy"}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None)
        d.Sql(Dados.REC, "INSERT INTO HorarioData (Data, Fk_OfertaCurricular, Fk_OfertaTurno, Fk_Sala, Fk_Turma, TempoLectivo) VALUES (@p0, @p1, @p2, 0, @p3, 1)", segunda, t.IdOferta(0), t.IdTurno(0), t.IdTurma)
        SemErros(Imprime("R16"))
        Ficheiro("Horario_Turma.pdf", "Disciplina_2Feira: Po" & t.S, "DirectorTurma: " & t.Professor, "Disciplina: " & t.Disciplinas(0) & " | Professor: Prof " & t.S)
    End Sub

    <Fact>
    Public Sub R17_PautaDeAvaliacaoDaDisciplinaNoPeriodo()
        Dim t As New TurmaComDados(d)
        ' A 10th-year class (Fk_Ano 14) prints, in the 1st period, module 1 of a discipline with six modules in the
        ' qualification record: Ana's disciplines get modules 2 to 6.
        d.Sql(Dados.REC, "UPDATE M_Turma SET Fk_Ano = 14 WHERE Pk_Turma = @p0", t.IdTurma)
        ' Bruno's have three modules: the period's module (1) is printed.
        For a = 0 To 1
            For Each hd As DataRow In d.Query(Dados.REC, "SELECT d.Pk_HabilitacoesRecorrenteDisciplinas FROM HabilitacoesRecorrenteDisciplina d JOIN HabilitacoesRecorrente h ON h.Pk_HabilitacoesRecorrente = d.Fk_HabilitacoesRecorrente WHERE h.Fk_Aluno = @p0", t.IdAluno(a)).Rows
                For m = 2 To If(a = 0, 6, 3)
                    Dados.ModuloHab(d, CInt(hd(0)), m, 0, 6)
                Next
            Next
        Next
        ' Ana's record of this course is her second: her first, of an earlier course (1), keeps Portuguese only.
        Dim hab = d.Query(Dados.REC, "SELECT Pk_HabilitacoesRecorrente FROM HabilitacoesRecorrente WHERE Fk_Aluno = @p0", t.IdAluno(0)).Rows(0)(0)
        d.Sql(Dados.REC, "UPDATE HabilitacoesRecorrente SET Fk_Curso = 1, NomeCurso = 'Ciências e Tecnologias' WHERE Pk_HabilitacoesRecorrente = @p0", hab)
        Dim nova = d.Sql(Dados.REC, "INSERT INTO HabilitacoesRecorrente (Fk_Aluno, Fk_Curso, NomeCurso, Data, AnoLectivoConclusao, MediaCurso) VALUES (@p0, @p1, @p2, '2026-12-01', '', 0)", t.IdAluno(0), t.IdCurso, "Curso " & t.S)
        d.Sql(Dados.REC, "UPDATE HabilitacoesRecorrenteDisciplina SET Fk_HabilitacoesRecorrente = @p0 WHERE Fk_HabilitacoesRecorrente = @p1 AND Fk_Disciplina = @p2", nova, hab, t.IdDisciplina(1))
        Dim legenda = Faltou(t, 1)
        Turmas(t)
        Assert.Equal("JConfiguraImpR17", Imprime("R17").Dialog)
        Avisa(d.Click("BtImprimir"), "Tem que selecionar uma disciplina.")
        ' Mathematics, the second discipline of the record: its grades, not Portuguese's.
        SemErros(d.SetValue("cmbDisciplina", t.Disciplinas(1)))
        SemErros(d.SetValue("cmbPeriodo", "1º Período"))
        SemErros(d.Click("BtImprimir"))
        Ficheiro("PautaDeAvaliacao.pdf", "Periodo: 1º Período", "Disciplina: " & t.Disciplinas(1), "Numero: 1 | Nome: Ana Costa " & t.S & " | Classificacao: 12 | Faltas: 1 | Modulo: 1",
                 "Numero: 2 | Nome: Bruno Dias " & t.S & " | Classificacao: F | Faltas: 1 | Modulo: 1", legenda)
        ' With an 8 in Mathematics, Ana is among the students with negatives.
        d.Sql(Dados.REC, "UPDATE M_LinhaMatriculaModulo SET Nota = 8 WHERE Fk_LinhaMatricula = @p0", t.IdLinha(1))
        Imprime("R17")
        SemErros(d.SetValue("cmbDisciplina", t.Disciplinas(1)))
        SemErros(d.SetValue("cmbPeriodo", "1º Período"))
        SemErros(d.SetValue("ckbNegativas", "True"))
        SemErros(d.Click("BtImprimir"))
        Ficheiro("PautaDeAvaliacao.pdf", "Nome: Ana Costa " & t.S & " | Classificacao: 8")
        ' Of all the year's classes: Ana's Mathematics line is in an 11th-year class, which reads module 4 in the 1st period;
        ' Bruno, also in a shift of that class, is listed once.
        Dim u = Dados.Oferta(d, Dados.NovaTurma(d, "U" & t.S, 2026, 15), t.IdMatriz(1))
        d.Sql(Dados.REC, "UPDATE M_LinhaMatricula SET Fk_OfertaTurno = @p0 WHERE Pk_LinhaMatricula = @p1", u.Turno, t.IdLinha(1))
        d.Sql(Dados.REC, "INSERT INTO M_LinhaMatricula (Fk_Matricula, Fk_OfertaTurno, Fk_SituacaoMatricula, DataSituacao) VALUES (@p0, @p1, 6, '2026-09-14')", t.IdMatricula(1), u.Turno)
        d.Sql(Dados.REC, "UPDATE HabilitacoesRecorrenteDisciplinasModulo m JOIN HabilitacoesRecorrenteDisciplina hd ON hd.Pk_HabilitacoesRecorrenteDisciplinas = m.Fk_HabilitacoesRecorrenteDisciplinas " &
              "SET m.Nota = 17, m.DataNota = '2026-11-20' WHERE hd.Fk_HabilitacoesRecorrente = @p0 AND hd.Fk_Disciplina = @p1 AND m.Fk_Modulo = 4", nova, t.IdDisciplina(1))
        Imprime("R17")
        SemErros(d.SetValue("cmbDisciplina", t.Disciplinas(1)))
        SemErros(d.SetValue("cmbPeriodo", "1º Período"))
        SemErros(d.SetValue("ckbTurma", "False"))
        SemErros(d.Click("BtImprimir"))
        Dim f = Ficheiro("PautaDeAvaliacao.pdf", "Nome: Ana Costa " & t.S & " | Classificacao: 17 | Faltas: 1 | Modulo: 4")
        Assert.Single(Text.RegularExpressions.Regex.Matches(f, "Nome: Bruno Dias " & t.S))
    End Sub

    <Fact>
    Public Sub R19_PedidoDeActualizacaoDeDadosDoAlunoEDeTodaATurma()
        Dim t = Aluno(0, "TabIdentificacao")
        Opcoes("R19", "JEscolheObs", "BtImprimir")
        Dim f = Ficheiro("AtualizacaoDados.pdf", "Numero: " & t.Processo(0) & "NomeAluno: Ana Costa " & t.S, "NomeEE: EE Ana Costa " & t.S)
        Assert.DoesNotContain("Bruno Dias " & t.S, f)
        Turmas(t)
        Assert.Equal("EscolherAluno_Todos_Seleccionado_ComObs", Imprime("R19").Dialog)
        SemErros(d.SetValue("CkbTodosAlunos", "True"))
        SemErros(d.Click("BtImprimir"))
        Ficheiro("AtualizacaoDados.pdf", "NomeAluno: Ana Costa " & t.S, "NomeAluno: Bruno Dias " & t.S, "NomeEE: EE Carla Eanes " & t.S)
    End Sub

    <Fact>
    Public Sub R20_R21_R41_FichasDoAlunoSeleccionadoOuDeTodos()
        Dim t = Turmas()
        Avisa(Imprime("R20"), "Não selecionou o(a) Aluno(a) nem a turma.")
        Escolhe("Bruno Dias " & t.S)
        For Each r In {"R20", "R21", "R41"}
            Assert.Equal("EscolherAluno_Todos_Seleccionado", Imprime(r).Dialog)
            ' R20 for all of the class, the others for the selected student.
            If r = "R20" Then SemErros(d.SetValue("CkbTodosAlunos", "True"))
            SemErros(d.Click("BtImprimir"))
            Select Case r
                Case "R20"
                    Ficheiro("R20.pdf", "NomeAluno: Ana Costa " & t.S, "NomeEE: EE Bruno Dias " & t.S, "NumProcesso: " & t.Processo(2))
                Case "R21"
                    Dim f = Ficheiro("FichaInformacao.pdf", "Nome: Bruno Dias " & t.S & " | NumProcesso: " & t.Processo(1) & " | Disciplina: " & t.Disciplinas(0) & " | Campo1: Mod. 1",
                                     "Campo23: 11 |", "Disciplina: " & t.Disciplinas(1), "Campo23: 8 |", "FaltasInjustificadas: 1 | FaltasJustificadas: 0", "DirectoraTurma: Prof " & t.S)
                    Assert.DoesNotContain("Ana Costa", f)
                Case "R41"
                    Ficheiro("DeclMatricula.pdf", "NomeAluno: Bruno Dias " & t.S, "Curso: Curso " & t.S)
            End Select
        Next
    End Sub

    <Fact>
    Public Sub R22_ActaDaEquipaPedagogicaSeleccionada()
        Dim t As New TurmaComDados(d)
        d.Sql(Dados.REC, "INSERT INTO EquipaPedagogicaActas (Acta, ActaBloqueada, Data, Fk_Presidente, Fk_Secretario, Fk_Turma, Hora) VALUES (@p0, 0, '2027-01-05', @p1, @p1, @p2, '18:00')",
              "Acta da reunião " & t.S, t.IdProfessor, t.IdTurma)
        ' Her Portuguese shift is inactive since September and she teaches a second one: she is still listed for it.
        d.Sql(Dados.REC, "UPDATE ProfessorTurno SET Activo = 0, Fim = '2026-09-30' WHERE Fk_OfertaTurno = @p0", t.IdTurno(0))
        Dim turno = d.Sql(Dados.REC, "INSERT INTO M_OfertaTurno (Fk_OfertaCurricular, Numero) VALUES (@p0, 1)", t.IdOferta(0))
        d.Sql(Dados.REC, "INSERT INTO ProfessorTurno (Activo, Fk_OfertaTurno, Fk_Professor, Inicio, Fim) VALUES (1, @p0, @p1, '2026-10-01', '2027-08-31')", turno, t.IdProfessor)
        Inicial("LblActas", t)
        Assert.Contains("Gerar a Acta em Word?", Imprime("R22").Messages)
        d.Answer("Não")
        Avisa(d.Answer("Não"), "Não seleccionou a acta para impressão.")
        SemErros(d.ClickCell("DGListagemActas", 0, "1"))
        Assert.Contains("Gerar a Acta em Word?", Imprime("R22").Messages)
        Assert.Contains("Texto da Ata em nova folha?", d.Answer("Não").Messages)
        SemErros(d.Answer("Não"))
        Ficheiro("Acta.pdf", "DiaDoMes: cincoMes: JaneiroAno: dois mil e vinte e sete", "PresidenteEscola: " & t.Professor,
                 "Disciplina: " & t.Disciplinas(0) & " | Docente: " & t.Professor & " | AssuntosDeliberacoes: Acta da reunião " & t.S)
    End Sub

    <Fact>
    Public Sub R23_TermosDoAlunoSeleccionado_SemAlunoAvisa()
        Dim t = Turmas()
        Avisa(Imprime("R23"), "Não indicou o Aluno.")
        Escolhe("Ana Costa " & t.S)
        Opcoes("R23", "JConfigR23")
        Dim f = Ficheiro("Termos.pdf", "Nome: Ana Costa " & t.S, "NomeCurso: Curso " & t.S,
                         "NumProcesso: " & t.Processo(0) & " | Disciplina: " & t.Disciplinas(1) & " | DesignacaoModulo: Módulo 1 | Classificacao: 12 | ClassificacaoFinal: -- | Data: 20/11/2026")
        Assert.DoesNotContain("\rtf", f)
    End Sub

    <Fact>
    Public Sub R24_PautaDeChamadaDeUmaDisciplinaDeCursoNaoOficial_SemDisciplinaAvisa()
        Dim t As New TurmaComDados(d)
        ' The dialog lists the disciplines of the courses that are not official.
        d.Sql(Dados.REC, "UPDATE C_Curso SET CursoOficial = 0 WHERE Pk_Curso = @p0", t.IdCurso)
        Turmas(t)
        Assert.Equal("JEscolhe_Disciplina_DataHoraSala_PDFouDOC", Imprime("R24").Dialog)
        Avisa(d.Click("btnSave"), "Não selecionou a disciplina.")
        SemErros(d.SetValue("cmbDisciplina", t.Disciplinas(1)))
        SemErros(d.SetValue("txtSala", "Sala " & t.S))
        ' Todos ticks every student of the discipline.
        SemErros(d.Click("ckbTodos"))
        SemErros(d.Click("btnSave"))
        Ficheiro("R24.pdf", "Disciplina: " & t.Disciplinas(1), "Sala: Sala " & t.S, "Numero: " & t.Processo(1) & " | Nome: Bruno Dias " & t.S & " | Turma: " & t.Turma & "##Presencial",
                 "Nome: Ana Costa " & t.S, "Nome: Carla Eanes " & t.S)
        ' The dialog stays open for another room.
        Assert.Equal("JEscolhe_Disciplina_DataHoraSala_PDFouDOC", d.Screen().Dialog)
        d.CloseForm()
    End Sub

    <Fact>
    Public Sub R25_R34_PautasDeChamadaEscritaEOralDoExameSeleccionado()
        Dim t As New TurmaComDados(d)
        Dim sala = d.Sql(Dados.REC, "INSERT INTO SalaParaExame (Designacao, Disponivel, Lutacao) VALUES (@p0, 1, 10)", "Sala " & t.S)
        d.Sql(Dados.REC, "INSERT INTO SalaNoExame (Fk_ExameRecuperacao, Fk_SalaParaExame, Lutacao, Ordem) VALUES (@p0, @p1, 10, 1)", t.IdExame, sala)
        ExameRecup(t, "tabCalendario")
        SemErros(d.ClickCell("DGListagemDisciplinas", d.Grid("DGListagemDisciplinas").Rows.FindIndex(Function(r) r.Contains(t.Disciplinas(1))), "dgtNomeDisciplina"))
        SemErros(d.ClickCell("DGMarcacaoProvasRecuperacao", 0, "dgtNomeModulo"))
        For Each r In {"R25", "R34"}
            Assert.Contains("Deseja imprimir o documento em formato Excel?", Imprime(r).Messages)
            Assert.Equal("JEscolheObs", d.Answer("Não").Dialog)
            SemErros(d.Click("BtImprimir"))
            ' The written exam's date (R25) or the oral's (R34); the registered students in the exam's room.
            Ficheiro(r & ".pdf", "Disciplina: " & t.Disciplinas(1) & "Data: " & If(r = "R25", "10/12/2026Hora: 10:00", "11/12/2026Hora: 11:00"),
                     "Numero: " & t.Processo(1) & " | Nome: Bruno Dias " & t.S & " | Turma: " & t.Turma & "##Presencial | Sala: Sala " & t.S,
                     "Nome: Carla Eanes " & t.S)
        Next
    End Sub

    <Fact>
    Public Sub R26_R27_R28_R39_PautasDeExameDoExameSeleccionado()
        Dim t As New TurmaComDados(d)
        ExameRecup(t, "tabAvaliacao")
        Dim linha = d.Grid("DGExames").Rows.FindIndex(Function(r) r.Any(Function(c) c.StartsWith(t.Disciplinas(1))))
        SemErros(d.ClickCell("DGExames", linha, "1"))
        ' Each dialog's defaults: PDF, regime Presencial (Bruno and Carla are in regime P in Mathematics).
        For Each r In {"R26", "R27", "R28", "R39"}
            Opcoes(r, If(r = "R28", "JEscolhaRegimeEAverbamento", If(r = "R39", "JEscolhaRegimeEAverbamentoEDataImpressao", "JEscolhaRegime")))
            Dim bruno = "Nome: Bruno Dias " & t.S & " | " & If(r = "R39", "Turma: " & t.Turma & " | TipoRegime: P", "Regime: P | Turma: " & t.Turma)
            Select Case r
                Case "R26", "R27"
                    Ficheiro(r & ".pdf", "Disciplina: " & t.Disciplinas(1), bruno & " | ClassOral: 14,00 | ClassEscrita: 12,00 | ClassFinal: 13,00 | Data: 10/12/2026", "Nome: Carla Eanes " & t.S)
                Case "R28"
                    Ficheiro("R28.pdf", "DataOral: 11/12/2026", bruno & " | ClassOral: 14,00 | ClassEscrita: 12,00 | ClassFinal: 13,00 | Data: Aprovado", "ClassFinal: 9,00 | Data: Não Aprovado")
                Case "R39"
                    Ficheiro("R39.pdf", "Prova oral: 11-12-2026", bruno & " | TipoProva1: E | NotaProva1: 12,00 | TipoProva2: O | NotaProva2: 14,00 | CFNota: 13,00 | CFDescricao: treze | SituacaoFinal: Aprovado")
            End Select
        Next
    End Sub

    <Fact>
    Public Sub R31_R32_R33_R35_DocumentosDaHabilitacaoDoAluno()
        Dim t As New TurmaComDados(d)
        ' Ana finished the course: Mathematics with final grade 13, course average 14 (the certificate and diploma need them).
        d.Sql(Dados.REC, "UPDATE HabilitacoesRecorrente SET MediaCurso = 14, AnoLectivoConclusao = '2026' WHERE Fk_Aluno = @p0", t.IdAluno(0))
        d.Sql(Dados.REC, "UPDATE HabilitacoesRecorrenteDisciplina d JOIN HabilitacoesRecorrente h ON h.Pk_HabilitacoesRecorrente = d.Fk_HabilitacoesRecorrente SET d.ClassificacaoFinal = 13 WHERE h.Fk_Aluno = @p0 AND d.Fk_Disciplina = @p1", t.IdAluno(0), t.IdDisciplina(1))
        Aluno(0, "TabHabilitacoes", t)
        Dim itens = d.Value("cmbHabilitacoes").Items
        SemErros(d.SetValue("cmbHabilitacoes", itens.First(Function(i) i.Contains("Curso " & t.S))))
        For Each r In {"R31", "R32", "R35", "R33"}
            Assert.Equal(If(r = "R31", "JConfigTermos", If(r = "R32", "JEscolhe_PDFouDOCComObsEMediaEmPontos", "JEscolhe_PDFouDOCComHabilitacao")),
                         d.Click(r & "." & If(r = "R35", "cmdReport", "btPrint")).Dialog)
            SemErros(d.Click(If(r = "R31", "BtImprimir", "btnSave")))
            Select Case r
                Case "R31"
                    Ficheiro("RegistoIndividualDoAluno.pdf", "NomeAluno: Ana Costa " & t.S & " | NumProcesso: " & t.Processo(0) & " | Disciplina: " & t.Disciplinas(0) & " | DesignacaoModulo: Mod. 1",
                             "Situacao: Aprovado | ClassificacaoModulo: 14 (catorze)", "ClassificacaoModulo: 12 (doze)")
                Case "R32"
                    Ficheiro("Certificado.pdf", "Aluno: Ana Costa " & t.S, "Classif_Final: 14 (catorze)", "Disciplina: " & t.Disciplinas(1) & " | Classificacao: 13 (treze)")
                Case "R33"
                    Assert.DoesNotContain("\rtf", Ficheiro("CertificadoDeHabilitacoes.pdf", "NomeAluno: Ana Costa " & t.S, "MediaFinal: 14 (catorze) valores",
                                                            "Disciplina: " & t.Disciplinas(1) & " | ModulosConcluidos: 1 | TotalModulos: 1 | ClssificacaoFinal: 13 (treze)"))
                Case "R35"
                    Ficheiro("Diploma.pdf", "Aluno: Ana Costa " & t.S, "Curso: Curso " & t.S & " - Recorrente", "Classif_Final: 14 (catorze)")
            End Select
        Next
        ' Carla without any qualification: the dialog still opens, and printing says she has none.
        d.Sql(Dados.REC, "DELETE FROM HabilitacoesRecorrente WHERE Fk_Aluno = @p0", t.IdAluno(2))
        Aluno(2, "TabHabilitacoes", t)
        Assert.Equal("JEscolhe_PDFouDOCComHabilitacao", d.Click("R33.btPrint").Dialog)
        Avisa(d.Click("btnSave"), "O aluno não tem habilitações.")
    End Sub

    <Fact>
    Public Sub R37_R37a_RenovacaoDeMatriculaDoAlunoSeleccionadoEEmBranco()
        Dim t = Turmas()
        Escolhe("Bruno Dias " & t.S)
        Opcoes("R37", "JEscolhe_AnoParaRenovacao")
        Ficheiro("renovacao.pdf", "CURSO: Curso " & t.S, "NomeAluno: Bruno Dias " & t.S & " | NTeleEscola:  | NumBeneficiario:  | NumeroAluno: 2 | NumeroProcesso: " & t.Processo(1),
                 "EENome: EE Bruno Dias " & t.S & " | EEParentesco: Pai")
        ' R37a: the same form, blank.
        SemErros(Imprime("R37a"))
        Dim f = Ficheiro("renovacao.pdf", "Boletim de matricula ou renovação de matricula do Ensino Recorrente", "NomeAluno:  | ")
        Assert.DoesNotContain(t.S, f)
    End Sub

    <Fact>
    Public Sub R36_RequerimentoDeAnulacaoDasDisciplinasEscolhidas_SemDisciplinaAvisa()
        Dim t = Aluno(1, "TabMatricula")
        ' Bruno's parish of birth Arroios (Id_Naturalidade) and Naturalidade Brasileira (Id_NaturalidadePais, the student screen's Naturalidade).
        d.Sql(Dados.IDENT, "UPDATE I_IdentAluno SET Id_Naturalidade = 110601, Id_NaturalidadePais = 2 WHERE Pk_IdentAluno = @p0", t.IdAluno(1))
        Assert.Equal("JEscolheDisciplinasParaAnulacao", Imprime("R36").Dialog)
        Avisa(d.Click("BtImprimir"), "Não seleccionou nenhuma disciplina.")
        SemErros(d.ClickCell("DGDisciplinas", d.Grid("DGDisciplinas").Rows.FindIndex(Function(r) r.Contains(t.Disciplinas(0))), "Anular"))
        SemErros(d.Click("BtImprimir"))
        Dim f = Ficheiro("R36.pdf", "NomeEE: EE Bruno Dias " & t.S & "NomeAluno: Bruno Dias " & t.S, "NumProcesso: " & t.Processo(1), "Disciplinas: " & t.Disciplinas(0) & " | Turma: " & t.Turma, "Freguesia: Arroios", "Naturalidade: Brasileira")
        Assert.DoesNotContain(t.Disciplinas(1), f)
    End Sub

    <Fact>
    Public Sub R40_PautaDoModuloDaDisciplinaDoProfessor()
        Dim t As New TurmaComDados(d)
        ' A 12th-year class (Fk_Ano 16) of one-year disciplines (one distribution, year 16): Avaliações lists modules 1-3.
        d.Sql(Dados.REC, "UPDATE M_Turma SET Fk_Ano = 16 WHERE Pk_Turma = @p0", t.IdTurma)
        d.Sql(Dados.REC, "UPDATE C_DistribuicaoCurricular SET Ano = 16 WHERE Fk_MatrizCurricular IN (@p0, @p1)", t.IdMatriz(0), t.IdMatriz(1))
        Inicial("LblAvaliacoes", t)
        Assert.Equal({"Módulo 1", "Módulo 2", "Módulo 3"}, d.Grid("DGSeleccaoModulo").Rows.Select(Function(r) r.First(Function(c) c.StartsWith("Módulo"))))
        SemErros(d.ClickCell("DGSeleccaoModulo", 0, "dgtModulo"))
        Opcoes("R40", "JEscolhaRegimeEAverbamentoEDataImpressao")
        ' Regime Presencial: Ana and Bruno (Carla attends Portuguese in regime NP).
        Dim f = Ficheiro("R40.pdf", "Disciplina: " & t.Disciplinas(0) & " | Modulos: 1",
                         "Nr: " & t.Processo(0) & " | Nome: Ana Costa " & t.S & " | Turma: " & t.Turma & " | TipoRegime: P", "CFNota: 14 | CFDescricao: catorze | SituacaoFinal: Aprovado",
                         "Nome: Bruno Dias " & t.S, "CFNota: 11 | CFDescricao: onze")
        Assert.DoesNotContain("Carla Eanes", f)
    End Sub

    <Fact>
    Public Sub R38_RegistoBiograficoDoAlunoSeleccionado()
        Dim t = Turmas()
        Escolhe("Bruno Dias " & t.S)
        Opcoes("R38", "JEscolhe_PDFouDOCComObsSoR38")
        ' Bruno: Portuguese module 1 with 11 (approved, A), Mathematics module 1 with 8 (not approved, NA: its grade left out by default).
        Ficheiro("R38.pdf", "NomeAluno: Bruno Dias " & t.S, "NumProcesso: " & t.Processo(1), "Disciplina1: " & t.Disciplinas(0) & " | NumModulos1: 1",
                 "Modulo1: 1 | Regime1: P | Classificacao1: 11 | Data1: 11/26 | Faltas1: 1 | Averbamento1: A", "Disciplina2: " & t.Disciplinas(1), "Classificacao2:  | Data2:  | Faltas2: 1 | Averbamento2: NA")
    End Sub

    ''' <summary>Clicks a report button of the print bar (the button inside the report's control).</summary>
    Private Function Imprime(r As String) As Ecra
        Dim botao = If({"R35", "R37", "R37a", "R38", "R41"}.Contains(r), "cmdReport", If(String.Compare(r, "R24") >= 0, "btPrint", "btRpt"))
        Return d.Click(r & "." & botao)
    End Function

    ''' <summary>Report r's options dialog (the one given) confirmed with its defaults.</summary>
    Private Sub Opcoes(r As String, dialogo As String, Optional botao As String = "btnSave")
        Assert.Equal(dialogo, Imprime(r).Dialog)
        SemErros(d.Click(botao))
    End Sub

    ''' <summary>Report r's date interval dialog (EscolherIntervaloDatas) printed from inicio (to fim).</summary>
    Private Function Intervalo(r As String, inicio As String, Optional fim As String = Nothing) As Ecra
        Assert.Equal("EscolherIntervaloDatas", Imprime(r).Dialog)
        Return Datas(inicio, fim)
    End Function

    ''' <summary>The open interval dialog printed from inicio (to fim).</summary>
    Private Function Datas(inicio As String, Optional fim As String = Nothing) As Ecra
        SemErros(d.SetValue("DTPDataInicio", inicio))
        If fim IsNot Nothing Then SemErros(d.SetValue("DTPDataFim", fim))
        Return d.Click("BtImprimir")
    End Function

    ''' <summary>Student a's Mathematics module 1 without a grade and with a code F of this test (made as Cursos › Alíneas
    ''' saves it: sigla and description); gives the code's legend text.</summary>
    Private Function Faltou(t As TurmaComDados, a As Integer) As String
        Dim f = d.Sql(Dados.REC, "INSERT INTO Alineas (Sigla, Descricao) VALUES ('F', @p0)", "Faltou à avaliação " & t.S)
        d.Sql(Dados.REC, "UPDATE HabilitacoesRecorrenteDisciplinasModulo m JOIN HabilitacoesRecorrenteDisciplina hd ON hd.Pk_HabilitacoesRecorrenteDisciplinas = m.Fk_HabilitacoesRecorrenteDisciplinas " &
              "JOIN HabilitacoesRecorrente h ON h.Pk_HabilitacoesRecorrente = hd.Fk_HabilitacoesRecorrente SET m.Nota = 0, m.Fk_Alinea = @p0 WHERE h.Fk_Aluno = @p1 AND hd.Fk_Disciplina = @p2 AND m.Fk_Modulo = 1",
              f, t.IdAluno(a), t.IdDisciplina(1))
        Return "F - Faltou à avaliação " & t.S & "; "
    End Function

    ''' <summary>The step showed the message texto; answered OK.</summary>
    Private Sub Avisa(e As Ecra, texto As String)
        Assert.Contains(texto, e.Messages)
        d.Answer("OK")
    End Sub

    ''' <summary>The file the last step sent: its name and its text holding each value.</summary>
    Private Function Ficheiro(nome As String, ParamArray valores As String()) As String
        Dim f = d.LastDownload()
        Assert.NotNull(f)
        Assert.Equal(nome, f.Name)
        For Each v In valores
            Assert.True(f.Text.Contains(v), v & " not in " & f.Text)
        Next
        Return f.Text
    End Function

    ''' <summary>The class's teacher (its DT) logged on (a new class t, unless given): Inicial with the class and its first
    ''' discipline in the header, then the menu label given.</summary>
    Private Function Inicial(Optional menu As String = Nothing, Optional t As TurmaComDados = Nothing) As TurmaComDados
        t = If(t, New TurmaComDados(d))
        Dim e = d.LogOn(t.Login, t.Senha)
        Assert.True(e.LoggedOn, String.Join(" | ", e.Messages.Concat(e.Errors)))
        If menu IsNot Nothing Then SemErros(d.Click(menu))
        Return t
    End Function

    ''' <summary>The administrator on a menu label of Área Administrativa.</summary>
    Private Sub Admin(menu As String)
        SemErros(d.LogOn("admin", "admin"))
        SemErros(d.Click("LblAreaAdministrativa"))
        SemErros(d.Click(menu))
    End Sub

    ''' <summary>The administrator on Alunos, student a of the class (a new class t, unless given) found by its process number,
    ''' on the tab given.</summary>
    Private Function Aluno(a As Integer, tab As String, Optional t As TurmaComDados = Nothing) As TurmaComDados
        t = If(t, New TurmaComDados(d))
        Admin("lblAlunos")
        SemErros(d.SetValue("txtProcurar", CStr(t.Processo(a))))
        SemErros(d.PressEnter("txtProcurar"))
        Assert.Equal(t.Alunos(a), d.Value("txtNome").Text)
        SemErros(d.SelectTab(tab))
        Return t
    End Function

    ''' <summary>The administrator on E. Recuperação's tab given, with the test's exam season as the active one of the year
    ''' (the screen works on the active season).</summary>
    Private Sub ExameRecup(t As TurmaComDados, tab As String)
        d.Sql(Dados.REC, "UPDATE EpocaRecuperacao SET Activo = (Pk_EpocaRecuperacao = @p0)", t.IdEpoca)
        Admin("lblExameRecup")
        SemErros(d.SelectTab(tab))
    End Sub

    ''' <summary>The administrator on Turmas › Matriculas, the class (a new class t, unless given) picked in the class list.</summary>
    Private Function Turmas(Optional t As TurmaComDados = Nothing) As TurmaComDados
        t = If(t, New TurmaComDados(d))
        Admin("LblTurmas")
        Dim linha = d.Grid("DGSeleccaoTurma").Rows.FindIndex(Function(r) r(0) = t.Turma)
        Assert.True(linha >= 0)
        SemErros(d.ClickCell("DGSeleccaoTurma", linha, "0"))
        d.SelectTab("Matriculas")
        Return t
    End Function

    ''' <summary>The student named picked in Turmas › Matriculas' list.</summary>
    Private Sub Escolhe(nome As String)
        SemErros(d.ClickCell("DG", d.Grid("DG").Rows.FindIndex(Function(r) r.Contains(nome)), "0"))
    End Sub
End Class
