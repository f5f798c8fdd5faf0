''' <summary>
''' Turns the per-student absence rows that a service returns for one summary into a list of
''' FaltaPorAluno objects. The rows come either from the regular professor service or from the
''' joint-lessons service. Both methods pass the summary id together with the active school-year
''' period from UserHelper, then copy the same nine fields one by one. A field added to one mapping
''' must also be added to the other, or the two lists will differ.
''' </summary>
Public Class FaltasPorAlunoLoader
    ''' <summary>
    ''' Created with each loader instance and used only by LoadFrom; LoadFromAulasConjuntas creates
    ''' its own service instead.
    ''' </summary>
    Private ServicoProfessorWeb As New RecorrenteService.Services.ProfessorService

    Public Function LoadFrom(ByVal idSumario As Integer) As List(Of FaltaPorAluno)


        Dim lista As New List(Of FaltaPorAluno)
        ' The rows depend on UserHelper.AnoLectivoPeriodoActivo at call time, so the same
        ' idSumario can return different rows once the active period changes.
        Dim listaDTO As List(Of RecorrenteService.DALDTOs.DTOFaltasAlunoParaSumario) = ServicoProfessorWeb.DaListaAlunosParaFaltasSumario(idSumario, UserHelper.AnoLectivoPeriodoActivo)
        For Each dTOFaltasAlunoParaSumario As RecorrenteService.DALDTOs.DTOFaltasAlunoParaSumario In listaDTO
            ' Falta_Material is copied into the property named FaltamMaterial; because source and
            ' target names differ, each field is mapped explicitly.
            lista.Add(New FaltaPorAluno With {.PK_LinhaMatriculaFalta = dTOFaltasAlunoParaSumario.PK_LinhaMatriculaFalta,
                                                   .NumeroProcesso = dTOFaltasAlunoParaSumario.Numero_Processo,
                                                   .NumeroOrdem = dTOFaltasAlunoParaSumario.Numero_Ordem,
                                                   .FK_LinhaMatricula = dTOFaltasAlunoParaSumario.FK_LinhaMatricula,
                                                   .Aluno = dTOFaltasAlunoParaSumario.Nome_Aluno,
                                                   .FaltaInjustificada = dTOFaltasAlunoParaSumario.Falta_Injustificada,
                                                   .FaltamMaterial = dTOFaltasAlunoParaSumario.Falta_Material,
                                                   .FaltaJustificada = dTOFaltasAlunoParaSumario.Falta_Justificada,
                                                   .FaltaDisciplinar = dTOFaltasAlunoParaSumario.Falta_Disciplinar
                                                   })
        Next


        Return lista
    End Function

    Public Function LoadFromAulasConjuntas(ByVal idSumario As Integer) As List(Of FaltaPorAluno)

        ' A new joint-lessons service is created on every call rather than kept in a field.
        Dim servAulasConjuntasWeb As New RecorrenteService.Services.AulasConjuntasServiceNew
        Dim lista As New List(Of FaltaPorAluno)
        Dim listaDTO As List(Of RecorrenteService.DALDTOs.DTOFaltasAlunoParaSumario) = servAulasConjuntasWeb.DaListaAlunosParaFaltasSumarioAulasConjuntas(idSumario, UserHelper.AnoLectivoPeriodoActivo)
        For Each dTOFaltasAlunoParaSumario As RecorrenteService.DALDTOs.DTOFaltasAlunoParaSumario In listaDTO
            ' Same mapping as LoadFrom; the output list keeps the order in which the service
            ' returns the rows.
            lista.Add(New FaltaPorAluno With {.PK_LinhaMatriculaFalta = dTOFaltasAlunoParaSumario.PK_LinhaMatriculaFalta,
                                                   .NumeroProcesso = dTOFaltasAlunoParaSumario.Numero_Processo,
                                                   .NumeroOrdem = dTOFaltasAlunoParaSumario.Numero_Ordem,
                                                   .FK_LinhaMatricula = dTOFaltasAlunoParaSumario.FK_LinhaMatricula,
                                                   .Aluno = dTOFaltasAlunoParaSumario.Nome_Aluno,
                                                   .FaltaInjustificada = dTOFaltasAlunoParaSumario.Falta_Injustificada,
                                                   .FaltamMaterial = dTOFaltasAlunoParaSumario.Falta_Material,
                                                   .FaltaJustificada = dTOFaltasAlunoParaSumario.Falta_Justificada,
                                                   .FaltaDisciplinar = dTOFaltasAlunoParaSumario.Falta_Disciplinar
                                                   })
        Next


        Return lista
    End Function


End Class
