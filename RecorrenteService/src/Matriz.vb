''' <summary>
''' Plain data holder pairing a row ID with discipline, group and component keys and the discipline
''' name, all set through the constructor.
''' </summary>
Public Class Matriz
  Property ID As Integer
  Property IDDisciplina As Integer
  Property IDGrupo As Integer
  Property IDComponente As Integer
  Property Disciplina As String

  Public Sub New(ID As Integer, IDDisciplina As Integer, IDGrupo As Integer, IDComponente As Integer, Disciplina As String)
    Me.ID = ID
    Me.IDDisciplina = IDDisciplina
    Me.IDGrupo = IDGrupo
    Me.IDComponente = IDComponente
    Me.Disciplina = Disciplina
  End Sub
End Class
