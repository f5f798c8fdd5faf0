' Stands in for the maker's sign-in store: plain parameterised access to the Utilizadores database (users, their
' profiles per application), reached through appSettings ConexaoUtilizadores.
Imports System.Configuration
Imports MySqlConnector

Namespace MembershipStandIn
    Friend NotInheritable Class UtilizadoresDb
        Friend Shared Function Open() As MySqlConnection
            Dim cn As New MySqlConnection(ConfigurationManager.AppSettings("ConexaoUtilizadores"))
            cn.Open()
            Using c As New MySqlCommand("SET SESSION sql_mode='MSSQL'", cn)
                c.ExecuteNonQuery()
            End Using
            Return cn
        End Function

        Private Shared Function Command(cn As MySqlConnection, sql As String, args As Object()) As MySqlCommand
            Dim c As New MySqlCommand(sql, cn)
            For i = 0 To args.Length - 1 Step 2
                c.Parameters.AddWithValue(CStr(args(i)), If(args(i + 1), DBNull.Value))
            Next
            Return c
        End Function

        ''' <summary>Rows of a query; args are name, value pairs.</summary>
        Friend Shared Function Rows(sql As String, ParamArray args As Object()) As DataTable
            Using cn = Open(), c = Command(cn, sql, args), r = c.ExecuteReader()
                Dim t As New DataTable
                t.Load(r)
                Return t
            End Using
        End Function

        Friend Shared Function Execute(sql As String, ParamArray args As Object()) As Integer
            Using cn = Open(), c = Command(cn, sql, args)
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Friend Shared Function Column(sql As String, ParamArray args As Object()) As String()
            Return Rows(sql, args).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray()
        End Function
    End Class
End Namespace
