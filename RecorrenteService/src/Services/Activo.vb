Namespace Services
''' <summary>Values of the Activo flag columns (e.g. ProfessorTurno.Activo).</summary>
Public Enum Activo
    Nao = 0
    Sim = 1
End Enum
End Namespace
