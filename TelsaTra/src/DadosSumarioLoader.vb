' Builds a DadosSumario for one record loaded by id through SumarioDTurmaDCurso, copying its key,
' date and text and leaving Tempo empty.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing

Public Class DadosSumarioLoader

    Private ServicoProfessor As New RecorrenteService.Services.ProfessorService

    Public Function LoadFrom(ByVal IDSumario As Integer) As DadosSumario

        Dim objectSumario As New DadosSumario

        Dim sumarioRecorrente As New TelsaTraDAL.DAL.SumarioDTurmaDCurso(IDSumario)
        objectSumario.PK_Sumario = sumarioRecorrente.Pk_SumarioDTurmaDCurso
        ' .Date drops the time of day, so a value of 14:30 on a given day is stored as midnight of
        ' that same day.
        objectSumario.Data = sumarioRecorrente.DataSumario.Date
        objectSumario.Tempo = "" 'Invisível

        objectSumario.TextoSumario = sumarioRecorrente.Sumario

        Return objectSumario

    End Function

End Class
