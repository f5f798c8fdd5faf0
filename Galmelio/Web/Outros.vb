' The maker's small UI modules the screens import: novelties viewer (i9.NovidadesClientesViewer) and
' the support tools (GalmelioMais.Auxilio).
Namespace i9.NovidadesClientesViewer
    ''' <summary>
    ''' An empty module gives this namespace a member, so files that import it compile.
    ''' </summary>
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
            ''' <summary>
            ''' _cnnRecorrente opens the enrolment tables that are read first; _cnnIdent opens the
            ''' I_IdentAluno table that is read second.
            ''' </summary>
            Private ReadOnly _cnnIdent As String, _cnnRecorrente As String
            Public Sub New(cnnIdent As String, cnnRecorrente As String)
                _cnnIdent = cnnIdent : _cnnRecorrente = cnnRecorrente
            End Sub

            ''' <summary>Writes the file (students enrolled in the school year: process number;name) and returns its path.</summary>
            Public Function ListarCaminhoFicheiro(anoLetivo As Integer) As String
                ' The header row goes in first, so the file always has at least this line, even
                ' for a year with no students.
                Dim linhas As New List(Of String) From {"NumeroProcesso;Nome"}
                Dim ids As New List(Of String)
                Using cn As New MySqlConnector.MySqlConnection(_cnnRecorrente), cmd = cn.CreateCommand()
                    cn.Open()
                    ' DISTINCT keeps a student who is enrolled in several lines of the year to one
                    ' id. The joins walk from the enrolment line to the class, whose AnoLectivo
                    ' picks the year.
                    cmd.CommandText = "SELECT DISTINCT m.Fk_Aluno FROM M_LinhaMatricula l JOIN M_OfertaTurno ot ON ot.Pk_OfertaTurno = l.Fk_OfertaTurno " &
                        "JOIN M_OfertaCurricular oc ON oc.Pk_OfertaCurricular = ot.Fk_OfertaCurricular JOIN M_Turma t ON t.Pk_Turma = oc.Fk_Turma " &
                        "JOIN M_Matricula m ON m.Pk_Matricula = l.Fk_Matricula WHERE t.AnoLectivo = @ano"
                    cmd.Parameters.AddWithValue("@ano", anoLetivo)
                    Using r = cmd.ExecuteReader()
                        While r.Read()
                            ' Each id passes through CInt, so the list later joined into the
                            ' second query holds only integer text.
                            ids.Add(CInt(r(0)).ToString())
                        End While
                    End Using
                End Using
                ' With no ids the second query would read IN (), which MySQL rejects. The name
                ' query is therefore skipped, and only the header is written.
                If ids.Count > 0 Then
                    Using cn As New MySqlConnector.MySqlConnection(_cnnIdent), cmd = cn.CreateCommand()
                        cn.Open()
                        ' For ids 12, 57 and 80 the clause reads IN (12,57,80); rows come back
                        ' ordered by name.
                        cmd.CommandText = "SELECT NumeroProcesso, Nome FROM I_IdentAluno WHERE Pk_IdentAluno IN (" & String.Join(",", ids) & ") ORDER BY Nome"
                        Using r = cmd.ExecuteReader()
                            While r.Read()
                                linhas.Add(r(0).ToString() & ";" & r(1).ToString())
                            End While
                        End Using
                    End Using
                End If
                ' For anoLetivo 2024 the file is AlunosJPM_2024.txt in the temp folder;
                ' WriteAllLines replaces any existing file of that name.
                Dim path = IO.Path.Combine(IO.Path.GetTempPath(), $"AlunosJPM_{anoLetivo}.txt")
                IO.File.WriteAllLines(path, linhas)
                Return path
            End Function
        End Class
    End Namespace
End Namespace
