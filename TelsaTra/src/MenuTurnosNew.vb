' Lists the turma's disciplines that have more than one turno in a grid, and when a row is clicked
' hands that row's discipline and the turma key to EscolhaAlunosTurnoNew1. PopulateForm must run
' before any click, because the click handler reads _turma, which only PopulateForm sets.
Imports RecorrenteService.DALDTOs
Imports RecorrenteService
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Web.Extensions
Imports GalmelioMais.Core.Web.Extensions.UI
Imports GalmelioMais.Core.Ext

Public Class MenuTurnosNew

    Private _turma As DTOTurmaNew

    Public Sub PopulateForm(ByVal turma As DTOTurmaNew)
        _turma = turma
        FillDGSeleccaoDisciplinaTurnos()
        ' Empties the student-selection control so no discipline picked for an earlier turma stays
        ' shown.
        EscolhaAlunosTurnoNew1.Clean()
    End Sub

    Public Sub Clear()
        _turma = Nothing
        DGSeleccaoDisciplinaTurnos.Clear()
        EscolhaAlunosTurnoNew1.Clean()
    End Sub

    Private Sub FillDGSeleccaoDisciplinaTurnos()

        DGSeleccaoDisciplinaTurnos.Clear()

        For Each disciplinaEnTurmaEnCarga In _turma.ListaDisciplina

            ' Disciplines with one turno or none get no row, so they cannot be picked.
            If disciplinaEnTurmaEnCarga.NumeroTurnos > 1 Then

                DGSeleccaoDisciplinaTurnos.Rows.Add(disciplinaEnTurmaEnCarga.NomeDisciplina, disciplinaEnTurmaEnCarga.NumeroTurnos)
                ' The row keeps its discipline object so CellClick can cast it back without a
                ' lookup.
                DGSeleccaoDisciplinaTurnos.LastRow.Tag = disciplinaEnTurmaEnCarga
                DGSeleccaoDisciplinaTurnos.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.[True]
                DGSeleccaoDisciplinaTurnos.AutoResizeRows()

            End If

        Next
    End Sub

    Private Sub DGSeleccaoDisciplinaTurnos_CellBeginEdit(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGSeleccaoDisciplinaTurnos.CellBeginEdit

    End Sub

    Private Sub DGSeleccaoDisciplinaTurnos_CellClick(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGSeleccaoDisciplinaTurnos.CellClick

        ' Returns early when no row is current, so the Tag cast is never attempted on Nothing.
        If DataGrids.SkipCellClick(DGSeleccaoDisciplinaTurnos, e) OrElse DGSeleccaoDisciplinaTurnos.CurrentRow Is Nothing Then Exit Sub
        EscolhaAlunosTurnoNew1.PopulateForm(DirectCast(DGSeleccaoDisciplinaTurnos.CurrentRow.Tag, DTODisciplinasDaTurma), _turma.PK_Turma)

    End Sub
End Class
