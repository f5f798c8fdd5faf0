' Builds a weekly timetable table for one class, with one row per teaching period, a time interval
' column and a discipline and room column for each day from Monday to Saturday. It loads the class
' to get its school year and asks HorariosService for the week's per-period schedule. For each
' period it merges that day's entries into multi-line strings. It then asks AnoLectivoService for
' the period's start and end times and adds a row only when a start time is set.
Imports System.Data.SqlClient
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services

Namespace Services
Partial Public Class ImpressoesServicesNew

    ''' <summary>
    ''' The week dates and school-year bounds go straight to DaListaHorario, while IDEscola is used
    ''' only to look up period times.
    ''' </summary>
    Public Function ImprimirHorario(IDEscola As Integer, IDTurma As Integer, datasDaSemana As List(Of Date), InicioAnoLect As Date, FimAnoLect As Date) As DataTable
        Dim hsc As New HorariosService
        Dim asc As New AnoLectivoService


        ' Column order must match the positional arguments of Rows.Add further down, because
        ' reordering either one puts values under the wrong heading.
        Dim dt As New DataTable
        dt.Columns.Add("Horas_Intervalo")
        dt.Columns.Add("Disciplina_2Feira")
        dt.Columns.Add("Sala_2Feira")
        dt.Columns.Add("Disciplina_3Feira")
        dt.Columns.Add("Sala_3Feira")
        dt.Columns.Add("Disciplina_4Feira")
        dt.Columns.Add("Sala_4Feira")
        dt.Columns.Add("Disciplina_5Feira")
        dt.Columns.Add("Sala_5Feira")
        dt.Columns.Add("Disciplina_6Feira")
        dt.Columns.Add("Sala_6Feira")
        dt.Columns.Add("Disciplina_Sabado")
        dt.Columns.Add("Sala_Sabado")

        dt.AcceptChanges()

        ' The class's AnoLectivo is used both for the schedule lookup and for the period time
        ' lookup.
        Dim objTurma As New TelsaTraDAL.DAL.Turma(IDTurma)

        ' Each DTOHorarioSemanal covers one period, held in Tempo, with a detail list for each
        ' weekday.
        Dim lista As List(Of DTOHorarioSemanal) = hsc.DaListaHorario(objTurma.AnoLectivo, IDTurma, datasDaSemana, InicioAnoLect,
                                                                      FimAnoLect, Nothing)

        For Each DiaHorario As DTOHorarioSemanal In lista


            Dim DiscSegunda As String = ""
            Dim SalaSegunda As String = ""
            ' Details whose Fk_OfertaTurno is 0 are skipped. The rest are joined with CRLF, with
            ' disciplines and rooms kept in the same order, so entries MAT/S1 and FIS/S2 give
            ' "MAT\r\nFIS" and "S1\r\nS2". While the accumulated discipline text is blank, the
            ' next entry replaces both strings instead of appending.
            For Each ltDOT As DTOHorarioDatasDetalhes In DiaHorario.Segunda.DetalhesHorario.FindAll(Function(x) x.Fk_OfertaTurno <> 0)
                If Trim(DiscSegunda) = "" Then
                    DiscSegunda = ltDOT.SiglaDisciplina
                    SalaSegunda = ltDOT.AbreviaturaSala
                Else
                    DiscSegunda &= vbCrLf & ltDOT.SiglaDisciplina
                    SalaSegunda &= vbCrLf & ltDOT.AbreviaturaSala
                End If
            Next

            Dim DiscTerca As String = ""
            Dim SalaTerca As String = ""
            ' The same merge is repeated for each remaining weekday.
            For Each ltDOT As DTOHorarioDatasDetalhes In DiaHorario.Terca.DetalhesHorario.FindAll(Function(x) x.Fk_OfertaTurno <> 0)
                If Trim(DiscTerca) = "" Then
                    DiscTerca = ltDOT.SiglaDisciplina
                    SalaTerca = ltDOT.AbreviaturaSala
                Else
                    DiscTerca &= vbCrLf & ltDOT.SiglaDisciplina
                    SalaTerca &= vbCrLf & ltDOT.AbreviaturaSala
                End If
            Next

            Dim DiscQuarta As String = ""
            Dim SalaQuarta As String = ""
            For Each ltDOT As DTOHorarioDatasDetalhes In DiaHorario.Quarta.DetalhesHorario.FindAll(Function(x) x.Fk_OfertaTurno <> 0)
                If Trim(DiscQuarta) = "" Then
                    DiscQuarta = ltDOT.SiglaDisciplina
                    SalaQuarta = ltDOT.AbreviaturaSala
                Else
                    DiscQuarta &= vbCrLf & ltDOT.SiglaDisciplina
                    SalaQuarta &= vbCrLf & ltDOT.AbreviaturaSala
                End If
            Next

            Dim DiscQuinta As String = ""
            Dim SalaQuinta As String = ""
            For Each ltDOT As DTOHorarioDatasDetalhes In DiaHorario.Quinta.DetalhesHorario.FindAll(Function(x) x.Fk_OfertaTurno <> 0)
                If Trim(DiscQuinta) = "" Then
                    DiscQuinta = ltDOT.SiglaDisciplina
                    SalaQuinta = ltDOT.AbreviaturaSala
                Else
                    DiscQuinta &= vbCrLf & ltDOT.SiglaDisciplina
                    SalaQuinta &= vbCrLf & ltDOT.AbreviaturaSala
                End If
            Next

            Dim DiscSexta As String = ""
            Dim SalaSexta As String = ""
            For Each ltDOT As DTOHorarioDatasDetalhes In DiaHorario.Sexta.DetalhesHorario.FindAll(Function(x) x.Fk_OfertaTurno <> 0)
                If Trim(DiscSexta) = "" Then
                    DiscSexta = ltDOT.SiglaDisciplina
                    SalaSexta = ltDOT.AbreviaturaSala
                Else
                    DiscSexta &= vbCrLf & ltDOT.SiglaDisciplina
                    SalaSexta &= vbCrLf & ltDOT.AbreviaturaSala
                End If
            Next


            Dim DiscSabado As String = ""
            Dim SalaSabado As String = ""
            For Each ltDOT As DTOHorarioDatasDetalhes In DiaHorario.Sabado.DetalhesHorario.FindAll(Function(x) x.Fk_OfertaTurno <> 0)
                If Trim(DiscSabado) = "" Then
                    DiscSabado = ltDOT.SiglaDisciplina
                    SalaSabado = ltDOT.AbreviaturaSala
                Else
                    DiscSabado &= vbCrLf & ltDOT.SiglaDisciplina
                    SalaSabado &= vbCrLf & ltDOT.AbreviaturaSala
                End If
            Next


            ' Only the first two items are read, as the period's start and end times.
            Dim strHoraInicio As List(Of String) = asc.DaHoraInicioFimTempoLectivo(IDEscola, objTurma.AnoLectivo, DiaHorario.Tempo)

            ' A period with start "00:00" or a blank start produces no row, even if it has
            ' entries.
            If strHoraInicio(0) <> "00:00" And Trim(strHoraInicio(0)) <> "" Then
                ' The first cell stacks the start and end times on two lines, for example
                ' "08:00\r\n08:50".
                dt.Rows.Add(strHoraInicio(0) & vbCrLf & strHoraInicio(1), DiscSegunda, SalaSegunda, DiscTerca, SalaTerca, DiscQuarta, SalaQuarta, DiscQuinta, SalaQuinta, DiscSexta, SalaSexta, DiscSabado, SalaSabado)
                dt.AcceptChanges()
            End If


        Next
        ' Rows appear in the order DaListaHorario returned the periods.
        Return dt
    End Function

End Class
End Namespace
