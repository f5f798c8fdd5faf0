' Reads and saves a student's behaviour records for one enrolment. LoadFor maps service rows into
' DadosComportamento, turning the numeric grade into text. Save sends one record back through the
' professor service.
Imports GalmelioDal.DestaquePedagogico

Public Class ComportamentosLoader

    Dim ServicoProfessor As New RecorrenteService.Services.ProfessorService
    Dim ServicoTurma As New RecorrenteService.Services.TurmaService

    Public Function LoadFor(ByVal IDMatricula As Integer) As List(Of DadosComportamento)
        Dim retorno As New List(Of DadosComportamento)
        Dim dtoComportamentos = ServicoProfessor.DaListaComportamentosAluno(IDMatricula)
        For Each dto In dtoComportamentos
            retorno.Add(New DadosComportamento With {.idComportamento = dto.Pk_MatriculaComportamentoAluno,
                        .Data = dto.Data,
                        .Hora = dto.Hora,
                        .GrauComportamento = CStr(dto.Grau),
                        .Professor = dto.NomeReduzido,
                        .Disciplina = dto.Nome_Disciplina,
                        .FK_Disciplina = dto.FK_Disciplina,
                        .FK_Matricula = IDMatricula,
                        .FK_Professor = dto.Fk_Professor,
                        .Texto = dto.Comportamento})
        Next
        Return retorno
    End Function

    Public Function Save(ByVal c As DadosComportamento) As DadosComportamento
        ' DadosComportamento does not hold the class id, so it is looked up from the enrolment
        ' before saving.
        Dim IDTurma As Integer = ServicoTurma.DaIDTurmaPelaMatricula(c.FK_Matricula)

        ' The date is turned into text with CStr and joined to Hora with a space, giving one
        ' date-time string. GrauComportamento goes back through CInt, so it must hold numeric
        ' text, as LoadFor supplies.
        ServicoProfessor.GravaMatriculaComportamentoAluno(c.idComportamento, c.FK_Matricula, c.FK_Professor, c.FK_Disciplina, IDTurma, CStr(c.Data) & " " & c.Hora, CInt(c.GrauComportamento), c.Texto)
        ' Always returns Nothing rather than the saved record.
        Return Nothing
    End Function

End Class
