Namespace PortalService
''' <summary>School years of an enrolment as their keys in the Ano table (10th, 11th and 12th year).</summary>
Public Enum AnosMatricula
    X = 14
    XI = 15
    XII = 16
End Enum
End Namespace
