''' <summary>
''' Returns the agenda entries for one class on one day. It passes the date and class id to the
''' professor service, together with the current user's school and school year from UserHelper. Each
''' returned row is copied into a DTOAgenda, with Dia mapped to Data and the id fields mapped to the
''' PK_ and FK_ properties.
''' </summary>
Public Class AgendaLoader
    Dim ServicoProfessor As New RecorrenteService.Services.ProfessorService

    Public Function LoadFrom(ByVal Data As Date, IDTurma As Integer) As List(Of DTOAgenda)
        Dim lst As New List(Of DTOAgenda)

        Dim lstAgendas = ServicoProfessor.DaDadosAgendaProfessorDia(Data, IDTurma, UserHelper.IDDaEscola, UserHelper.AnoLectivoInteiro)
        For Each Reg As RecorrenteService.DALDTOs.DTOAgendaProfessor In lstAgendas
            lst.Add(New DTOAgenda With {.PK_ProfessorAgenda = Reg.Pk_ProfessorAgenda,
                    .FK_Disciplina = Reg.IDDisciplina,
                    .FK_Professor = Reg.IDProfessor,
                    .Disciplina = Reg.Disciplina,
                    .HoraInicio = Reg.HoraInicio,
                    .HoraTermo = Reg.HoraTermo,
                    .Descricao = Reg.Descricao,
                    .Data = Reg.Dia,
                    .CreatedOn = Reg.CreatedOn})
        Next

        Return lst
    End Function
End Class
