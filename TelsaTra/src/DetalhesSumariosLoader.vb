' Copies one summary record, loaded by id through ProfessorSumario, onto a DetalheSumario, turning
' missing start and end times into empty strings so callers never get Nothing for them.
Imports TelsaTraDAL.DAL

Public Class DetalhesSumariosLoader

  Public Sub New()

  End Sub

  Public Function LoadFrom(idSumario As Integer) As DetalheSumario
    Dim result As New DetalheSumario()

    Dim dbrow As ProfessorSumario = New TelsaTraDAL.DAL.ProfessorSumario(idSumario)

    result.Data = dbrow.DataSumario
    result.FK_TempoLectivo = dbrow.Fk_TempoLectivo
    result.FK_DistribuicaoModulo = dbrow.Fk_DistribuicaoModulo
    result.NumeroSumario = dbrow.NumeroSumario
    result.TextoSumario = dbrow.DescricaoSumario
    result.HoraInicio = If(dbrow.HoraInicio Is Nothing, "", dbrow.HoraInicio)
    result.HoraFim = If(dbrow.HoraFim Is Nothing, "", dbrow.HoraFim)

    Return result
  End Function

End Class
