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

    Private Const R As String = "RecorrenteCnnStr"
    Private Const I As String = "IdentCnnStr"

    Public Sub New(d As Driver)
        Dim u = d.Sql("ConexaoUtilizadores", "INSERT INTO Utilizador (Login, Password, Email) VALUES (@p0, @p1, @p2)", Login, Senha, Login & "@example.org")
        d.Sql("ConexaoUtilizadores", "INSERT INTO UtilizadorNoPerfil (FK_Utilizador, FK_PerfilDaAplicacao) VALUES (@p0, 2)", u)
        d.Sql("ConexaoUtilizadores", "INSERT INTO NomesUtilizadores (FK_Utilizador, Nome) VALUES (@p0, @p1)", u, Professor)
        IdProfessor = d.Sql(I, "INSERT INTO D_Professor (Nome, NomeReduzido, Fk_Escola, Apagado, Email) VALUES (@p0, @p1, 1, 0, @p2)", Professor, "Prof " & S, Login & "@example.org")
        d.Sql(I, "INSERT INTO D_LigacaoUtilizadorProfessor (Fk_Professor, Fk_Utilizador) VALUES (@p0, @p1)", IdProfessor, u)
        IdCurso = d.Sql(R, "INSERT INTO C_Curso (Nome, Abreviatura, CodigoInterno, CursoOficial, AnoInicial, Duracao, Fk_Escola, Cod_Me, Portaria) VALUES (@p0, @p1, @p1, 1, 10, 3, 1, '999', @p2)",
                        "Curso " & S, "C" & S, "Portaria " & S)
        IdTurma = d.Sql(R, "INSERT INTO M_Turma (Designacao, AnoLectivo, Fk_Ano, Fk_ProfessorDirectorTurma, Fk_ProfessorDirectorCurso, FK_Escola, ExportarMISI, Global, DTDiaSemanaAtende, Fk_TempoLectivoDTTempoAtende) VALUES (@p0, 2026, 10, @p1, @p1, 1, 1, 0, 0, 0)", Turma, IdProfessor)
        For k = 0 To 1
            IdDisciplina(k) = d.Sql(R, "INSERT INTO C_Disciplina (NomeExtenso, Sigla, Cod_Misi) VALUES (@p0, @p1, @p1)", Disciplinas(k), Disciplinas(k).Substring(0, 2) & S)
            IdMatriz(k) = d.Sql(R, "INSERT INTO C_MatrizCurricular (Ativo, CargaHorariaTotal, Fk_ComponenteFormacao, Fk_Curso, Fk_Disciplina, Fk_GrupoOpcaoDisciplinar, MatrizOficial, Ordem) VALUES (1, 100, 1, @p0, @p1, 0, 1, @p2)", IdCurso, IdDisciplina(k), k + 1)
            d.Sql(R, "INSERT INTO C_DistribuicaoCurricular (Ano, CargaHorariaMaxima, Fk_Escola, Fk_MatrizCurricular, Ordem) VALUES (10, 4, 1, @p0, @p1)", IdMatriz(k), k + 1)
            For m = 0 To 1
                IdModulo(2 * k + m) = d.Sql(R, "INSERT INTO C_ModuloCurricular (Codigo, Designacao, Numero) VALUES (@p0, @p1, @p2)", "M" & (m + 1), "Modulo " & (m + 1) & " " & Disciplinas(k), m + 1)
                d.Sql(R, "INSERT INTO ModuloDisciplina (Fk_MatrizCurricular, Fk_ModuloCurricular) VALUES (@p0, @p1)", IdMatriz(k), IdModulo(2 * k + m))
            Next
            IdOferta(k) = d.Sql(R, "INSERT INTO M_OfertaCurricular (CargaHoraria, Fk_Escola, Fk_MatrizCurricular, Fk_Turma, NumMaxFaltInjustificadas, NumMaximoFaltas, Ordem) VALUES (4, 1, @p0, @p1, 10, 20, @p2)", IdMatriz(k), IdTurma, k + 1)
            IdTurno(k) = d.Sql(R, "INSERT INTO M_OfertaTurno (Fk_OfertaCurricular, Numero) VALUES (@p0, 0)", IdOferta(k))
            d.Sql(R, "INSERT INTO ProfessorTurno (Activo, Fk_OfertaTurno, Fk_Professor, Inicio, Fim) VALUES (1, @p0, @p1, '2026-09-14', '2027-07-31')", IdTurno(k), IdProfessor)
            d.Sql(R, "INSERT INTO HorarioData (Data, Fk_OfertaCurricular, Fk_OfertaTurno, Fk_Sala, Fk_Turma, TempoLectivo) VALUES ('2026-10-05', @p0, @p1, 0, @p2, @p3)", IdOferta(k), IdTurno(k), IdTurma, k + 1)
            d.Sql(R, "INSERT INTO ProfessorSumario (DataGravacao, DataSumario, DescricaoSumario, Fk_Disciplina, Fk_OfertaTurno, Fk_Professor, Fk_TempoLectivo, Fk_Turma, HoraInicio, HoraFim, NumeroSumario) " &
                  "VALUES ('2026-10-05', '2026-10-05', @p0, @p1, @p2, @p3, @p4, @p5, '08:30', '09:20', 1)", "Sumario " & Disciplinas(k), IdDisciplina(k), IdTurno(k), IdProfessor, k + 1, IdTurma)
        Next
        For a = 0 To 2
            Processo(a) = CInt(d.Query(I, "SELECT COALESCE(MAX(NumeroProcesso), 900000) + 1 FROM I_IdentAluno").Rows(0)(0))
            IdAluno(a) = d.Sql(I, "INSERT INTO I_IdentAluno (Nome, NumeroProcesso, Fk_Escola, Nascimento, Sexo, Residencia, Email, Telemovel, Pai, Mae) VALUES (@p0, @p1, 1, '1990-03-01', 'F', @p2, @p3, '910000001', 'Pai', 'Mae')",
                            Alunos(a), Processo(a), "Rua " & Alunos(a), "a" & a & S & "@example.org")
            IdEE(a) = d.Sql(R, "INSERT INTO D_EncarregadoEducacao (Nome, Residencia, Email, Telemovel, Sexo, Tipo) VALUES (@p0, @p1, @p2, '920000001', 'F', 1)", "EE " & Alunos(a), "Rua EE " & Alunos(a), "ee" & a & S & "@example.org")
            IdMatricula(a) = d.Sql(R, "INSERT INTO M_Matricula (Fk_Aluno, EncarregadoEducacao, NumeroOrdemTurma, DataMatricula, MatriculaActiva, Presencial, CreatedOn) VALUES (@p0, @p1, @p2, '2026-09-10', 'S', 'S', '2026-09-10')", IdAluno(a), IdEE(a), a + 1)
            Dim hab = d.Sql(R, "INSERT INTO HabilitacoesRecorrente (Fk_Aluno, Fk_Curso, NomeCurso, Data, AnoLectivoConclusao, MediaCurso) VALUES (@p0, @p1, @p2, '2026-12-01', '', 0)", IdAluno(a), IdCurso, "Curso " & S)
            For k = 0 To 1
                Dim n = Notas(2 * a + k)
                IdLinha(2 * a + k) = d.Sql(R, "INSERT INTO M_LinhaMatricula (Fk_Matricula, Fk_OfertaTurno, Fk_SituacaoMatricula, DataSituacao, ClassificacaoFinal) VALUES (@p0, @p1, @p2, '2026-09-10', @p3)",
                                           IdMatricula(a), IdTurno(k), If(a = 2 And k = 0, 7, 6), n)
                d.Sql(R, "INSERT INTO M_LinhaMatriculaModulo (Data, Fk_LinhaMatricula, Fk_Modulo, Nota) VALUES ('2026-11-20', @p0, 1, @p1)", IdLinha(2 * a + k), n)
                Dim hd = d.Sql(R, "INSERT INTO HabilitacoesRecorrenteDisciplina (ClassificacaoFinal, Fk_Componente, Fk_Disciplina, Fk_GrupoOpcaoDisciplina, Fk_HabilitacoesRecorrente, NomeDisciplina) VALUES (0, 1, @p0, 0, @p1, @p2)", IdDisciplina(k), hab, Disciplinas(k))
                d.Sql(R, "INSERT INTO HabilitacoesRecorrenteDisciplinasModulo (DataNota, Fk_HabilitacoesRecorrenteDisciplinas, Fk_Modulo, Fk_Situacao, Nota, Num_Modulo, ProvaRecuperacao) VALUES ('2026-11-20', @p0, 1, @p1, @p2, 1, 0)",
                      hd, If(a = 2 And k = 0, 7, 6), n)
            Next
        Next
        ' Absences: Ana 2 unjustified and 1 justified in Portuguese, Bruno 1 unjustified in each discipline.
        For Each f In {(0, "2026-10-05", 1, 1), (0, "2026-10-05", 2, 1), (0, "2026-10-06", 1, 4), (2, "2026-10-07", 1, 1), (3, "2026-11-09", 1, 1)}
            Dim id = d.Sql(R, "INSERT INTO LinhaMatriculaFalta (DataFalta, Fk_LinhaMatricula) SELECT @p0, @p1 FROM DUAL WHERE NOT EXISTS (SELECT 1 FROM LinhaMatriculaFalta WHERE DataFalta = @p0 AND Fk_LinhaMatricula = @p1)", f.Item2, IdLinha(f.Item1))
            If id = 0 Then id = CInt(d.Query(R, "SELECT Pk_LinhaMatriculaFalta FROM LinhaMatriculaFalta WHERE DataFalta = @p0 AND Fk_LinhaMatricula = @p1", f.Item2, IdLinha(f.Item1)).Rows(0)(0))
            d.Sql(R, "INSERT INTO TempoTipoFalta (Fk_LinhaMatriculaFalta, Fk_TipoFalta, Tempo) VALUES (@p0, @p1, @p2)", id, f.Item4, f.Item3)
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

