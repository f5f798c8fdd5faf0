''' <summary>
''' Lists the absences of one enrolment in one subject between two dates, using the school-year
''' absence setting from UserHelper. Each row's date is parsed with Utils.CDateMinha. FK_TipoFalta
''' is cast to TipoFalta, so Tipo and FK_TipoFalta hold the same value.
''' </summary>
Public Class FaltasLoader

    Dim ServicoFaltas As New RecorrenteService.Services.FaltasService

    Public Function LoadFrom(ByVal idDisciplina As Integer, IDMatricula As Integer, DataInicio As Date, DataFim As Date) As List(Of Falta)
        Dim lst As New List(Of Falta)
        Dim ListaFaltas = ServicoFaltas.DaListaFaltasAlunoDisciplinaDiscriminado(IDMatricula, idDisciplina, DataInicio, DataFim, UserHelper.ConfigTotalFaltasPorAnoLectivo)
        For Each dto In ListaFaltas
            lst.Add(New Falta With {.PK_LinhaMatriculaFalta = dto.PK_LinhaMatriculaFalta,
                                    .FK_TipoFalta = dto.FK_TipoFalta,
                                    .Data = Utils.CDateMinha(dto.Data_Falta),
                                    .Tempo = dto.Tempo_Lectivo,
                                    .Tipo = CType(dto.FK_TipoFalta, TipoFalta)})
        Next

        Return lst

    End Function

End Class
