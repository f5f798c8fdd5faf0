Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports MySqlConnector
Imports GalmelioMais.Core.Shared

Namespace GalmelioMais.Core

    ''' <summary>
    ''' The maker's SQL helper: connection strings kept per BdItem, Q returns a DataTable, X executes.
    ''' Runs through MySqlConnector against MariaDB; every connection is set to sql_mode MSSQL.
    ''' Parameters are written @name; a list value (or a comma list text) given for "in (@name)"
    ''' is expanded into one parameter per item.
    ''' </summary>
    Public NotInheritable Class SQL

        ''' <summary>Older names of the databases (billing code).</summary>
        Public NotInheritable Class BD
            ''' <summary>
            ''' Each of these three constants is only another name for a BdItem value, so
            ''' BD.InoIdent and BdItem.IdentutiliadorSs reach the same stored connection string.
            ''' </summary>
            Public Const InoIdent As BdItem = BdItem.IdentutiliadorSs
            Public Const InoMisi As BdItem = BdItem.MisiSs
            Public Const InoMatriculas As BdItem = BdItem.RecorrenteSs
        End Class

        ''' <summary>
        ''' Holds one connection string per BdItem and is shared by every thread; all the item-based
        ''' Q and X overloads read from it at call time.
        ''' </summary>
        Private Shared ReadOnly _cnns As New Concurrent.ConcurrentDictionary(Of BdItem, String)

        Public Shared Sub SetConnectionString(item As BdItem, cnn As String)
            ' Assigning through the indexer adds or replaces, so a second call for the same item
            ' overwrites the first.
            _cnns(item) = cnn
        End Sub

        ''' <summary>The string stored for the item, "" when none was set.</summary>
        Public Shared Function GetConnectionString(item As BdItem) As String
            Dim s As String = Nothing
            ' TryGetValue leaves s as Nothing on a miss, so the fallback to "" is explicit rather
            ' than returning s.
            Return If(_cnns.TryGetValue(item, s), s, "")
        End Function

        ''' <summary>The database name in the item's connection string.</summary>
        Public Shared Function GetBdName(item As BdItem) As String
            ' Parses the whole stored string with the connector's builder and keeps only its
            ' Database key.
            Return New MySqlConnectionStringBuilder(GetConnectionString(item)).Database
        End Function

        ''' <summary>"No parameter": passed where a query takes none; it is skipped.</summary>
        Public Shared ReadOnly Property EmptyParam As DbParameter
            Get
                ' Builds a fresh parameter with no name on each read; Command drops any parameter
                ' whose name is empty, so this fills the required first argument of the overloads
                ' without adding anything to the command.
                Return New MySqlParameter()
            End Get
        End Property

        Public Shared Function Parameter(name As String, value As Object) As DbParameter
            ' Adds the @ only when the name lacks one, and turns Nothing into DBNull.Value:
            ' Parameter("id", Nothing) gives "@id" holding DB NULL.
            Return New MySqlParameter(If(name.StartsWith("@"), name, "@" & name), If(value, DBNull.Value))
        End Function

        Public Shared Function Parameter(Of T)(name As String, value As T) As DbParameter
            ' Boxes the typed value and reuses the untyped overload, so the same @ and null rules
            ' apply.
            Return Parameter(name, CObj(value))
        End Function

        Public Shared Function Q(item As BdItem, sqlText As String) As DataTable
            ' The item overloads only look up the connection string and hand off; an item with no
            ' string set passes "" on.
            Return Q(GetConnectionString(item), sqlText)
        End Function

        Public Shared Function Q(item As BdItem, sqlText As String, param As DbParameter, ParamArray params As DbParameter()) As DataTable
            Return Q(GetConnectionString(item), sqlText, param, params)
        End Function

        Public Shared Function Q(item As BdItem, sqlText As String, params As DbParameter()) As DataTable
            ' With an array alone, EmptyParam fills the first slot, so every call ends in the full
            ' overload.
            Return Q(GetConnectionString(item), sqlText, EmptyParam, params)
        End Function

        Public Shared Function Q(cnn As String, sqlText As String, params As DbParameter()) As DataTable
            Return Q(cnn, sqlText, EmptyParam, params)
        End Function

        Public Shared Function Q(cnn As String, sqlText As String) As DataTable
            Return Q(cnn, sqlText, EmptyParam)
        End Function

        Public Shared Function Q(cnn As String, sqlText As String, param As DbParameter, ParamArray params As DbParameter()) As DataTable
            ' The connection, command and adapter are all disposed when the Using ends, even if
            ' Fill throws.
            Using c = Open(cnn), cmd = Command(c, sqlText, param, params), da As New MySqlDataAdapter(cmd)
                Dim dt As New DataTable()
                ' The connection is already open from Open, and the filled table goes back to the
                ' caller with no link to the disposed connection.
                da.Fill(dt)
                Return dt
            End Using
        End Function

        ''' <summary>Executes the text and gives the number of rows it changed.</summary>
        Public Shared Function X(item As BdItem, sqlText As String) As Integer
            Return X(GetConnectionString(item), sqlText)
        End Function

        Public Shared Function X(item As BdItem, sqlText As String, param As DbParameter, ParamArray params As DbParameter()) As Integer
            Return X(GetConnectionString(item), sqlText, param, params)
        End Function

        Public Shared Function X(item As BdItem, sqlText As String, params As DbParameter()) As Integer
            Return X(GetConnectionString(item), sqlText, EmptyParam, params)
        End Function

        Public Shared Function X(cnn As String, sqlText As String, params As DbParameter()) As Integer
            Return X(cnn, sqlText, EmptyParam, params)
        End Function

        Public Shared Function X(cnn As String, sqlText As String) As Integer
            Return X(cnn, sqlText, EmptyParam)
        End Function

        Public Shared Function X(cnn As String, sqlText As String, param As DbParameter, ParamArray params As DbParameter()) As Integer
            Using c = Open(cnn), cmd = Command(c, sqlText, param, params)
                ' The affected-row count from ExecuteNonQuery is returned, and the Using closes
                ' the connection right after.
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>An open connection, already set to sql_mode MSSQL.</summary>
        Public Shared Function Open(cnn As String) As MySqlConnection
            ' The caller owns the returned connection and must dispose it; Q and X do this with
            ' Using.
            Dim c As New MySqlConnection(cnn)
            c.Open()
            ' Runs once on each new connection before any caller's command, so every statement
            ' sent on this connection sees that session mode.
            Using m As New MySqlCommand("SET SESSION sql_mode='MSSQL'", c)
                m.ExecuteNonQuery()
            End Using
            Return c
        End Function

        Private Shared Function Command(c As MySqlConnection, sqlText As String, param As DbParameter, params As DbParameter()) As MySqlCommand
            ' The given T-SQL in MariaDB's dialect (the SubSonic stand-in's commands go through the same function).
            Dim cmd As New MySqlCommand(Global.SubSonic.TSql.ToMariaDb(sqlText), c)
            ' Merges param first and then the array; a Nothing array counts as empty, and Nothing
            ' or unnamed entries such as EmptyParam are skipped.
            For Each p In {param}.Concat(If(params, {})).Where(Function(x) x IsNot Nothing AndAlso x.ParameterName <> "")
                ' Compares names without any leading @, whatever form the caller used, and adds
                ' each parameter back with exactly one.
                Dim name = p.ParameterName.TrimStart("@"c)
                ' Matches "in (@name)" with any spacing and case; the closing parenthesis must
                ' follow the name, so a parameter named id does not match "in (@ids)".
                Dim inList As New Regex("\bin\s*\(\s*@" & Regex.Escape(name) & "\s*\)", RegexOptions.IgnoreCase)
                Dim items As List(Of Object) = ListItems(p.Value)
                ' Expands only when the value is a list and the pattern occurs in the text;
                ' otherwise the value is added unchanged under its single name.
                If items IsNot Nothing AndAlso inList.IsMatch(cmd.CommandText) Then
                    ' For example, the name ids with items {3, 5} gives @ids_0 and @ids_1.
                    Dim names = items.Select(Function(v, i) "@" & name & "_" & i).ToList()
                    ' Rewrites every occurrence, so "x in (@ids)" becomes "x in (@ids_0, @ids_1)";
                    ' an empty list becomes "in (NULL)", which no row satisfies, instead of the
                    ' invalid "in ()".
                    cmd.CommandText = inList.Replace(cmd.CommandText, "in (" & If(names.Count = 0, "NULL", String.Join(", ", names)) & ")")
                    ' Adds one parameter per generated name in the list's order, so @ids_0 gets 3
                    ' and @ids_1 gets 5.
                    For i = 0 To names.Count - 1
                        cmd.Parameters.AddWithValue(names(i), items(i))
                    Next
                Else
                    cmd.Parameters.AddWithValue("@" & name, p.Value)
                End If
            Next
            Return cmd
        End Function

        ''' <summary>
        ''' Decides whether a value can be spread over an in-list: it returns the items, or Nothing
        ''' when the value stays a single parameter.
        ''' </summary>
        Private Shared Function ListItems(value As Object) As List(Of Object)
            If TypeOf value Is String Then
                Dim s = CStr(value)
                ' Text without a comma is one value even where an in-list uses it, so "7" stays a
                ' single parameter.
                If Not s.Contains(",") Then Return Nothing
                ' "3, 5 ,8" gives the strings "3", "5" and "8", trimmed but not converted to
                ' numbers.
                Return s.Split(","c).Select(Function(x) CObj(x.Trim())).ToList()
            End If
            ' A byte array is also IEnumerable but is kept whole as one binary value; any other
            ' enumerable, such as a List(Of Integer), is copied into a list of boxed items.
            ' Strings never reach this test because they return above.
            If TypeOf value Is IEnumerable AndAlso Not TypeOf value Is Byte() Then Return CType(value, IEnumerable).Cast(Of Object)().ToList()
            Return Nothing
        End Function
    End Class

End Namespace
