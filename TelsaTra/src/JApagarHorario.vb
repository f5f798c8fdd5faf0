''' <summary>
''' Deletes the timetable of a class on one of the days of the week shown (lDias: date of each
''' weekday and its caption), or on that weekday every week up to a date. GravouDados gets the
''' days left out because they already have lesson summaries.
''' </summary>
Public Class JApagarHorario
    Public Event GravouDados(ByVal Erros As String)

    <System.ComponentModel.Browsable(False)> Public Property fkTurma As Integer
    <System.ComponentModel.Browsable(False)> Public Property lDias As Dictionary(Of Date, String)

    Public Sub PopulateForm()
        cmbDia.Items.Clear()
        For Each dia As KeyValuePair(Of Date, String) In lDias
            cmbDia.Items.Add(New MeuItemData(dia.Key, dia.Value & " - " & dia.Key.ToShortDateString))
        Next
        If cmbDia.Items.Count > 0 Then cmbDia.SelectedIndex = 0
        dtpAte.Value = UserHelper.AnoLectivoFim3Periodo
    End Sub

    Private Sub btApagar_Click(sender As Object, e As EventArgs) Handles btApagar.Click
        If cmbDia.SelectedItem Is Nothing Then
            MyMsg.W("Não seleccionou o dia.")
            Exit Sub
        End If
        Dim dia As Date = CDate(CType(cmbDia.SelectedItem, MeuItemData).Valor)
        Dim dias As New List(Of Date)
        If rbSemana.Checked Then
            Dim d As Date = dia
            While d <= dtpAte.Value.Date
                dias.Add(d)
                d = d.AddDays(7)
            End While
        Else
            dias.Add(dia)
        End If

        Dim servico As New RecorrenteService.Services.HorariosService
        Dim erros As String = ""
        For Each d As Date In dias
            If TemSumarios(d) Then
                erros &= d.ToShortDateString & vbCrLf
            Else
                servico.ApagaRegistoDia(d, fkTurma, "", Nothing)
            End If
        Next
        Me.Close()
        Me.Dispose()
        RaiseEvent GravouDados(erros)
    End Sub

    ''' <summary>True when the class has a lesson summary on that day.</summary>
    Private Function TemSumarios(dia As Date) As Boolean
        Return TelsaTraDAL.DAL.DB.Select().From(TelsaTraDAL.DAL.ProfessorSumario.Schema) _
            .Where(TelsaTraDAL.DAL.ProfessorSumario.Columns.Fk_Turma).IsEqualTo(fkTurma) _
            .And(TelsaTraDAL.DAL.ProfessorSumario.Columns.DataSumario).IsEqualTo(dia) _
            .ExecuteDataSet().Tables(0).Rows.Count > 0
    End Function
End Class
