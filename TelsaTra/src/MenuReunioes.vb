' Passes the school year and class id on to MenuConvocatorias1.
Imports GalmelioMais.Core.Web

Public Class MenuReunioes

    Public Sub PopulateForm(ByVal anoLetivo As Integer, ByVal idTurma As Integer)
        MenuConvocatorias1.PopulateForm(anoLetivo, idTurma)
    End Sub

End Class
