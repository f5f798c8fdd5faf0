' Turns subject lists from the teacher and joint-class services into DisciplinaAulas items for the
' summaries menu. Each loader asks a service for DTODisciplinasProfessorMenuSumariosWeb rows and
' copies the subject key, shift offer, combined key and name into new items. The joint-class
' loader instead puts the group id into FKGrupoAulasConjuntas and leaves the shift fields blank.
Imports RecorrenteService.Services
Imports RecorrenteService.DALDTOs

Public Class DisciplinasAulasLoader

  Private ServicoWebProfessor As ProfessorService = New ProfessorService

  Public Sub New()
  End Sub

  Public Function LoadFromTodasDisciplinas(IDTurma As Integer) As List(Of DisciplinaAulas)
    Dim result As New List(Of DisciplinaAulas)()
    ' Teacher 0 with the flag False asks for all the class's subjects, whereas the next loader
    ' passes a real teacher and True.
    Dim Disciplinas As List(Of DTODisciplinasProfessorMenuSumariosWeb) = ServicoWebProfessor.DaListaDisciplinasProfessorMenuSumariosWeb(IDTurma, 0, False)
    For Each row As DTODisciplinasProfessorMenuSumariosWeb In Disciplinas
      result.Add(New DisciplinaAulas() With {.idDisciplina = row.PK_Disciplina, .idOfertaTurno = row.FK_OfertaTurno, .IDDisciplinaIDOfertaTurno = row.FKDisciplina_FKOfertaTurno, .Disciplina = row.Nome_Disciplina})
    Next
    Return result
  End Function

  Public Function LoadFromDisciplinasProfessorTurma(IDTurma As Integer, IDProfessor As Integer) As List(Of DisciplinaAulas)
    Dim result As New List(Of DisciplinaAulas)()
    Dim Disciplinas As List(Of DTODisciplinasProfessorMenuSumariosWeb) = ServicoWebProfessor.DaListaDisciplinasProfessorMenuSumariosWeb(IDTurma, IDProfessor, True)
    For Each row As DTODisciplinasProfessorMenuSumariosWeb In Disciplinas
      result.Add(New DisciplinaAulas() With {.idDisciplina = row.PK_Disciplina, .idOfertaTurno = row.FK_OfertaTurno, .IDDisciplinaIDOfertaTurno = row.FKDisciplina_FKOfertaTurno, .Disciplina = row.Nome_Disciplina})
    Next
    Return result
  End Function

  Public Function LoadFromDisciplinaAulasConjuntas(FKGrupoAulaConjunta As Integer) As List(Of DisciplinaAulas)
    Dim result As New List(Of DisciplinaAulas)()
    Dim DisciplinaAula As New AulasConjuntasServiceNew()
    Dim DisciplinasAulasConjuntas As List(Of DTODisciplinasProfessorMenuSumariosWeb) = DisciplinaAula.DaDisciplinaParaSumarioAulasConjuntas(FKGrupoAulaConjunta)

    For Each Disciplina As DTODisciplinasProfessorMenuSumariosWeb In DisciplinasAulasConjuntas
      ' Here FKDisciplina_FKOfertaTurno is read as the joint-class group id, so it must be numeric
      ' for CInt; idOfertaTurno is fixed at 0 and the combined key is empty.
      result.Add(New DisciplinaAulas() With {.idDisciplina = Disciplina.PK_Disciplina, .idOfertaTurno = 0, .IDDisciplinaIDOfertaTurno = "", .Disciplina = Disciplina.Nome_Disciplina, .FKGrupoAulasConjuntas = CInt(Disciplina.FKDisciplina_FKOfertaTurno)})
    Next

    Return result
  End Function

End Class
