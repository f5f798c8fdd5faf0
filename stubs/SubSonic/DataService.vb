' Stand-in for SubSonic 2: the SubSonicService configuration section, its providers and their connections
' (MySqlConnector against MariaDB, each connection in sql_mode MSSQL).
Imports System.Configuration
Imports MySqlConnector

Namespace SubSonic

    ''' <summary>The configuration's SubSonicService section: &lt;providers&gt;&lt;add name=… connectionStringName=…/&gt;.</summary>
    Public Class SubSonicSection
        Inherits ConfigurationSection

        <ConfigurationProperty("defaultProvider")>
        Public Property DefaultProvider As String
            Get
                Return CStr(Me("defaultProvider"))
            End Get
            Set(value As String)
                Me("defaultProvider") = value
            End Set
        End Property

        <ConfigurationProperty("providers")>
        Public ReadOnly Property Providers As ProviderSettingsCollection
            Get
                Return CType(Me("providers"), ProviderSettingsCollection)
            End Get
        End Property
    End Class

    ''' <summary>A provider of the section: its name and the connection string it names.</summary>
    Public Class DataProvider
        Public Property Name As String
        Public Property ConnectionString As String

        ''' <summary>Database named by the connection string (used to reach tables of other providers).</summary>
        Public ReadOnly Property DatabaseName As String
            Get
                Return New MySqlConnectionStringBuilder(ConnectionString).Database
            End Get
        End Property

        Public Function CreateConnection() As MySqlConnection
            Dim cn As New MySqlConnection(ConnectionString)
            cn.Open()
            Using cmd As New MySqlCommand("SET SESSION sql_mode='MSSQL'", cn)
                cmd.ExecuteNonQuery()
            End Using
            Return cn
        End Function
    End Class

    Public NotInheritable Class DataService
        Private Shared ReadOnly _providers As New Dictionary(Of String, DataProvider)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>The provider of that name, read from the SubSonicService section and connectionStrings.</summary>
        Public Shared Function GetInstance(providerName As String) As DataProvider
            SyncLock _providers
                Dim p As DataProvider = Nothing
                If _providers.TryGetValue(providerName, p) Then Return p
                Dim section = TryCast(ConfigurationManager.GetSection("SubSonicService"), SubSonicSection)
                If section Is Nothing Then Throw New ConfigurationErrorsException("SubSonicService section missing")
                Dim ps = section.Providers(providerName)
                If ps Is Nothing Then Throw New ConfigurationErrorsException("SubSonic provider not found: " & providerName)
                Dim cs = ConfigurationManager.ConnectionStrings(ps.Parameters("connectionStringName"))
                If cs Is Nothing Then Throw New ConfigurationErrorsException("Connection string not found: " & ps.Parameters("connectionStringName"))
                p = New DataProvider With {.Name = providerName, .ConnectionString = cs.ConnectionString}
                _providers(providerName) = p
                Return p
            End SyncLock
        End Function

        ''' <summary>The command of a statement in MariaDB's dialect (TSql.ToMariaDb; its text goes to the trace listeners, category SubSonic).</summary>
        Friend Shared Function CreateCommand(cn As MySqlConnection, sql As String, params As IList(Of Object)) As MySqlCommand
            sql = TSql.ToMariaDb(sql)
            Trace.WriteLine(sql & If(params.Count > 0, "  -- " & String.Join(", ", params.Select(Function(p, i) "@p" & i & "=" & Convert.ToString(p))), ""), "SubSonic")
            Dim cmd As New MySqlCommand(sql, cn)
            For i = 0 To params.Count - 1
                cmd.Parameters.AddWithValue("@p" & i, If(params(i), DBNull.Value))
            Next
            Return cmd
        End Function

        Public Shared Function GetDataSet(cmd As QueryCommand) As DataSet
            ' The QueryCommand here carries only text and a provider, so its SQL always runs with
            ' no parameters. SubSonic 2's QueryCommand also holds a parameter collection that is
            ' bound to the command.
            Return GetDataSet(GetInstance(cmd.ProviderName), cmd.CommandSql, New List(Of Object))
        End Function

        Public Shared Function GetDataSet(provider As DataProvider, sql As String, params As IList(Of Object)) As DataSet
            Using cn = provider.CreateConnection(), cmd = CreateCommand(cn, sql, params)
                Dim ds As New DataSet()
                Using rd = cmd.ExecuteReader()
                    ds.Tables.Add(ReadTable(rd))
                End Using
                Return ds
            End Using
        End Function

        ''' <summary>The rows of a reader as a table (repeated column names get a number, as SQL Server's tools do).</summary>
        Public Shared Function ReadTable(rd As IDataReader) As DataTable
            Dim t As New DataTable("Table")
            For i = 0 To rd.FieldCount - 1
                Dim n = rd.GetName(i), k = 1
                While t.Columns.Contains(n)
                    n = rd.GetName(i) & k : k += 1
                End While
                t.Columns.Add(n, rd.GetFieldType(i))
            Next
            Dim values(rd.FieldCount - 1) As Object
            While rd.Read()
                rd.GetValues(values)
                t.Rows.Add(values)
            End While
            Return t
        End Function

        ''' <summary>A reader that closes its connection when it is closed.</summary>
        Public Shared Function GetReader(provider As DataProvider, sql As String, params As IList(Of Object)) As IDataReader
            Dim cn = provider.CreateConnection()
            Return CreateCommand(cn, sql, params).ExecuteReader(CommandBehavior.CloseConnection)
        End Function

        Public Shared Function ExecuteScalar(provider As DataProvider, sql As String, params As IList(Of Object)) As Object
            Using cn = provider.CreateConnection(), cmd = CreateCommand(cn, sql, params)
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Shared Function ExecuteQuery(provider As DataProvider, sql As String, params As IList(Of Object)) As Integer
            Using cn = provider.CreateConnection(), cmd = CreateCommand(cn, sql, params)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function
    End Class

End Namespace
