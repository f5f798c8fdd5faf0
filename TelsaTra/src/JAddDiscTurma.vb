' Lets the user pick which of the disciplines the service offers for a turma to add to it.
' PopulateForm must run first: it stores the turma and fills the grid with one unticked row per
' discipline. On save, the ticked rows go to the service, whatever it returns is appended to the
' turma's discipline list, the form closes and DisciplinasGuardadas is raised.
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService.DALDTOs

Public Class JAddDiscTurma
    Inherits GalmelioMais.Core.Web.FormBase

    Public Event DisciplinasGuardadas()
    Private sTurma As New RecorrenteService.Services.TurmaService
    Private dirtyWarning As New WarningOnDirty

    Private _turma As DTOTurmaNew 'turma original


    Public Function PopulateForm(ByVal turma As DTOTurmaNew) As Boolean
        dirtyWarning.SetWarningsToEnableTo(False) '08.07.2015 RF 2330
        dirtyWarning.SetOriginalWarningControlTemplate() '08.07.2015 RF 2330

        _turma = turma

        Dim disc As List(Of DTODisciplinasDaTurma) = sTurma.DaListaDisciplinasParaAddTurma(_turma) 'disciplinas não associadas ao curso

        ' Returning True tells the caller there is nothing to add, and the grid stays unfilled.
        If disc.Count = 0 Then
            Return True
        End If

        PreencheDisciplinas(disc)
        Return False

    End Function

    Private Sub PreencheDisciplinas(ByVal disciplinas As List(Of DTODisciplinasDaTurma))
        DGDisciplinasCurso.Clear()
        For Each disciplina As DTODisciplinasDaTurma In disciplinas
            With DGDisciplinasCurso
                .Rows.Add(disciplina.NomeDisciplina, False)
                ' The row keeps its DTO in Tag so BtGravar_Click can read it back from the ticked
                ' rows.
                .LastRow().Tag = disciplina
            End With
        Next


    End Sub

    Private Sub BtGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtGravar.Click

        Dim disc As New List(Of DTODisciplinasDaTurma)

        For Each dgr As DataGridViewRow In DGDisciplinasCurso.Rows
            If CBool(dgr.Cells(dgtAddCurso.Name).Value) Then
                disc.Add(CType(dgr.Tag, DTODisciplinasDaTurma))
            End If
        Next


        Dim discguardadas As List(Of DTODisciplinasDaTurma) = sTurma.GuardaDisciplinasNaTurma(_turma, disc)

        ' Only the list the service returns is added, not the raw selection.
        _turma.ListaDisciplina.AddRange(discguardadas)
        Me.Close()
        Me.Dispose()
        RaiseEvent DisciplinasGuardadas()
    End Sub

    Private Sub JAddDiscTurma_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dirtyWarning.SetWarningControl(Me.BtGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(New Gizmox.WebGUI.Forms.Control() {Me})
    End Sub

End Class
