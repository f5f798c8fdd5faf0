Imports MySqlConnector

''' <summary>
''' The tests' own SQL on the MariaDB databases, shared by Services.Tests and Web.Tests (its Driver runs it in the program's
''' application domain): a connection string of the config (RecorrenteCnnStr, IdentCnnStr…) or an appSetting
''' (ConexaoUtilizadores), opened in sql_mode MSSQL as the program's own; values as @p0, @p1… (Services.Tests imports it.)
''' </summary>
Public NotInheritable Class BaseDados
    Public Shared Function Cnn(nome As String) As String
        Dim cs = Configuration.ConfigurationManager.ConnectionStrings(nome)
        Return If(cs Is Nothing, Configuration.ConfigurationManager.AppSettings(nome), cs.ConnectionString)
    End Function

    Private Shared Function Abre(base As String) As MySqlConnection
        Dim c As New MySqlConnection(Cnn(base))
        c.Open()
        Using m As New MySqlCommand("SET SESSION sql_mode='MSSQL'", c)
            m.ExecuteNonQuery()
        End Using
        Return c
    End Function

    Private Shared Function Comando(c As MySqlConnection, sql As String, valores() As Object) As MySqlCommand
        Dim cmd As New MySqlCommand(sql, c)
        For i = 0 To valores.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(valores(i), DBNull.Value))
        Next
        Return cmd
    End Function

    ''' <summary>Runs an INSERT/UPDATE/DELETE; gives the new row's id.</summary>
    Public Shared Function X(base As String, sql As String, ParamArray valores() As Object) As Integer
        Using c = Abre(base), cmd = Comando(c, sql, valores)
            cmd.ExecuteNonQuery()
            Return CInt(cmd.LastInsertedId)
        End Using
    End Function

    ''' <summary>Runs a SELECT; gives its rows.</summary>
    Public Shared Function Q(base As String, sql As String, ParamArray valores() As Object) As DataTable
        Using c = Abre(base), cmd = Comando(c, sql, valores), r = cmd.ExecuteReader()
            Dim dt As New DataTable("Q")
            dt.Load(r)
            Return dt
        End Using
    End Function
End Class
