' Lists the duties a professor holds in the current school year and school, one grid row each, and
' reports the duty the user clicks. PopulateForm stores the professor id and then fills the grid,
' so it must run before any click can be reported. Each row keeps its duty record in Tag, and
' CellClick reads that record to raise CargoSeleccionadoChanged.
Imports GalmelioMais.Core
Imports TelsaTraDAL.DAL
Imports RecorrenteService.Services
Imports System.Net.Mail

Public Class SeleccaoCargo

#Region "Eventos"

    Public Event CargoSeleccionadoChanged(idCargo As Integer, IDTurma As Integer, Cargo As String)

#End Region

#Region "Atributos"

    Dim sProf As New ProfessorService
    Dim _Professor As String
    Dim _FK_Professor As Integer

#End Region

#Region "Propriedades"

#End Region

#Region "Métodos"

    Public Sub PopulateForm(idProfessor As Integer, professor As String)
        _FK_Professor = idProfessor
        _Professor = professor
        FillDGSeleccaoCargo()

    End Sub
    Private Sub FillDGSeleccaoCargo()

        ' Clearing first stops rows from doubling when PopulateForm is called again.
        DGSeleccaoCargo.Clear()
        For Each ListaCargoP In sProf.DaListaCargosDoProfessor(UserHelper.AnoLectivoInteiro, _FK_Professor, UserHelper.IDDaEscola)
            DGSeleccaoCargo.Rows.Add(New Object() {ListaCargoP.ID_Cargo, ListaCargoP.Descricao_Cargo})
            ' The Tag holds the whole record so CellClick can read FK_Turma, which has no grid
            ' column.
            DGSeleccaoCargo.LastRow().Tag = ListaCargoP
        Next

    End Sub
#End Region

#Region "Eventos"

    Private Sub DGSeleccaoCargo_CellBeginEdit(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGSeleccaoCargo.CellBeginEdit

    End Sub

    Private Sub DGSeleccaoCargo_CellClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGSeleccaoCargo.CellClick
        ' Header clicks give RowIndex -1 and are ignored.
        If e.RowIndex >= 0 Then
            Dim cpro = CType(DGSeleccaoCargo.Rows.Item(e.RowIndex).Tag, RecorrenteService.DALDTOs.DTOCargoProfessor)
            RaiseEvent CargoSeleccionadoChanged(cpro.ID_Cargo, cpro.FK_Turma, cpro.Descricao_Cargo)
        End If
    End Sub

#End Region

End Class
