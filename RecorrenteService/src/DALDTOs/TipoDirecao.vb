Namespace DALDTOs
''' <summary>The kind of direction post a teacher holds in a class (DTOCargoProfessor.ID_Cargo).</summary>
Public Enum TipoDirecao
    DirectorTurma = 1
    DirectorCurso = 2
End Enum
End Namespace
