''' <summary>
''' The rows that several test classes make alike, through the Driver's SQL, each named by its caller with the caller's
''' unique suffix: a teacher and the user who logs on as that teacher; a class of the active year (2026/2027) of a course
''' whose disciplines are offered to the class, each in a shift the teacher teaches; a student, a guardian, an enrolment in
''' shifts, a qualification record with module grades, an absence.
''' </summary>
Friend NotInheritable Class Dados
    Friend Const REC As String = "RecorrenteCnnStr", IDENT As String = "IdentCnnStr", UTIL As String = "ConexaoUtilizadores"

    ''' <summary>A class made by TurmaComDisciplinas: per discipline (in its order) its key, matrix, offer and shift.</summary>
    Friend Class Turma
        Public IdCurso, IdTurma As Integer
        Public IdDisciplina, IdMatriz, IdOferta, IdTurno As Integer()
    End Class

    ''' <summary>A teacher of school 1 (Ident.D_Professor); gives its key.</summary>
    Friend Shared Function Professor(d As Driver, nome As String, Optional reduzido As String = Nothing, Optional email As String = Nothing) As Integer
        Return d.Sql(IDENT, "INSERT INTO D_Professor (Nome, NomeReduzido, Fk_Escola, Apagado, Email) VALUES (@p0, @p1, 1, 0, @p2)", nome, reduzido, email)
    End Function

    ''' <summary>The user named nome (profile 2 "Pessoal Docente", e-mail login@example.org) who logs on as login/senha as teacher
    ''' professor; gives the user's key.</summary>
    Friend Shared Function Utilizador(d As Driver, login As String, senha As String, nome As String, professor As Integer) As Integer
        Dim u = d.Sql(UTIL, "INSERT INTO Utilizador (Login, Password, Email) VALUES (@p0, @p1, @p2)", login, senha, login & "@example.org")
        d.Sql(UTIL, "INSERT INTO UtilizadorNoPerfil (FK_Utilizador, FK_PerfilDaAplicacao) VALUES (@p0, 2)", u)
        d.Sql(UTIL, "INSERT INTO NomesUtilizadores (FK_Utilizador, Nome) VALUES (@p0, @p1)", u, nome)
        d.Sql(IDENT, "INSERT INTO D_LigacaoUtilizadorProfessor (Fk_Professor, Fk_Utilizador) VALUES (@p0, @p1)", professor, u)
        Return u
    End Function

    ''' <summary>A class of school 1 (exported to MISI) of school year anoLectivo and year fkAno (D_NomeAnoEscolar), its DT and
    ''' course director professor (none: Nothing); gives its key.</summary>
    Friend Shared Function NovaTurma(d As Driver, designacao As String, anoLectivo As Integer, fkAno As Integer, Optional professor As Object = Nothing) As Integer
        Return d.Sql(REC, "INSERT INTO M_Turma (Designacao, AnoLectivo, Fk_Ano, Fk_ProfessorDirectorTurma, Fk_ProfessorDirectorCurso, FK_Escola, ExportarMISI, Global, DTDiaSemanaAtende, Fk_TempoLectivoDTTempoAtende) " &
                     "VALUES (@p0, @p1, @p2, @p3, @p3, 1, 1, 0, 0, 0)", designacao, anoLectivo, fkAno, professor)
    End Function

    ''' <summary>The class's offer of a matrix (in the order given, 90 hours, at most 10 absences of which 5 unjustified) and
    ''' its shift 0, which professor (none: Nothing) teaches from 2026-09-01 to 2027-08-31; gives the three keys.</summary>
    Friend Shared Function Oferta(d As Driver, turma As Integer, matriz As Integer, Optional professor As Object = Nothing, Optional ordem As Integer = 1) As (Oferta As Integer, Turno As Integer, ProfessorTurno As Integer)
        Dim o = d.Sql(REC, "INSERT INTO M_OfertaCurricular (CargaHoraria, Fk_Escola, Fk_MatrizCurricular, Fk_Turma, NumMaxFaltInjustificadas, NumMaximoFaltas, Ordem) VALUES (90, 1, @p0, @p1, 5, 10, @p2)", matriz, turma, ordem)
        Dim t = d.Sql(REC, "INSERT INTO M_OfertaTurno (Fk_OfertaCurricular, Numero) VALUES (@p0, 0)", o)
        If professor Is Nothing Then Return (o, t, 0)
        Return (o, t, d.Sql(REC, "INSERT INTO ProfessorTurno (Activo, Fk_OfertaTurno, Fk_Professor, Inicio, Fim) VALUES (1, @p0, @p1, '2026-09-01', '2027-08-31')", t, professor))
    End Function

    ''' <summary>Course "Curso s" (official, 10th to 12th year) and its class "T" &amp; s of 2026/2027 in year fkAno, with DT
    ''' professor; per discipline named (its sigla: its first two letters and s): its matrix (general component), its
    ''' distribution in year fkAno, the class's offer and the shift that professor teaches.</summary>
    Friend Shared Function TurmaComDisciplinas(d As Driver, s As String, fkAno As Integer, professor As Integer, ParamArray disciplinas() As String) As Turma
        Dim n = disciplinas.Length - 1
        Dim t As New Turma With {.IdDisciplina = New Integer(n) {}, .IdMatriz = New Integer(n) {}, .IdOferta = New Integer(n) {}, .IdTurno = New Integer(n) {}}
        t.IdCurso = d.Sql(REC, "INSERT INTO C_Curso (Nome, Abreviatura, CodigoInterno, CursoOficial, AnoInicial, Duracao, Fk_Escola, Cod_Me, Portaria) VALUES (@p0, @p1, @p1, 1, 10, 3, 1, '999', @p2)",
                          "Curso " & s, "C" & s, "Portaria " & s)
        t.IdTurma = NovaTurma(d, "T" & s, 2026, fkAno, professor)
        For k = 0 To n
            t.IdDisciplina(k) = d.Sql(REC, "INSERT INTO C_Disciplina (NomeExtenso, Sigla, Cod_Misi) VALUES (@p0, @p1, @p1)", disciplinas(k), disciplinas(k).Substring(0, 2) & s)
            t.IdMatriz(k) = d.Sql(REC, "INSERT INTO C_MatrizCurricular (Ativo, CargaHorariaTotal, Fk_ComponenteFormacao, Fk_Curso, Fk_Disciplina, Fk_GrupoOpcaoDisciplinar, MatrizOficial, Ordem) VALUES (1, 100, 1, @p0, @p1, 0, 1, @p2)", t.IdCurso, t.IdDisciplina(k), k + 1)
            d.Sql(REC, "INSERT INTO C_DistribuicaoCurricular (Ano, CargaHorariaMaxima, Fk_Escola, Fk_MatrizCurricular, Ordem) VALUES (@p0, 4, 1, @p1, @p2)", fkAno, t.IdMatriz(k), k + 1)
            Dim o = Oferta(d, t.IdTurma, t.IdMatriz(k), professor, k + 1)
            t.IdOferta(k) = o.Oferta
            t.IdTurno(k) = o.Turno
        Next
        Return t
    End Function

    ''' <summary>A student of school 1 (process number processo, else a new one; born 1990-03-01, female, living at
    ''' "Rua " &amp; nome, e-mail email); gives its key and process number.</summary>
    Friend Shared Function Aluno(d As Driver, nome As String, Optional email As String = Nothing, Optional processo As Integer = 0) As (Id As Integer, Processo As Integer)
        If processo = 0 Then processo = CInt(d.Query(IDENT, "SELECT COALESCE(MAX(NumeroProcesso), 900000) + 1 + FLOOR(RAND() * 1000) FROM I_IdentAluno").Rows(0)(0))
        Return (d.Sql(IDENT, "INSERT INTO I_IdentAluno (Nome, NumeroProcesso, Fk_Escola, Nascimento, Sexo, Residencia, Email, Telemovel, Pai, Mae) VALUES (@p0, @p1, 1, '1990-03-01', 'F', @p2, @p3, '910000001', 'Pai', 'Mae')",
                      nome, processo, "Rua " & nome, email), processo)
    End Function

    ''' <summary>The guardian "EE " &amp; aluno (a mother, living at "Rua EE " &amp; aluno, e-mail email); gives its key.</summary>
    Friend Shared Function Encarregado(d As Driver, aluno As String, Optional email As String = Nothing) As Integer
        Return d.Sql(REC, "INSERT INTO D_EncarregadoEducacao (Nome, Residencia, Email, Telemovel, Sexo, Tipo) VALUES (@p0, @p1, @p2, '920000001', 'F', 1)", "EE " & aluno, "Rua EE " & aluno, email)
    End Function

    ''' <summary>Student aluno's active enrolment of 2026-09-14 (in person) as number ordem of the class, with guardian ee (none:
    ''' Nothing), in each shift turnos(k) in situation situacoes(k) (the last one for the shifts after it: 1 A, 6 P, 7 NP);
    ''' gives the enrolment's key and its lines' keys.</summary>
    Friend Shared Function Matricula(d As Driver, aluno As Integer, ordem As Integer, ee As Object, turnos As Integer(), ParamArray situacoes() As Integer) As (Id As Integer, Linhas As Integer())
        Dim m = d.Sql(REC, "INSERT INTO M_Matricula (Fk_Aluno, EncarregadoEducacao, NumeroOrdemTurma, DataMatricula, MatriculaActiva, Presencial, CreatedOn) VALUES (@p0, @p1, @p2, '2026-09-14', 1, 1, '2026-09-14')", aluno, ee, ordem)
        Return (m, turnos.Select(Function(t, k) d.Sql(REC, "INSERT INTO M_LinhaMatricula (Fk_Matricula, Fk_OfertaTurno, Fk_SituacaoMatricula, DataSituacao) VALUES (@p0, @p1, @p2, '2026-09-14')",
                                                     m, t, situacoes(Math.Min(k, situacoes.Length - 1)))).ToArray())
    End Function

    ''' <summary>Student aluno's qualification record of course curso named nomeCurso (dated 2026-12-01, not finished, average 0)
    ''' with a line (general component, final grade 0) per discipline disciplinas(k) named nomes(k); gives the lines' keys.</summary>
    Friend Shared Function Habilitacao(d As Driver, aluno As Integer, curso As Object, nomeCurso As String, disciplinas As Integer(), Optional nomes As String() = Nothing) As Integer()
        Dim h = d.Sql(REC, "INSERT INTO HabilitacoesRecorrente (Fk_Aluno, Fk_Curso, NomeCurso, Data, AnoLectivoConclusao, MediaCurso) VALUES (@p0, @p1, @p2, '2026-12-01', '', 0)", aluno, curso, nomeCurso)
        Return disciplinas.Select(Function(x, k) d.Sql(REC, "INSERT INTO HabilitacoesRecorrenteDisciplina (ClassificacaoFinal, Fk_Componente, Fk_Disciplina, Fk_GrupoOpcaoDisciplina, Fk_HabilitacoesRecorrente, NomeDisciplina) VALUES (0, 1, @p0, 0, @p1, @p2)",
                                                          x, h, nomes?(k))).ToArray()
    End Function

    ''' <summary>Module number modulo's grade nota in a qualification line hd (in situation situacao, dated data, not in an
    ''' exam season); gives its key.</summary>
    Friend Shared Function ModuloHab(d As Driver, hd As Integer, modulo As Integer, nota As Decimal, Optional situacao As Object = Nothing, Optional data As Object = Nothing) As Integer
        Return d.Sql(REC, "INSERT INTO HabilitacoesRecorrenteDisciplinasModulo (DataNota, Fk_HabilitacoesRecorrenteDisciplinas, Fk_Modulo, Fk_Situacao, Nota, Num_Modulo, ProvaRecuperacao) VALUES (@p0, @p1, @p2, @p3, @p4, @p2, 0)",
                     data, hd, modulo, situacao, nota)
    End Function

    ''' <summary>An absence of enrolment line linha on day dia (yyyy-MM-dd; one row per day and line) in lesson time tempo, of
    ''' type tipo (1 I, 2 M, 3 D, 4 J); gives the day's row key.</summary>
    Friend Shared Function Falta(d As Driver, linha As Integer, dia As String, tempo As Integer, tipo As Integer) As Integer
        Dim id = d.Sql(REC, "INSERT INTO LinhaMatriculaFalta (DataFalta, Fk_LinhaMatricula) SELECT @p0, @p1 FROM DUAL WHERE NOT EXISTS (SELECT 1 FROM LinhaMatriculaFalta WHERE DataFalta = @p0 AND Fk_LinhaMatricula = @p1)", dia, linha)
        If id = 0 Then id = CInt(d.Query(REC, "SELECT Pk_LinhaMatriculaFalta FROM LinhaMatriculaFalta WHERE DataFalta = @p0 AND Fk_LinhaMatricula = @p1", dia, linha).Rows(0)(0))
        d.Sql(REC, "INSERT INTO TempoTipoFalta (Fk_LinhaMatriculaFalta, Fk_TipoFalta, Tempo) VALUES (@p0, @p1, @p2)", id, tipo, tempo)
        Return id
    End Function
End Class
