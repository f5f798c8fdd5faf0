''' <summary>
''' Builds the per-subject absence summary for one student and class on a given day. It asks
''' FaltasService for the class rows and skips any row whose SitDisciplina is "NF". It copies each
''' remaining row's counters and limits into a new FaltasPorDisciplina, keeping the service's order.
''' </summary>
Public Class FaltasPorDisciplinaLoader
    Private ServicoFaltas As New RecorrenteService.Services.FaltasService
    Public Function LoadFrom(ByVal Dia As Date, ByVal IDAluno As Integer, ByVal IDMatricula As Integer, ByVal IDTurma As Integer, ByVal anolectivo As Integer) As List(Of FaltasPorDisciplina)
        Dim lista As New List(Of FaltasPorDisciplina)
        ' The UserHelper setting is passed to the service unchanged; any effect it has on the
        ' counts is decided there.
        Dim listaFaltasAlunoTurma = ServicoFaltas.PreencheFaltasAlunoTurma(Dia, IDAluno, IDMatricula, IDTurma, anolectivo, UserHelper.ConfigTotalFaltasPorAnoLectivo)
        For Each item As RecorrenteService.DALDTOs.DTOFaltasAlunoDirectorTurma In listaFaltasAlunoTurma
            If item.SitDisciplina <> "NF" Then
                lista.Add(New FaltasPorDisciplina With {
                          .IdDisciplina = item.IDDisciplina,
                          .idLinhaMatricula = item.IDLinhaMatricula,
                          .Disciplina = item.Disciplina,
                          .FaltasDisciplinares = item.FaltaD,
                          .FaltasInjustificadas = item.FaltaI,
                          .FaltasJustificadas = item.FaltaJ,
                          .FaltasMaterial = item.FaltaM,
                          .FaltasRecuperaI = item.Faltas_RecuperaI,
                          .FaltasRecuperaJ = item.Faltas_RecuperaJ,
                          .MaximoFaltas = item.FaltaMx,
                          .MaximoFaltasInjustificadas = item.FaltaMi
                          })
            End If
        Next

        ' The list is empty when the service yields no rows or every row is skipped.
        Return lista
    End Function

End Class
