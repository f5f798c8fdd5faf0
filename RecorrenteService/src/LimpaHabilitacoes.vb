Imports GalmelioMais.Core
Imports TelsaTraDAL.DAL

''' <summary>
''' Cleans the recurrent habilitation records: deletes the module rows whose discipline row no longer
''' exists, then the discipline rows whose habilitation no longer exists.
''' </summary>
Public Class LimpaHabilitacoes
    ''' <summary>Gives the number of rows deleted.</summary>
    Public Function Run() As Integer
        Dim cnn = TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente
        Dim n = SQL.X(cnn, "DELETE FROM " & Tables.HabilitacoesRecorrenteDisciplinasModulo & " WHERE Fk_HabilitacoesRecorrenteDisciplinas NOT IN " &
                           "(SELECT Pk_HabilitacoesRecorrenteDisciplinas FROM " & Tables.HabilitacoesRecorrenteDisciplina & ")")
        n += SQL.X(cnn, "DELETE FROM " & Tables.HabilitacoesRecorrenteDisciplina & " WHERE Fk_HabilitacoesRecorrente NOT IN " &
                        "(SELECT Pk_HabilitacoesRecorrente FROM " & Tables.HabilitacoesRecorrente & ")")
        Return n
    End Function
End Class
