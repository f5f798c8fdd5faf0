''' <summary>
''' The school's teachers with an e-mail address, to tick as recipients; SeleccionouDocentes gets the
''' ones ticked.
''' </summary>
Public Class JListaDocentes
    ''' <summary>
    ''' Raised after the window has closed, with the ticked teachers in grid order (alphabetical by
    ''' name); the list is empty when nothing was ticked.
    ''' </summary>
    Public Event SeleccionouDocentes(ByVal L As List(Of RecorrenteService.DALDTOs.DTOProfessores))

    ''' <summary>
    ''' Set before PopulateForm: the teacher whose key equals this value is left out of the list.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Public Property IdProfessor As Integer

    Public Sub PopulateForm()
        DGDocentes.Rows.Clear()
        For Each p As RecorrenteService.DALDTOs.DTOProfessores In New RecorrenteService.Services.ProfessorService().DaListaProfessores(UserHelper.IDDaEscola).OrderBy(Function(x) x.Nome)
            ' Rows are skipped for the excluded teacher and for anyone whose e-mail is empty after
            ' trimming.
            If p.PK_Professor = IdProfessor OrElse Trim(p.Email) = "" Then Continue For
            Dim i As Integer = DGDocentes.Rows.Add(False, p.Nome, p.Email)
            ' The row's Tag keeps the whole DTO, which BtOK_Click reads back.
            DGDocentes.Rows(i).Tag = p
        Next
    End Sub

    Private Sub BtOK_Click(sender As Object, e As EventArgs) Handles BtOK.Click
        Dim escolhidos As New List(Of RecorrenteService.DALDTOs.DTOProfessores)
        For Each r As Gizmox.WebGUI.Forms.DataGridViewRow In DGDocentes.Rows
            If CBool(r.Cells(dgcEscolhido.Index).Value) Then escolhidos.Add(r.Tag)
        Next
        ' The form closes and is disposed before the event is raised, so handlers run after it is
        ' gone.
        Me.Close()
        Me.Dispose()
        RaiseEvent SeleccionouDocentes(escolhidos)
    End Sub
End Class
