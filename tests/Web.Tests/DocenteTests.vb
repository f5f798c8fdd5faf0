Imports MySqlConnector
Imports Xunit

''' <summary>
''' A teacher (user, profile "Pessoal Docente", linked to Ident.Professor) who teaches one discipline of a class
''' and is its class director (DT), with two students enrolled in that discipline; every name carries a unique
''' suffix, so the rows are this test's alone.
''' </summary>
Public Class TurmaDeTeste
    Public ReadOnly S As String = Guid.NewGuid().ToString("N").Substring(0, 8)
    Public ReadOnly Login As String = "prof" & S
    Public ReadOnly Senha As String = "senha" & S
    Public IdUtilizador, IdProfessor, IdCurso, IdDisciplina, IdTurma, IdOfertaCurricular, IdOfertaTurno As Integer
    Public IdAluno(1), Processo(1), IdMatricula(1), IdLinhaMatricula(1) As Integer

    Public Shared Function Cnn(db As String) As String
        Return "Server=127.0.0.1;User ID=telsatra;Password=telsatra;Database=" & db & ";SslMode=None;AllowUserVariables=True"
    End Function

    ''' <summary>Runs one statement; an INSERT gives the new row's key, anything else the first value or Nothing.</summary>
    Public Shared Function Q(db As String, sql As String, ParamArray p As Object()) As Object
        Using c As New MySqlConnection(Cnn(db))
            c.Open()
            Using cmd As New MySqlCommand(sql, c)
                For i = 0 To p.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, p(i))
                Next
                If sql.StartsWith("INSERT") Then
                    cmd.ExecuteNonQuery()
                    Return CInt(cmd.LastInsertedId)
                End If
                Dim o = cmd.ExecuteScalar()
                Return If(o Is DBNull.Value, Nothing, o)
            End Using
        End Using
    End Function

    Public Sub New()
        IdUtilizador = Q("Utilizadores", "INSERT INTO Utilizador (Login, Password, Email) VALUES (@p0, @p1, @p2)", Login, Senha, Login & "@example.org")
        Q("Utilizadores", "INSERT INTO UtilizadorNoPerfil (FK_Utilizador, FK_PerfilDaAplicacao) VALUES (@p0, 2)", IdUtilizador)
        Q("Utilizadores", "INSERT INTO NomesUtilizadores (FK_Utilizador, Nome) VALUES (@p0, @p1)", IdUtilizador, "Professor " & S)
        IdProfessor = Q("Ident", "INSERT INTO D_Professor (Nome, NomeReduzido, Fk_Escola, Apagado, Email) VALUES (@p0, @p1, 1, 0, @p2)", "Professor " & S, "Prof " & S, Login & "@example.org")
        Q("Ident", "INSERT INTO D_LigacaoUtilizadorProfessor (Fk_Professor, Fk_Utilizador) VALUES (@p0, @p1)", IdProfessor, IdUtilizador)
        Q("Recorrente", "INSERT IGNORE INTO D_NomeAnoEscolar (Pk_NomeAnoEscolar, Designacao) VALUES (10, '10')")
        IdCurso = Q("Recorrente", "INSERT INTO C_Curso (Nome, Abreviatura, Fk_Escola) VALUES (@p0, @p1, 1)", "Curso " & S, "C" & S)
        IdDisciplina = Q("Recorrente", "INSERT INTO C_Disciplina (NomeExtenso, Sigla) VALUES (@p0, @p1)", "Matemática " & S, "MAT" & S)
        Dim matriz = Q("Recorrente", "INSERT INTO C_MatrizCurricular (Fk_Curso, Fk_Disciplina, Ativo, Ordem) VALUES (@p0, @p1, 1, 1)", IdCurso, IdDisciplina)
        IdTurma = Q("Recorrente", "INSERT INTO M_Turma (Designacao, AnoLectivo, Fk_Ano, Fk_ProfessorDirectorTurma, FK_Escola) VALUES (@p0, 2026, 10, @p1, 1)", "T" & S, IdProfessor)
        IdOfertaCurricular = Q("Recorrente", "INSERT INTO M_OfertaCurricular (Fk_Turma, Fk_MatrizCurricular, CargaHoraria, Fk_Escola, Ordem, NumMaximoFaltas, NumMaxFaltInjustificadas) VALUES (@p0, @p1, 90, 1, 1, 10, 5)", IdTurma, matriz)
        IdOfertaTurno = Q("Recorrente", "INSERT INTO M_OfertaTurno (Fk_OfertaCurricular, Numero) VALUES (@p0, 0)", IdOfertaCurricular)
        Q("Recorrente", "INSERT INTO ProfessorTurno (Fk_Professor, Fk_OfertaTurno, Activo, Inicio) VALUES (@p0, @p1, 1, '2026-09-01')", IdProfessor, IdOfertaTurno)
        For i = 0 To 1
            Processo(i) = CInt(Q("Ident", "SELECT COALESCE(MAX(NumeroProcesso), 900000) + 1 FROM I_IdentAluno"))
            IdAluno(i) = Q("Ident", "INSERT INTO I_IdentAluno (Nome, NumeroProcesso, Fk_Escola, Nascimento) VALUES (@p0, @p1, 1, '2000-01-01')", "Aluno" & i & " " & S, Processo(i))
            IdMatricula(i) = Q("Recorrente", "INSERT INTO M_Matricula (Fk_Aluno, FK_Turma, NumeroOrdemTurma, Presencial, DataMatricula, MatriculaActiva) VALUES (@p0, @p1, @p2, '1', '2026-09-14', '1')", IdAluno(i), IdTurma, i + 1)
            IdLinhaMatricula(i) = Q("Recorrente", "INSERT INTO M_LinhaMatricula (Fk_Matricula, Fk_OfertaTurno, Fk_SituacaoMatricula) VALUES (@p0, @p1, 1)", IdMatricula(i), IdOfertaTurno)
        Next
    End Sub
End Class

''' <summary>Área Docente part 1 (issue 14): the session, Inicial, Eventos and Sumários, as a teacher who is DT of a class.</summary>
<Collection("Programa")>
Public Class DocenteTests
    Private ReadOnly d As Driver

    Public Sub New(f As ProgramaFixture)
        d = f.Driver
    End Sub

    <Fact>
    Public Sub ProfessorEntraNoInicialComATurmaEADisciplinaNoCabecalho()
        Dim t As New TurmaDeTeste
        Dim e = d.LogOn(t.Login, t.Senha)
        Assert.True(e.LoggedOn, String.Join(" | ", e.Messages))
        Assert.Contains("Inicial", e.Forms)
        Assert.Contains("LblInicial", e.MenuVisible)
        Assert.Equal(CStr(t.IdTurma), e.Session("current_Session_Reporting_FK_Turma"))
        Assert.Empty(e.Messages)
        d.Sair()
    End Sub
End Class
