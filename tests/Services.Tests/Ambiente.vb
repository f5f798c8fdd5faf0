Imports TelsaTraDAL.DAL

''' <summary>
''' What the service tests share: the SIGE3 and SMTP stand-ins (started once, in this process, on the
''' ports of App.config, each keeping what it receives in its own temporary folder) and the test data
''' written straight into the MariaDB databases (each test writes its own rows, through BaseDados).
''' </summary>
Public Module Ambiente
    Private ReadOnly _trinco As New Object
    Private _sige3 As Sige3StandIn.Servidor
    Private _smtp As SmtpStandIn.Servidor
    Public ReadOnly Property PastaSige3 As String = IO.Path.Combine(IO.Path.GetTempPath, "telsatra-sige3-" & Guid.NewGuid.ToString("N"))
    Public ReadOnly Property PastaSmtp As String = IO.Path.Combine(IO.Path.GetTempPath, "telsatra-smtp-" & Guid.NewGuid.ToString("N"))
    Public ReadOnly Property Sige3Url As String = Configuration.ConfigurationManager.AppSettings("Sige3EnderecoWebService")

    Private _preparado As Boolean
    ''' <summary>What the program's start (Global.asax SetConnectionString) does: the SQL helper's databases.</summary>
    Public Sub Prepara()
        ' The test's thread in the program's culture (Web.config's globalization, as the host sets it), not the machine's.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        SyncLock _trinco
            If _preparado Then Return
            Dim s = Sub(item As GalmelioMais.Core.Shared.BdItem, cs As String) GalmelioMais.Core.SQL.SetConnectionString(item, cs)
            s(GalmelioMais.Core.Shared.BdItem.RecorrenteSs, Cnn("RecorrenteCnnStr"))
            s(GalmelioMais.Core.Shared.BdItem.IdentutiliadorSs, Cnn("IdentCnnStr"))
            s(GalmelioMais.Core.Shared.BdItem.ImagensSs, Cnn("ImagensCnnStr"))
            s(GalmelioMais.Core.Shared.BdItem.MisiSs, Cnn("GalmelioMISICnnStr"))
            s(GalmelioMais.Core.Shared.BdItem.SaseSs, Cnn("SaseCnnStr"))
            s(GalmelioMais.Core.Shared.BdItem.BasicoSs, Cnn("BasicoCnnStr"))
            s(GalmelioMais.Core.Shared.BdItem.UtilizadoresSs, Configuration.ConfigurationManager.AppSettings("ConexaoUtilizadores"))
            _preparado = True
        End SyncLock
    End Sub

    Public Function Sige3() As Sige3StandIn.Servidor
        SyncLock _trinco
            If _sige3 Is Nothing Then
                _sige3 = New Sige3StandIn.Servidor(New Uri(Sige3Url).Port, PastaSige3)
                _sige3.Iniciar()
            End If
            Return _sige3
        End SyncLock
    End Function

    Public Function Smtp() As SmtpStandIn.Servidor
        SyncLock _trinco
            If _smtp Is Nothing Then
                _smtp = New SmtpStandIn.Servidor(CInt(Configuration.ConfigurationManager.AppSettings("EmailPortaSMTP")), PastaSmtp)
                _smtp.Iniciar()
            End If
            Return _smtp
        End SyncLock
    End Function

    Public Function NovoAluno(nome As String, processo As Integer, nascimento As Date, sexo As String, Optional email As String = "", Optional tipoDoc As Integer = 1, Optional doc As String = "") As Integer
        Return X("IdentCnnStr", "INSERT INTO " & GalmelioDal.DALIDENT.Tables.IdentAluno & " (Nome, NumeroProcesso, Nascimento, Sexo, Email, Fk_Escola, Id_TipoDocIdent, OutroDocIdent, Residencia) VALUES (@p0, @p1, @p2, @p3, @p4, 1, @p5, @p6, 'Rua 1')",
                 nome, processo, nascimento, sexo, email, tipoDoc, doc)
    End Function

    ''' <summary>Numbers above those in use (earlier runs'), each given out once to the test classes running in parallel.</summary>
    Private _processo As Integer = CInt(Q("IdentCnnStr", "SELECT COALESCE(MAX(NumeroProcesso), 900000) FROM I_IdentAluno").Rows(0)(0)) + (Environment.TickCount And &HFFF)
    Public Function NovoProcesso() As Integer
        Return Threading.Interlocked.Increment(_processo)
    End Function
End Module

''' <summary>A class of the school year with one discipline, one shift and its enrolled students (own rows).</summary>
Public Class TurmaTeste
    Public Const AnoLectivo As Integer = 2025
    Public IdTurma, IdCurso, IdDisciplina, IdMatriz, IdOferta, IdOfertaTurno As Integer
    Public ReadOnly Alunos As New List(Of Integer)
    Public ReadOnly Matriculas As New List(Of Integer)
    Public ReadOnly Linhas As New List(Of Integer)
    Public ReadOnly Processos As New List(Of Integer)

    ''' <summary>A 12th-year class (Fk_Ano 16) of a recurrent course (sistema de ensino 2) with the given students; each
    ''' student's guardian has the e-mail ee&lt;n&gt;@teste.pt.</summary>
    Public Sub New(ParamArray nomes() As String)
        Prepara()
        Dim r = "RecorrenteCnnStr"
        X(r, "INSERT IGNORE INTO " & Tables.NomeAnoEscolar & " (Pk_NomeAnoEscolar, Designacao) VALUES (16, '12')")
        IdCurso = X(r, "INSERT INTO " & Tables.Curso & " (Nome, CodigoInterno, Fk_SistemaEnsino, CursoOficial) VALUES ('CCH', '1', 2, 1)")
        IdDisciplina = X(r, "INSERT INTO " & Tables.Disciplina & " (NomeExtenso, Sigla) VALUES ('Português', 'PT')")
        IdMatriz = X(r, "INSERT INTO " & Tables.MatrizCurricular & " (Fk_Curso, Fk_Disciplina, Fk_GrupoOpcaoDisciplinar, Ordem, CargaHorariaTotal) VALUES (@p0, @p1, 0, 1, 90)", IdCurso, IdDisciplina)
        IdTurma = X(r, "INSERT INTO " & Tables.Turma & " (Designacao, AnoLectivo, Fk_Ano) VALUES (@p0, @p1, 16)", "T" & Guid.NewGuid.ToString("N").Substring(0, 6), AnoLectivo)
        IdOferta = X(r, "INSERT INTO " & Tables.OfertaCurricular & " (Fk_Turma, Fk_MatrizCurricular, Fk_Escola, CargaHoraria, Ordem, NumMaximoFaltas, NumMaxFaltInjustificadas) VALUES (@p0, @p1, 1, 90, 1, 0, 0)", IdTurma, IdMatriz)
        IdOfertaTurno = X(r, "INSERT INTO " & Tables.OfertaTurno & " (Fk_OfertaCurricular, Numero) VALUES (@p0, 1)", IdOferta)
        Dim n As Integer = 0
        For Each nome In nomes
            n += 1
            Dim processo = NovoProcesso()
            Dim idAluno = NovoAluno(nome, processo, New Date(2000, 1, n), If(n Mod 2 = 0, "M", "F"), "aluno" & processo & "@teste.pt")
            Dim idEE = X(r, "INSERT INTO " & Tables.EncarregadoEducacao & " (Nome, Email) VALUES (@p0, @p1)", "EE de " & nome, "ee" & processo & "@teste.pt")
            Dim idMat = X(r, "INSERT INTO " & Tables.Matricula & " (Fk_Aluno, NumeroOrdemTurma, Presencial, EncarregadoEducacao, DataMatricula, EscalaoAse) VALUES (@p0, @p1, 1, @p2, @p3, 'A')",
                          idAluno, n, idEE, New Date(AnoLectivo, 9, 15))
            Linhas.Add(X(r, "INSERT INTO " & Tables.LinhaMatricula & " (Fk_Matricula, Fk_OfertaTurno, Fk_SituacaoMatricula, DataSituacao) VALUES (@p0, @p1, 1, @p2)", idMat, IdOfertaTurno, New Date(AnoLectivo, 9, 15)))
            Alunos.Add(idAluno) : Matriculas.Add(idMat) : Processos.Add(processo)
        Next
    End Sub

    ''' <summary>Marks an absence of type tipo (1 I, 2 M, 3 D, 4 J) in lesson period tempo on a day.</summary>
    Public Function Falta(linha As Integer, dia As Date, tempo As Integer, tipo As Integer) As Integer
        Dim idDia = X("RecorrenteCnnStr", "INSERT INTO " & Tables.LinhaMatriculaFaltum & " (Fk_LinhaMatricula, DataFalta) VALUES (@p0, @p1)", linha, dia)
        X("RecorrenteCnnStr", "INSERT INTO " & Tables.TempoTipoFaltum & " (Fk_LinhaMatriculaFalta, Tempo, Fk_TipoFalta) VALUES (@p0, @p1, @p2)", idDia, tempo, tipo)
        Return idDia
    End Function
End Class
