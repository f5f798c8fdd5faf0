Imports RecorrenteService.DALDTOs

Namespace Services
''' <summary>
''' Teacher look-ups of ProfessorService: the teacher's classes (all, active, as class director, as
''' course director) and the disciplines the teacher gives in a class.
''' </summary>
Public Interface IProfessorService
    Function DaListaTurmasProfessor(ByVal IDProfessor As Integer) As List(Of DTOTurmas)
    Function DaListaTurmasProfessor(IDProfessor As Integer, AnoLectivo As Integer) As DataSet
    Function DaListaTurmasProfessorActivo(IDProfessor As Integer, AnoLectivo As Integer) As DataSet
    Function DaListaTurmasDirectorTurma(IDProfessor As Integer, AnoLectivo As Integer) As DataSet
    Function DaListaTurmasDirectorCurso(IDProfessor As Integer, AnoLectivo As Integer) As DataSet
    Function DaListaDisciplinasProfessor(IDProfessor As Integer, IDTurma As Integer) As DataSet
    Function DaListaDisciplinasProfessorActivo(IDProfessor As Integer, IDTurma As Integer) As DataSet
End Interface

Partial Public Class ProfessorService
    Implements IProfessorService
End Class
End Namespace
