' Edits, for one enrollment record, the situation of each discipline in three modules through a
' grid with three combo columns. PopulateForm stores the record and fills the combo choices before
' loading the rows. Each row keeps its service record in Tag. Saving writes the three chosen keys
' back into those records, sends them together to the service, closes the form and raises Saved.
Imports Gizmox.WebGUI.Forms

Public Class JConfiguracaoHab

    Public Event Saved()

    Private s As New RecorrenteService.SituacaoModuloService
    Private m As RecorrenteService.DALDTOs.DTOMatriculaNew

    ''' <summary>
    ''' Must run before saving, since PreencheDisciplinas reads m.PK_Matricula and the rows it
    ''' builds are what btSave_Click reads.
    ''' </summary>
    Public Sub PopulateForm(m As RecorrenteService.DALDTOs.DTOMatriculaNew)
        Me.m = m

        PreencheCmbSit()
        PreencheDisciplinas()
    End Sub

    Private Sub PreencheCmbSit()

        Dim dt As New DataTable()
        dt.Columns.Add("Key", GetType(Integer))
        dt.Columns.Add("Value", GetType(String))
        dt.AcceptChanges()

        dt.Rows.Add(2, "AM")
        dt.Rows.Add(3, "TR")
        dt.Rows.Add(4, "EF")
        dt.Rows.Add(6, "P")
        dt.Rows.Add(7, "NP")
        dt.Rows.Add(8, "A")
        dt.Rows.Add(9, "E")
        dt.AcceptChanges()

        ' Each column binds its own copy of the table rather than sharing one instance.
        dgtMod1.DataSource = dt.Copy
        dgtMod1.DisplayMember = "Value"
        dgtMod1.ValueMember = "Key"

        dgtMod2.DataSource = dt.Copy
        dgtMod2.DisplayMember = "Value"
        dgtMod2.ValueMember = "Key"

        dgtMod3.DataSource = dt.Copy
        dgtMod3.DisplayMember = "Value"
        dgtMod3.ValueMember = "Key"
    End Sub

    Private Sub PreencheDisciplinas()

        DG.Clear

        For Each r As RecorrenteService.SituacaoModuloService.SituacaoModulo In s.GetDisciplinasMatricula(m.PK_Matricula)
            Dim idSituacao1 As Integer = r.idSituacao1
            Dim idSituacao2 As Integer = r.idSituacao2
            Dim idSituacao3 As Integer = r.idSituacao3

            ' A zero module id falls back to the general situation, e.g. idSituacao1 = 0 with
            ' idSituacao = 4 shows key 4.
            If idSituacao1 = 0 Then idSituacao1 = r.idSituacao
            If idSituacao2 = 0 Then idSituacao2 = r.idSituacao
            If idSituacao3 = 0 Then idSituacao3 = r.idSituacao

            DG.Rows.Add(r.disciplina, idSituacao1, idSituacao2, idSituacao3)
            ' Save updates this tagged record instead of building a new one.
            DG.LastRow.Tag = r
        Next

    End Sub

    Private Sub btSave_Click(sender As Object, e As EventArgs) Handles btGravar.Click
        Dim lst As New List(Of RecorrenteService.SituacaoModuloService.SituacaoModulo)

        For Each r As DataGridViewRow In DG.Rows
            Dim scm = DirectCast(r.Tag, RecorrenteService.SituacaoModuloService.SituacaoModulo)
            Dim situacao1 As Integer = CInt(r.Cells(dgtMod1.Name).Value)
            Dim situacao2 As Integer = CInt(r.Cells(dgtMod2.Name).Value)
            Dim situacao3 As Integer = CInt(r.Cells(dgtMod3.Name).Value)

            scm.idSituacao1 = situacao1
            scm.idSituacao2 = situacao2
            scm.idSituacao3 = situacao3
            lst.Add(scm)
        Next

        s.SaveSituacoes(lst)

        Me.Close()
        Me.Dispose()

        ' Raised only after the form is closed and disposed.
        RaiseEvent Saved()
    End Sub


End Class
