''' <summary>
''' Loads the summaries a professor wrote for one class under a given role and school year, and maps
''' each of them to a SumarioPorCargo with its key, date, type and text.
''' </summary>
Public Class SumariosPorCargoLoader
    Private ServicoProfessor As New RecorrenteService.Services.ProfessorService

    Public Function LoadFrom(ByVal idCargo As Integer, ByVal IDProfessor As Integer, ByVal IDTurma As Integer, ByVal AnoLectivo As Integer) As List(Of SumarioPorCargo)

        Dim ListaSumarios As New List(Of SumarioPorCargo)

        Dim cargoTxt As String = ""
        ' Role id 1 maps to "DT" and 2 maps to "DC"; any other id leaves cargoTxt empty, and that
        ' empty code is still passed to the service.
        Select Case idCargo
            Case 1
                cargoTxt = "DT"
            Case 2
                cargoTxt = "DC"

        End Select

        Dim listaServico As List(Of RecorrenteService.DALDTOs.DTOsumarioDTurmaDCurso) = ServicoProfessor.DaListaSumariosDTurmaDCurso(IDProfessor, IDTurma, cargoTxt, AnoLectivo)


        For Each sumarioDTO As RecorrenteService.DALDTOs.DTOsumarioDTurmaDCurso In listaServico
            ListaSumarios.Add(New SumarioPorCargo With {.PK_SumarioCargo = sumarioDTO.PK_SumarioDTurmaDCurso,
                                                        .Data = sumarioDTO.DataSumario,
                                                        .TipoSumario = sumarioDTO.TipoSumario,
                                                        .TextoSumario = sumarioDTO.Sumario})
        Next

        Return ListaSumarios

    End Function


End Class
