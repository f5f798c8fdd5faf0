' The maker's small UI modules the screens import: novelties viewer (i9.NovidadesClientesViewer) and
' the support tools (GalmelioMais.Auxilio).
Namespace i9.NovidadesClientesViewer
    Friend Module Marker
    End Module
End Namespace

Namespace GalmelioMais.Auxilio
    Namespace Validate
        Friend Module Marker
        End Module
    End Namespace

    Namespace ExportarAlunosParaCartoesJPMRecorrente
        ''' <summary>Export of the school year's students for the JPM student cards: a text file, one student a line.</summary>
        Public Class API
            Private ReadOnly _cnnIdent As String, _cnnRecorrente As String
            Public Sub New(cnnIdent As String, cnnRecorrente As String)
                _cnnIdent = cnnIdent : _cnnRecorrente = cnnRecorrente
            End Sub

            ''' <summary>Writes the file (students enrolled in the school year: process number;name) and returns its path.</summary>
            Public Function ListarCaminhoFicheiro(anoLetivo As Integer) As String
                Dim linhas As New List(Of String) From {"NumeroProcesso;Nome"}
                Using cn As New MySqlConnector.MySqlConnection(_cnnRecorrente), cmd = cn.CreateCommand()
                    cn.Open()
                    cmd.CommandText = "SELECT DISTINCT a.NumeroProcesso, a.Nome FROM Matricula m JOIN IdentAluno a ON a.PK_Alunos = m.FK_Aluno WHERE m.FK_AnoLectivo = @ano ORDER BY a.Nome"
                    cmd.Parameters.AddWithValue("@ano", anoLetivo)
                    Using r = cmd.ExecuteReader()
                        While r.Read()
                            linhas.Add(r(0).ToString() & ";" & r(1).ToString())
                        End While
                    End Using
                End Using
                Dim path = IO.Path.Combine(IO.Path.GetTempPath(), $"AlunosJPM_{anoLetivo}.txt")
                IO.File.WriteAllLines(path, linhas)
                Return path
            End Function
        End Class
    End Namespace
End Namespace
