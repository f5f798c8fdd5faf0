''' <summary>
''' A module of a discipline by its number (IDModulo, 1 to 9, as Fk_Modulo in the habilitation and
''' enrolment-line module tables), and the module numbers as an enumeration.
''' </summary>
Public Class Modulo
    Public Property IDModulo As Integer

    Public Sub New(ByVal IDModulo As Integer)
        Me.IDModulo = IDModulo
    End Sub

    Public Class Enumerations
        Public Enum Fk_Modulo
            Modulo1 = 1
            Modulo2 = 2
            Modulo3 = 3
            Modulo4 = 4
            Modulo5 = 5
            Modulo6 = 6
            Modulo7 = 7
            Modulo8 = 8
            Modulo9 = 9
        End Enum
    End Class
End Class
