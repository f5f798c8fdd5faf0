' Lists, saves and deletes data-access Alinea records, refusing a save when another record already
' uses the sigla.
Imports TelsaTraDAL.DAL

Namespace Services
Public Class AlineasService

    Public Function ListAlineas() As List(Of Alinea)
        Return New AlineaCollection().Load().ToList()
    End Function

    Public Function AddAlinea(alinea As Alinea) As Alinea
        Dim nAlinea As New TelsaTraDAL.DAL.Alinea(alinea.Pk_Alineas)
        Dim nSigla As New TelsaTraDAL.DAL.Alinea(TelsaTraDAL.DAL.Alinea.Columns.Sigla, alinea.Sigla)

        ' The save proceeds only if no record has this sigla (IsNew) or the match is this record;
        ' otherwise Nothing is returned.
        If nSigla.IsNew OrElse nSigla.Pk_Alineas = alinea.Pk_Alineas Then
            nAlinea.Sigla = alinea.Sigla
            nAlinea.Descricao = alinea.Descricao
            nAlinea.Save()

            Return nAlinea
        End If
        Return Nothing
    End Function

    Public Sub DeleteAlinea(alinea As Alinea)
        TelsaTraDAL.DAL.Alinea.Delete(alinea.Pk_Alineas)
    End Sub

End Class
End Namespace
