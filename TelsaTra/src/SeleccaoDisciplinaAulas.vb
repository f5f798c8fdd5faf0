Imports Gizmox.WebGUI.Forms

''' <summary>
''' Lists the disciplines (with shift) of a class that the teacher summarises, or of a joint-lesson
''' group, and raises DisciplinaAulasSeleccionadaChanged for the one chosen.
''' </summary>
Public Class SeleccaoDisciplinaAulas
    Public Event DisciplinaAulasSeleccionadaChanged(ByVal idDisciplina As Integer, Disciplina As String, ByVal IDTurma As Integer, IDOfertaTurno As Integer, IDProfessor As Integer)

    Private _idTurma As Integer
    Private _idProfessor As Integer

    ''' <summary>
    ''' idProfessor 0 lists every discipline of the class. The row whose "discipline#shift" key
    ''' equals FKDisciplina_FKOfertaTurno is selected, otherwise the first.
    ''' </summary>
    Public Sub PopulateForm(turma As String, ByVal idProfessor As Integer, ByVal idTurma As Integer, ByVal FKDisciplina_FKOfertaTurno As String)
        _idTurma = idTurma
        _idProfessor = idProfessor
        lblTurma.Text = turma
        Dim loader As New DisciplinasAulasLoader
        If idProfessor = 0 Then
            Preenche(loader.LoadFromTodasDisciplinas(idTurma), FKDisciplina_FKOfertaTurno)
        Else
            Preenche(loader.LoadFromDisciplinasProfessorTurma(idTurma, idProfessor), FKDisciplina_FKOfertaTurno)
        End If
    End Sub

    ''' <summary>
    ''' Joint lessons: the group key travels in the IDTurma argument of the event.
    ''' </summary>
    Public Sub PopulateFormAulasConjuntas(ByVal idGrupoAulasConjuntas As Integer, ByVal idProfessor As Integer)
        _idTurma = idGrupoAulasConjuntas
        _idProfessor = idProfessor
        lblTurma.Text = ""
        Preenche(New DisciplinasAulasLoader().LoadFromDisciplinaAulasConjuntas(idGrupoAulasConjuntas), "")
    End Sub

    Private Sub Preenche(lista As List(Of DisciplinaAulas), chave As String)
        DGDisciplinas.Rows.Clear()
        Dim linha As Integer = 0
        For Each d As DisciplinaAulas In lista
            Dim i As Integer = DGDisciplinas.Rows.Add(d.Disciplina)
            DGDisciplinas.Rows(i).Tag = d
            If d.IDDisciplinaIDOfertaTurno = chave Then linha = i
        Next
        If DGDisciplinas.Rows.Count = 0 Then Exit Sub
        DGDisciplinas.CurrentCell = DGDisciplinas.Rows(linha).Cells(0)
        Selecciona(linha)
    End Sub

    Private Sub Selecciona(linha As Integer)
        Dim d As DisciplinaAulas = DGDisciplinas.Rows(linha).Tag
        RaiseEvent DisciplinaAulasSeleccionadaChanged(d.idDisciplina, d.Disciplina, _idTurma, d.idOfertaTurno, _idProfessor)
    End Sub

    Private Sub DGDisciplinas_CellClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGDisciplinas.CellClick
        If e.RowIndex >= 0 Then Selecciona(e.RowIndex)
    End Sub
End Class
