''' <summary>
''' Turns the service's itemised absence records for one enrolment and date range into
''' MarcacaoFaltasDisciplinas rows, one per record, in the service's order. Each row keeps the
''' record's keys, subject, lesson slot, type and abbreviation. The type is also spread into four
''' Boolean columns, at most one of which is True.
''' </summary>
Public Class MarcacaoFaltasDisciplinasLoader
    Private ServicoFaltas As New RecorrenteService.Services.FaltasService
    Public Function LoadFor(ByVal IDMatricula As Integer, ByVal DataInicio As Date, ByVal DataFim As Date) As List(Of MarcacaoFaltasDisciplinas)
        Dim lista As New List(Of MarcacaoFaltasDisciplinas)
        ' The enrolment, date range and UserHelper values are handed to the service, which selects
        ' the records; no filtering happens here.
        Dim listaFaltasDiscriminadasPeriodo = ServicoFaltas.DaListaFaltasAlunoDiscriminado(IDMatricula, DataInicio, DataFim, UserHelper.ConfigTotalFaltasPorAnoLectivo, UserHelper.IDDaEscola)
        For Each item As RecorrenteService.DALDTOs.DTOFaltasAlunoDisciplinaDiscriminado In listaFaltasDiscriminadasPeriodo
            ' Each Dim has an explicit initialiser, so all four flags reset for every record and a
            ' previous row's type never carries into the next.
            Dim Justificada As Boolean = False
            Dim Disciplinar As Boolean = False
            Dim Material As Boolean = False
            Dim Injustificada As Boolean = False
            ' These four types each set exactly one flag. Any other value leaves all four False, yet
            ' the row is still added with its FK_TipoFalta and abbreviation.
            Select Case item.FK_TipoFalta
                Case TipoFalta.I
                    Injustificada = True
                Case TipoFalta.M
                    Material = True
                Case TipoFalta.D
                    Disciplinar = True
                Case TipoFalta.J
                    Justificada = True
            End Select
            ' Data_Falta passes through Utils.CDateMinha before it is stored, so that helper's
            ' conversion rules decide the Data value.
            lista.Add(New MarcacaoFaltasDisciplinas With {
                      .PK_LinhaMatriculaFalta = item.PK_LinhaMatriculaFalta,
                      .Data = Utils.CDateMinha(item.Data_Falta),
                      .Disciplina = item.Nome_Disciplina,
                      .FK_Disciplina = item.FK_Disciplina,
                      .FK_TipoFalta = item.FK_TipoFalta,
                      .Abreviatura_Falta = item.Abreviatura_Falta,
                      .ID_TempoLectivo = item.ID_TempoLectivo,
                      .Tempo = item.Tempo_Lectivo,
                      .FaltasInjustificadas = Injustificada,
                      .FaltasJustificadas = Justificada,
                      .FaltasMaterial = Material,
                      .FaltasDisciplinares = Disciplinar
                      })
        Next

        ' The list is empty when the period has no records.
        Return lista
    End Function

End Class
