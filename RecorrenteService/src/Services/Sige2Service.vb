Imports GalmelioMais.Core

Namespace Services
''' <summary>
''' SIGE 2.0: the older SIGE kept its students in its own database (connection string Sige2CnnStr,
''' table Alunos: Processo, Nome, Turma, AnoLectivo). Export writes each class's students there.
''' </summary>
Public Class Sige2Service

    Private Shared Function Cnn() As String
        Dim cs = System.Configuration.ConfigurationManager.ConnectionStrings("Sige2CnnStr")
        Return If(cs Is Nothing, "", cs.ConnectionString)
    End Function

    ''' <summary>True when the SIGE 2.0 database is configured and can be opened.</summary>
    Public Function VerificaLigacaoSigeOK() As Boolean
        If Cnn() = "" Then Return False
        Try
            SQL.Q(Cnn, "SELECT 1")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Writes (or rewrites) the students of each class in SIGE 2.0; gives the number written.</summary>
    Public Function ActualizaDadosAlunosTurmasSige(ByVal ListaTurmas As List(Of DALDTOs.DTOTurmaNew), ByVal Utilizador As String, ByVal EnderecoIP As String) As Integer
        Dim total As Integer = 0
        Dim servTurma As New TurmaService
        For Each t In ListaTurmas
            For Each a In servTurma.DaListaAlunosTurma(t.PK_Turma)
                SQL.X(Cnn, "DELETE FROM Alunos WHERE Processo = @p", SQL.Parameter("@p", a.Processo))
                SQL.X(Cnn, "INSERT INTO Alunos (Processo, Nome, Turma, AnoLectivo) VALUES (@p, @n, @t, @a)",
                      SQL.Parameter("@p", a.Processo), SQL.Parameter("@n", a.NomeAluno), SQL.Parameter("@t", t.Designacao), SQL.Parameter("@a", t.AnoLetivo))
                total += 1
            Next
            UtilService.GravaLOGSige(t.PK_Turma, t.AnoLetivo, "ACTUALIZAR ALUNOS E TURMAS (SIGE 2)", Utilizador, EnderecoIP)
        Next
        Return total
    End Function

    ''' <summary>Takes every student of the school year out of its class in SIGE 2.0.</summary>
    Public Sub ColocaAlunosSemTurma(ByVal AnoLectivo As Integer, ByVal Utilizador As String, ByVal EnderecoIP As String)
        SQL.X(Cnn, "UPDATE Alunos SET Turma = '' WHERE AnoLectivo = @a", SQL.Parameter("@a", AnoLectivo))
        UtilService.GravaLOGSige(0, AnoLectivo, "ANULAR TURMAS (SIGE 2)", Utilizador, EnderecoIP)
    End Sub

End Class
End Namespace
