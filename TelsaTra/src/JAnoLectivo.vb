' A dialog that creates the next school year for the user's school. PopulateForm must run first:
' it stores the latest saved year plus one in NovoAno and shows it. Confirming through btSim calls
' CriaNovoAno. That method builds a table of 25 lesson periods, saves it with the new year, closes
' the form and raises CriouAno.
Imports Gizmox.WebGUI.Common
Imports Gizmox.WebGUI.Forms

Public Class JAnoLectivo
    Dim ServicoAnoLectivo As New RecorrenteService.Services.AnoLectivoService
    ''' <summary>
    ''' Stays 0 until PopulateForm runs, and CriaNovoAno saves whatever value it holds.
    ''' </summary>
    Dim NovoAno As Integer = 0
    Public Event CriouAno()

    Private Sub btSim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSim.Click
        ' CriaNovoAno runs only through the callback given to the yes/no prompt.
        MyMsg.YN("Criar o novo ano lectivo?", AddressOf CriaNovoAno)
    End Sub

    Private Sub CriaNovoAno()
        Cursor = Cursors.WaitCursor

        Dim DS As New DataSet
        Dim DT As New DataTable

        DT.Columns.Add(TelsaTraDAL.DAL.AnoLectivoTempoLectivo.Columns.Pk_AnoLectivoTempoLectivo, GetType(System.Int32))
        DT.Columns.Add(TelsaTraDAL.DAL.AnoLectivoTempoLectivo.Columns.Fk_AnoLectivo, GetType(System.Int32))
        DT.Columns.Add(TelsaTraDAL.DAL.AnoLectivoTempoLectivo.Columns.Tempo, GetType(System.Int32))
        DT.Columns.Add(TelsaTraDAL.DAL.AnoLectivoTempoLectivo.Columns.HoraInicio, GetType(System.String))

        DT.Columns.Add(TelsaTraDAL.DAL.AnoLectivoTempoLectivo.Columns.HoraTermo, GetType(System.String))
        DT.AcceptChanges()

        DS.Tables.Add(DT)

        'Começa a criar o Ano Lectivo
        DS.Tables(0).Rows.Add(0, 0, 1, "08:20", "09:05")
        ' Periods 1 to 12 get fixed start and end times.
        DS.Tables(0).Rows.Add(0, 0, 2, "09:05", "09:50")
        DS.Tables(0).Rows.Add(0, 0, 3, "10:10", "10:55")
        DS.Tables(0).Rows.Add(0, 0, 4, "10:55", "11:40")
        DS.Tables(0).Rows.Add(0, 0, 5, "11:50", "12:35")
        DS.Tables(0).Rows.Add(0, 0, 6, "12:35", "13:20")
        DS.Tables(0).Rows.Add(0, 0, 7, "13:25", "14:10")
        DS.Tables(0).Rows.Add(0, 0, 8, "14:10", "14:55")
        DS.Tables(0).Rows.Add(0, 0, 9, "15:05", "15:50")
        DS.Tables(0).Rows.Add(0, 0, 10, "15:50", "16:35")
        DS.Tables(0).Rows.Add(0, 0, 11, "16:50", "17:35")
        DS.Tables(0).Rows.Add(0, 0, 12, "17:35", "18:20")
        ' Periods 13 to 25 are created with empty start and end times.
        DS.Tables(0).Rows.Add(0, 0, 13, "", "")
        DS.Tables(0).Rows.Add(0, 0, 14, "", "")
        DS.Tables(0).Rows.Add(0, 0, 15, "", "")
        DS.Tables(0).Rows.Add(0, 0, 16, "", "")
        DS.Tables(0).Rows.Add(0, 0, 17, "", "")
        DS.Tables(0).Rows.Add(0, 0, 18, "", "")
        DS.Tables(0).Rows.Add(0, 0, 19, "", "")
        DS.Tables(0).Rows.Add(0, 0, 20, "", "")
        DS.Tables(0).Rows.Add(0, 0, 21, "", "")
        DS.Tables(0).Rows.Add(0, 0, 22, "", "")
        DS.Tables(0).Rows.Add(0, 0, 23, "", "")
        DS.Tables(0).Rows.Add(0, 0, 24, "", "")
        DS.Tables(0).Rows.Add(0, 0, 25, "", "")
        DS.AcceptChanges()

        ' Saves the new year and its period table for the current user's school.
        ServicoAnoLectivo.GravaDadosAnoLectivo(UserHelper.IDDaEscola, NovoAno, 1, "", "", "", "", "", "", DS)


        Cursor = Cursors.Default
        Dispose()
        Close()
        ' Subscribers are notified only after the form has been disposed and closed.
        RaiseEvent CriouAno()

    End Sub

    Private Sub btAno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAno.Click
        Dispose()
        Close()
    End Sub

    Public Sub PopulateForm()
        ' For example, if the last saved year is 1233, NovoAno becomes 1234.
        NovoAno = ServicoAnoLectivo.DaUltimoAnoLectivo(UserHelper.IDDaEscola) + 1

        ' Mid is 1-based, so for 1234 it takes "35" from "1235" and the label reads "1234/35".
        AnoLectivoNovo.Text = NovoAno & "/" & Mid(CStr(NovoAno + 1), 3, 2)
    End Sub
End Class
