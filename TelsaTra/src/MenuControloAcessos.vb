''' <summary>
''' Access log of the program: who entered, from which address, and when they entered and left.
''' </summary>
Public Class MenuControloAcessos
    Public Sub PopulateForm()
        Cursor = Gizmox.WebGUI.Forms.Cursors.WaitCursor
        DGAcessos.Rows.Clear()
        For Each a As RecorrenteService.DALDTOs.DTOControloAcesso In New RecorrenteService.UtilizadorService().DaListaAcessos()
            DGAcessos.Rows.Add(a.NomeUtilizador, a.TipoUtilizador, a.IP, a.DataEntrada, a.DataSaida)
        Next
        Cursor = Gizmox.WebGUI.Forms.Cursors.Default
    End Sub
End Class
