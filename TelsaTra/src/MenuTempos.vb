''' <summary>
''' Lesson time slots (with start and end hours) of the school's active school year.
''' </summary>
Public Class MenuTempos
    Public Sub PopulateForm()
        Dim ds As DataSet = New RecorrenteService.Services.AnoLectivoService().DaListaTemposLectivosComHoras(UserHelper.IDDaEscola, UserHelper.AnoLectivoInteiro)
        DGTempos.DataSource = ds.Tables(0)
    End Sub
End Class
