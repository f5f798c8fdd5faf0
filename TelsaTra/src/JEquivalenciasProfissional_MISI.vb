''' <summary>
''' Table of equivalences between the program's disciplines and the MISI (ministry) codes:
''' every discipline (MostraTodasAsDisciplinas) or only those exported this year, or the list
''' given in ListaDisciplinasEquiv. The code and parameter columns are edited and saved.
''' </summary>
Public Class JEquivalenciasProfissional_MISI

    Private ServicoMISI As New RecorrenteService.Services.MISIService

    <System.ComponentModel.Browsable(False)> Public Property MostraTodasAsDisciplinas As Boolean
    <System.ComponentModel.Browsable(False)> Public Property ListaDisciplinasEquiv As List(Of RecorrenteService.DALDTOs.DTOEquivalenciaDisciplinasMISI)

    Public Sub PopulateForm()
        Dim lista As List(Of RecorrenteService.DALDTOs.DTOEquivalenciaDisciplinasMISI) = ListaDisciplinasEquiv
        If lista Is Nothing Then
            If MostraTodasAsDisciplinas Then
                lista = ServicoMISI.DaTabelaEquivalenciaDisciplinasMISI()
            Else
                lista = ServicoMISI.DaTabelaEquivalenciaDisciplinasMISI_SoExportacao(UserHelper.AnoLectivoInteiro)
            End If
        End If
        DGEquivalencias.Rows.Clear()
        For Each d As RecorrenteService.DALDTOs.DTOEquivalenciaDisciplinasMISI In lista
            Dim i As Integer = DGEquivalencias.Rows.Add(d.Disciplina, d.CodigoME, d.Parametro)
            DGEquivalencias.Rows(i).Tag = d
        Next
    End Sub

    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtGravar.Click
        Dim lista As New List(Of RecorrenteService.DALDTOs.DTOEquivalenciaDisciplinasMISI)
        For Each r As Gizmox.WebGUI.Forms.DataGridViewRow In DGEquivalencias.Rows
            Dim d As RecorrenteService.DALDTOs.DTOEquivalenciaDisciplinasMISI = r.Tag
            d.CodigoME = CStr(If(r.Cells(dgtCodigoME.Index).Value, ""))
            d.Parametro = CStr(If(r.Cells(dgtParametro.Index).Value, ""))
            lista.Add(d)
        Next
        ServicoMISI.GravaEquivalenciaDisciplinasMISI(lista)
        Me.Close()
        Me.Dispose()
    End Sub
End Class
