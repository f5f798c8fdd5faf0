' Lets the user pick disciplines to add to a class (turma). The left grid lists disciplines
' outside the class's course, and the right grid lists the course's own disciplines. PopulateForm
' must run first, since it stores the turma that BtGravar_Click later reads. On save, ticked
' outside disciplines are first written into the course matrix. The result, together with the
' ticked course disciplines, is then saved to the class and appended to the turma's discipline
' list. The form then closes and raises DisciplinasGuardadas.
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services
Imports TelsaTraDAL.DAL
Public Class JAddDisciplinaCurso

   Public Event DisciplinasGuardadas()
  ''' <summary>
  ''' Dirty warnings are switched off while the grids are filled, so programmatic loading is not
  ''' treated as a user edit. They are switched back on afterwards.
  ''' </summary>
  Public Sub PopulateForm(ByVal turma As DTOTurmaNew)
    DirtyWarning.SetWarningsToEnableTo(False)
    Me.DirtyWarning.SetOriginalWarningControlTemplate()
    _turma = turma
    Me.PreencheDisciplinas()
    DirtyWarning.SetWarningsToEnableTo(True)
  End Sub
  Private sCurso As New CursoServiceNew
  Private dirtyWarning As New WarningOnDirty
  Private _turma As DTOTurmaNew
  ''' <summary>
  ''' Every row's Tag holds its source object (Disciplina or DTODisciplinasDaTurma), which the save
  ''' handler casts back. Checkbox cells start as False.
  ''' </summary>
  Private Sub PreencheDisciplinas()
    Dim disciplinasForaCurso = sCurso.DaListaDisciplinasParaAdicionarCurso(_turma.FK_Curso)
    DGDisciplinas.Clear()
    For Each disc In disciplinasForaCurso
      DGDisciplinas.Rows.Add(disc.NomeExtenso, False)
      DGDisciplinas.LastRow.Tag = disc
    Next
    Dim disciplinasDoCurso = sCurso.DaListaDisciplinasParaAdicionarDoCurso(_turma)
    DGDisciplinasCurso.Clear()
    For Each disciplinasDoCurso1 In disciplinasDoCurso
      DGDisciplinasCurso.Rows.Add(disciplinasDoCurso1.NomeDisciplina, False)
      DGDisciplinasCurso.LastRow.Tag = disciplinasDoCurso1
    Next

  End Sub

  Private Sub BtGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtGravar.Click
    Dim idCurso = _turma.FK_Curso
    Dim novasDisciplinas As New List(Of DTOMatrizDoCursoNew)
    Dim NovasDistribuicoes As New List(Of DTODistribuicaoDaMatrizNew)
    ' The same three-entry distribution list instance is passed to every new matrix entry built in
    ' the loop below.
    NovasDistribuicoes.Add(New DTODistribuicaoDaMatrizNew(0, 0, 1, 1, 1))
    NovasDistribuicoes.Add(New DTODistribuicaoDaMatrizNew(0, 0, 2, 2, 1))
    NovasDistribuicoes.Add(New DTODistribuicaoDaMatrizNew(0, 0, 3, 3, 1))

    For Each linha As DataGridViewRow In DGDisciplinas.Rows
      If CBool(linha.Cells(ckbUsa.Name).Value) Then
        Dim d As Disciplina = linha.Tag
        novasDisciplinas.Add(New DTOMatrizDoCursoNew(0, idCurso, 0, 3, d.Pk_Disciplina, 0, 2, NovasDistribuicoes, d.NomeExtenso, 0))
      End If
    Next
    ' The course matrix must be saved before the class, because its returned entries feed
    ' GuardaDisciplinasNaTurmaForaDoCurso.
    Dim disciplinasAdicionadas = sCurso.GuardaNovasDisciplinasCurso(novasDisciplinas)
    Dim disciplinasTurmaCurso As New List(Of DTODisciplinasDaTurma)
    For Each line As DataGridViewRow In DGDisciplinasCurso.Rows
      If CBool(line.Cells(dgtAddCurso.Name).Value) Then
        disciplinasTurmaCurso.Add(DirectCast(line.Tag, DTODisciplinasDaTurma))

      End If
    Next
    Dim tService As New TurmaService
    Dim disciplinasAdicionadasTurma = tService.GuardaDisciplinasNaTurma(_turma, disciplinasTurmaCurso)
    Dim disciplinasTurmaForaCurso = tService.GuardaDisciplinasNaTurmaForaDoCurso(_turma, disciplinasAdicionadas)
    ' Both saved sets are appended to the turma object that was received in PopulateForm.
    _turma.ListaDisciplina.AddRange(disciplinasAdicionadasTurma)
    _turma.ListaDisciplina.AddRange(disciplinasTurmaForaCurso)
    Me.Close()
    Me.Dispose()
    ' Handlers of this event run after the form has already been closed and disposed.
    RaiseEvent DisciplinasGuardadas()
  End Sub

  ''' <summary>
  ''' Links dirty tracking to the save button and hooks every control on the form, so later edits
  ''' are detected.
  ''' </summary>
  Private Sub JAddDisciplinaCurso_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Me.dirtyWarning.SetWarningControl(Me.BtGravar)
    Me.dirtyWarning.SetControlsToHandlerWhenDirty(Me)
  End Sub
End Class
