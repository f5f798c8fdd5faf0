''' <summary>
''' Marks which disciplines of a course are active (GestorDeDisciplinasCurso.SaveAtivo). Saved is
''' raised after saving.
''' </summary>
Public Class JConfigDisciplinas
    Public Event Saved()

    Private Gestor As New RecorrenteService.GestorDeDisciplinasCurso

    Public Sub PopulateForm(ByVal idCurso As Integer)
        DGDisciplinas.Rows.Clear()
        For Each d As RecorrenteService.GestorDeDisciplinasCurso.DisciplinaCurso In Gestor.GetDisciplinas(idCurso)
            ' The first cell shows the ativa flag, and the Tag keeps the DTO for saving.
            Dim i As Integer = DGDisciplinas.Rows.Add(d.ativa, d.disciplina)
            DGDisciplinas.Rows(i).Tag = d
        Next
    End Sub

    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtGravar.Click
        Dim lista As New List(Of RecorrenteService.GestorDeDisciplinasCurso.DisciplinaCurso)
        For Each r As Gizmox.WebGUI.Forms.DataGridViewRow In DGDisciplinas.Rows
            Dim d As RecorrenteService.GestorDeDisciplinasCurso.DisciplinaCurso = r.Tag
            ' Each DTO from the Tag is changed in place. In VB, an empty cell value converts to
            ' False through CBool.
            d.ativa = CBool(r.Cells(dgcAtiva.Index).Value)
            lista.Add(d)
        Next
        ' Every row is sent, changed or not.
        Gestor.SaveAtivo(lista)
        Me.Close()
        Me.Dispose()
        RaiseEvent Saved()
    End Sub
End Class