''' <summary>The report buttons (issue 19): from the screen's print bar through its options dialog to the downloaded file,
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
        Dim t As New TurmaComDados(d)
        Inicial(t)
        Dim e = Imprime("R01")
        Assert.Contains("Deseja imprimir com os nomes reduzidos?", e.Messages)
        SemErros(d.Answer("Sim"))
        Ficheiro("Relacao_Turma.pdf", "NomeTurma: 1(10) " & t.Turma, "Disc1: " & t.Disciplinas(0), "NomeAluno: Ana " & t.S & " | D1: P | D2: P", "NomeAluno: Carla " & t.S & " | D1: NP | D2: P")
    End Sub

    <Fact>
    Public Sub R05_R06_ComportamentosDoAlunoSeleccionadoEPorDocente()
        Dim t As New TurmaComDados(d)
        Inicial(t)
        SemErros(d.ClickCell("DGAlunos", 1, "1"))
        SemErros(Imprime("R05"))
        Ficheiro("Registo_Comportamentos_Por_Aluno.pdf", "Conversa " & t.S, "05/10/2026")
        SemErros(Imprime("R06"))
        Ficheiro("Registo_Comportamentos_Por_Docente.pdf", "Docente: " & t.Professor & " | Data: 05/10/2026", "TextoComportamento: Conversa " & t.S)
    End Sub

    <Fact>
    Public Sub R07_MapaDeFaltasAnualComAsFaltasPorDisciplina()
        Dim t As New TurmaComDados(d)
        Inicial(t)
        SemErros(Imprime("R07"))
        Ficheiro("Mapa_Faltas_Anual.pdf", "Disc2: " & t.Disciplinas(1), "NomeAluno: Ana Costa " & t.S & " | FI1: 2 | FJ1: 0", "NomeAluno: Bruno Dias " & t.S & " | FI1: 1 | FJ1: 0 | FI2: 1")
    End Sub

    <Fact>
    Public Sub R08_RelacaoDeTurmaComFotos()
        Dim t As New TurmaComDados(d)
        Inicial(t)
        SemErros(Imprime("R08"))
        Ficheiro("Relacao_Turma.pdf", "Turma: 1(10) " & t.Turma, "NomeAluno_1: Ana " & t.S & " | NomeAluno_2: Bruno " & t.S & " | NomeAluno_3: Carla " & t.S)
    End Sub

    <Fact>
    Public Sub R09_FaltasInjustificadasDoMesEscolhido_SemMesAvisa()
        Dim t As New TurmaComDados(d)
        Inicial(t)
        Assert.Equal("EscolherMes", Imprime("R09").Dialog)
        Dim e = d.Click("BtImprimir")
        Assert.Contains("Não indicou o Mês.", e.Messages)
        d.Answer("OK")
        SemErros(d.SetValue("cmbNomeMes", "Outubro"))
        SemErros(d.Click("BtImprimir"))
        Ficheiro("Relacao_Faltas_Injustificadas.pdf", "Ana Costa " & t.S)
    End Sub

    <Fact>
    Public Sub R02_ComunicacaoDeFaltasATodosOsEncarregados_DatasTrocadasAvisa()
        Dim t As New TurmaComDados(d)
        Inicial(t)
        Assert.Equal("EscolherIntervaloDatas", Imprime("R02").Dialog)
        SemErros(d.SetValue("DTPDataInicio", "30-11-2026"))
        SemErros(d.SetValue("DTPDataFim", "01-10-2026"))
        Dim e = d.Click("BtImprimir")
        Assert.Contains("A Data de Inicio não pode ser maior do que a Data de Fim.", e.Messages)
        d.Answer("OK")
        SemErros(d.SetValue("DTPDataInicio", "01-10-2026"))
        SemErros(d.SetValue("DTPDataFim", "30-11-2026"))
        e = d.Click("BtImprimir")
        Assert.Contains("Imprimir apenas Aluno(a) seleccionado(a)?", e.Messages)
        SemErros(d.Answer("Não"))
        Ficheiro("Comunicacao_Encarregados_Educacao.pdf", "EE Ana Costa " & t.S, "Ana Costa " & t.S)
    End Sub

    <Fact>
    Public Sub R11_MapaDeFaltasDoIntervalo()
        Dim t As New TurmaComDados(d)
        Inicial(t)
        Assert.Equal("EscolherIntervaloDatas", Imprime("R11").Dialog)
        SemErros(d.SetValue("DTPDataInicio", "01-10-2026"))
        SemErros(d.SetValue("DTPDataFim", "30-11-2026"))
        SemErros(d.Click("BtImprimir"))
        Ficheiro("Mapa_Faltas_Medidas_Correctivas.pdf", "Ana Costa " & t.S, t.Disciplinas(0))
    End Sub

    <Fact>
    Public Sub R18_PautaDeAvaliacaoDaTurma()
        Dim t As New TurmaComDados(d)
        Inicial(t)
        Assert.Equal("JEscolhe_PDFouDOCeFaltasAcumuladas", Imprime("R18").Dialog)
        SemErros(d.Click("btnSave"))
        Ficheiro("PautaDeAvaliacao.pdf", "Ana Costa " & t.S, t.Disciplinas(0))
    End Sub

    <Fact>
    Public Sub R13_AlunosPorRegimeComModulosPorConcluir()
        Dim t As New TurmaComDados(d)
        ' The dialog's years are the classes' Fk_Ano 14/15/16 (10th/11th/12th).
        d.Sql("RecorrenteCnnStr", "UPDATE M_Turma SET Fk_Ano = 14 WHERE Pk_Turma = @p0", t.IdTurma)
        Turmas(t)
        Assert.Equal("EscolheRegimeImpressao", Imprime("R13").Dialog)
        SemErros(d.Click("BtImprimir"))
        Ficheiro("ListagemAlunosPorRegime.pdf", "Regime: Presencial", "Disc1: Ma" & t.S, "Nome: Bruno Dias " & t.S & " | Disc1: 1")
    End Sub

    <Fact>
    Public Sub R14_PautaDeAvaliacaoFinalDoModulo_SemDisciplinaAvisa()
        Dim t As New TurmaComDados(d)
        Turmas(t)
        Assert.Equal("JConfiguraImpAvalicao", Imprime("R14").Dialog)
        Dim e = d.Click("BtImprimir")
        Assert.Contains("Tem que selecionar uma disciplina.", e.Messages)
        d.Answer("OK")
        SemErros(d.SetValue("cmbDisciplina", t.Disciplinas(1)))
        SemErros(d.SetValue("cmbModulo", d.Value("cmbModulo").Items(0)))
        SemErros(d.SetValue("cmbData", d.Value("cmbData").Items(0)))
        SemErros(d.Click("BtImprimir"))
        Ficheiro("ListagemAlunosPorRegime.pdf", "Bruno Dias " & t.S, t.Disciplinas(1))
    End Sub

    <Fact>
    Public Sub R03_R04_SumariosPorDataEPorDisciplina()
        Dim t As New TurmaComDados(d)
        Inicial(t)
        SemErros(d.Click("LblSumarios"))
        For Each r In {"R03", "R04"}
            Assert.Equal("EscolherIntervaloDatas", Imprime(r).Dialog)
            SemErros(d.SetValue("DTPDataInicio", "01-10-2026"))
            SemErros(d.Click("BtImprimir"))
            If r = "R03" Then Ficheiro("Sumarios_Por_Data.pdf", "Sumario " & t.Disciplinas(0), "Sumario " & t.Disciplinas(1), t.Professor)
        Next
        Dim f = Ficheiro("Sumarios_Por_Disciplina.pdf", "Sumario " & t.Disciplinas(0))
        Assert.DoesNotContain("Sumario " & t.Disciplinas(1), f)
    End Sub

    <Fact>
    Public Sub R10_MapaDeFaltasComMedidasCorrectivasNoEstatutoDoAluno()
        Dim t As New TurmaComDados(d)
        Inicial(t)
        SemErros(d.Click("lblEstatutoAluno"))
        Assert.Equal("EscolherIntervaloDatas", Imprime("R10").Dialog)
        SemErros(d.SetValue("DTPDataInicio", "01-10-2026"))
        SemErros(d.Click("BtImprimir"))
        Ficheiro("Mapa_Faltas_Medidas_Correctivas.pdf", "Disc1: " & t.Disciplinas(0), "NomeAluno: Ana Costa " & t.S & " | FI1: 2", "NomeAluno: Bruno Dias " & t.S & " | FI1: 1 | FJ1: 0 | FI2: 1")
    End Sub

    <Fact>
    Public Sub R12_ListagemDosAlunosDoAnoComATurma()
        Dim t As New TurmaComDados(d)
        Turmas(t)
        SemErros(Imprime("R12"))
        Ficheiro("Listagem_Alunos.pdf", "Processo: " & t.Processo(0) & " | Nome: Ana Costa " & t.S, "Ano:  | Turma: " & t.Turma)
    End Sub

    <Fact>
    Public Sub R15_CertidaoDeMatriculaDoAluno()
        Dim t As New TurmaComDados(d)
        Aluno(t, 1, "TabMatricula")
        Assert.Equal("JEscolhe_PDFouDOC", Imprime("R15").Dialog)
        SemErros(d.Click("btnSave"))
        Ficheiro("Certidao.pdf", "Turma: " & t.Turma & "Numero: 2", "NumProcesso: " & t.Processo(1), "NomeAluno: Bruno Dias " & t.S)
    End Sub

    <Fact>
    Public Sub R16_HorarioDaSemanaComAsDisciplinasEOsProfessores()
        Dim t As New TurmaComDados(d)
        Turmas(t)
        SemErros(d.SelectTab("tabHorarios"))
        ' A lesson of Portuguese in the first slot of the week shown (from Monday, lblDataInicioHorario).
        Dim segunda = Date.ParseExact(d.Value("lblDataInicioHorario").Text, {"dd-MM-yyyy", "dd/MM/yyyy"}, Nothing, Globalization.DateTimeStyles.None)
        d.Sql("RecorrenteCnnStr", "INSERT INTO HorarioData (Data, Fk_OfertaCurricular, Fk_OfertaTurno, Fk_Sala, Fk_Turma, TempoLectivo) VALUES (@p0, @p1, @p2, 0, @p3, 1)", segunda, t.IdOferta(0), t.IdTurno(0), t.IdTurma)
        SemErros(Imprime("R16"))
        Ficheiro("Horario_Turma.pdf", "Disciplina_2Feira: Po" & t.S, "DirectorTurma: " & t.Professor, "Disciplina: " & t.Disciplinas(0) & " | Professor: Prof " & t.S)
    End Sub

    ''' <summary>Clicks a report button of the print bar (the button inside the report's control).</summary>
    Private Function Imprime(r As String) As Ecra
        Dim botao = If({"R35", "R37", "R37a", "R38", "R41"}.Contains(r), "cmdReport", If(String.Compare(r, "R24") >= 0, "btPrint", "btRpt"))
        Return d.Click(r & "." & botao)
    End Function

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

    ''' <summary>The class's teacher (its DT) logged on: Inicial with the class and its first discipline in the header.</summary>
    Private Function Inicial(t As TurmaComDados) As Ecra
        Dim e = d.LogOn(t.Login, t.Senha)
        Assert.True(e.LoggedOn, String.Join(" | ", e.Messages.Concat(e.Errors)))
        Return e
    End Function

    ''' <summary>The administrator on Alunos, student a of the class found by its process number, on the tab given.</summary>
    Private Function Aluno(t As TurmaComDados, a As Integer, tab As String) As Ecra
        SemErros(d.LogOn("admin", "admin"))
        SemErros(d.Click("LblAreaAdministrativa"))
        SemErros(d.Click("lblAlunos"))
        SemErros(d.SetValue("txtProcurar", CStr(t.Processo(a))))
        SemErros(d.PressEnter("txtProcurar"))
        Assert.Equal(t.Alunos(a), d.Value("txtNome").Text)
        Return d.SelectTab(tab)
    End Function

    ''' <summary>The administrator on Turmas, the test's class picked in the class list.</summary>
    Private Function Turmas(t As TurmaComDados) As Ecra
        SemErros(d.LogOn("admin", "admin"))
        SemErros(d.Click("LblAreaAdministrativa"))
        SemErros(d.Click("LblTurmas"))
        Dim linha = d.Grid("DGSeleccaoTurma").Rows.FindIndex(Function(r) r(0) = t.Turma)
        Assert.True(linha >= 0)
        Dim e = d.ClickCell("DGSeleccaoTurma", linha, "0")
        SemErros(e)
        Return d.SelectTab("Matriculas")
    End Function
End Class
