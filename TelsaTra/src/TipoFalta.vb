''' <summary>
''' Explicit values 1 to 4; declaration order differs from numeric order, with J being 4.
''' </summary>
Public Enum TipoFalta
    I = 1
    J = 4
    M = 2
    D = 3
End Enum
