Namespace Enumerados
''' <summary>Situations of an enrolment line (Fk_SituacaoMatricula) that the services test by value.</summary>
Public Enum SituacaoLinhaMatricula
    ''' <summary>AM: enrolment annulled.</summary>
    Anulada = 2
    ''' <summary>TR: transferred.</summary>
    Transferida = 3
    ''' <summary>EF: excluded for absences.</summary>
    ExcluidoFaltas = 4
    ''' <summary>MT: enrolment transferred (module situation 10).</summary>
    MT = 10
End Enum

''' <summary>School years (UserHelper.AnoLectivoInteiro) whose first-period totals are extended to the end of
''' the second or the third period.</summary>
Public Enum AnoLectivoInteiro
    ExtensivoSegundo = 2019
    ExtensivoTerceiro = 2020
End Enum
End Namespace
