' Stand-in for SubSonic 2: the query builder (Select/Delete … From, joins, Where/And/Or constraints, ordering,
' aggregates). The SQL is written for MariaDB in sql_mode MSSQL ([brackets]) and run with parameters.
Imports System.Globalization

Namespace SubSonic

    Public Enum Comparison
        Equals
        NotEquals
        [Like]
        NotLike
        GreaterThan
        GreaterOrEquals
        LessThan
        LessOrEquals
        [In]
        NotIn
        [Is]
        [IsNot]
        BetweenAnd
    End Enum

    Public Enum AggregateFunction
        Count
        Sum
        Avg
        Min
        Max
        StDev
        Var
        GroupBy
    End Enum

    ''' <summary>A selected column with its function (GroupBy: plain column, grouped) and alias.</summary>
    Public Class Aggregate
        Public Property Column As Object
        Public Property [Alias] As String
        Public Property AggregateType As AggregateFunction

        Public Sub New(column As Object, aggregateType As AggregateFunction)
            Me.New(column, If(TypeOf column Is TableSchema.TableColumn, CType(column, TableSchema.TableColumn).ColumnName, CStr(column)), aggregateType)
        End Sub

        Public Sub New(column As Object, [alias] As String, aggregateType As AggregateFunction)
            Me.Column = column : Me.Alias = [alias] : Me.AggregateType = aggregateType
        End Sub

        ''' <summary>
        ''' Only GroupBy has a shortcut here. SubSonic 2's Aggregate also offers Count, Sum, Avg,
        ''' Min and Max builders.
        ''' </summary>
        Public Shared Function GroupBy(column As Object, Optional [alias] As String = Nothing) As Aggregate
            Return Make(column, [alias], AggregateFunction.GroupBy)
        End Function

        Private Shared Function Make(column As Object, [alias] As String, fn As AggregateFunction) As Aggregate
            Return If([alias] Is Nothing, New Aggregate(column, fn), New Aggregate(column, [alias], fn))
        End Function

        Friend Function Expression(q As SqlQuery) As String
            Dim c = q.ColumnSql(Column)
            Return If(AggregateType = AggregateFunction.GroupBy, c, AggregateType.ToString().ToUpperInvariant() & "(" & c & ")")
        End Function
    End Class

    ''' <summary>One condition of a query, completed by its comparison method (IsEqualTo, In …).</summary>
    Public Class Constraint
        Friend ReadOnly Query As SqlQuery
        Friend ReadOnly Conjunction As String
        Friend ReadOnly Column As Object
        Friend Comparison As Comparison
        Friend Values As New List(Of Object)
        Friend Closing As String = ""

        Friend Sub New(query As SqlQuery, conjunction As String, column As Object)
            Me.Query = query : Me.Conjunction = conjunction : Me.Column = column
        End Sub

        Private Function Done(c As Comparison, ParamArray values As Object()) As SqlQuery
            Comparison = c : Me.Values.AddRange(values)
            Query.Constraints.Add(Me)
            Return Query
        End Function

        Public Function IsEqualTo(value As Object) As SqlQuery
            Return Done(Comparison.Equals, value)
        End Function
        Public Function IsNotEqualTo(value As Object) As SqlQuery
            Return Done(Comparison.NotEquals, value)
        End Function
        Public Function IsGreaterThan(value As Object) As SqlQuery
            Return Done(Comparison.GreaterThan, value)
        End Function
        Public Function IsGreaterThanOrEqualTo(value As Object) As SqlQuery
            Return Done(Comparison.GreaterOrEquals, value)
        End Function
        Public Function IsLessThanOrEqualTo(value As Object) As SqlQuery
            Return Done(Comparison.LessOrEquals, value)
        End Function
        Public Function [Like](value As Object) As SqlQuery
            Return Done(Comparison.Like, value)
        End Function
        Public Function NotLike(value As Object) As SqlQuery
            Return Done(Comparison.NotLike, value)
        End Function
        ''' <summary>
        ''' There are no IsLessThan or IsNotNull methods here, though SubSonic 2's Constraint has
        ''' both. ToSql still renders LessThan and IsNot when ActiveList.Where sets them directly.
        ''' </summary>
        Public Function IsNull() As SqlQuery
            Return Done(Comparison.Is)
        End Function
        Public Function IsBetweenAnd(low As Object, high As Object) As SqlQuery
            Return Done(Comparison.BetweenAnd, low, high)
        End Function
        Public Function [In](ParamArray values As Object()) As SqlQuery
            Return Done(Comparison.In, SqlQuery.Flatten(values).ToArray())
        End Function
        Public Function NotIn(ParamArray values As Object()) As SqlQuery
            Return Done(Comparison.NotIn, SqlQuery.Flatten(values).ToArray())
        End Function

        Friend Function ToSql(params As List(Of Object)) As String
            Dim col = Query.ColumnSql(Column)
            Dim p = Function(v As Object) As String
                        params.Add(SqlQuery.DbValue(v))
                        Return "@p" & (params.Count - 1)
                    End Function
            Select Case Comparison
                Case Comparison.Is : Return col & " IS NULL"
                Case Comparison.IsNot : Return col & " IS NOT NULL"
                Case Comparison.BetweenAnd : Return col & " BETWEEN " & p(Values(0)) & " AND " & p(Values(1))
                Case Comparison.In, Comparison.NotIn
                    Dim subQuery = If(Values.Count = 1, TryCast(Values(0), SqlQuery), Nothing)
                    If subQuery IsNot Nothing Then Return col & If(Comparison = Comparison.In, " IN (", " NOT IN (") & subQuery.BuildSql(params) & ")"
                    Dim items = If(Values.Count = 0, "NULL", String.Join(", ", Values.Select(Function(v) p(v))))
                    Return col & If(Comparison = Comparison.In, " IN (", " NOT IN (") & items & ")"
                Case Else
                    Return col & " " & SqlQuery.OperatorOf(Comparison) & " " & p(Values(0))
            End Select
        End Function
    End Class

    ''' <summary>A query: SELECT or DELETE over the From table and its joins.</summary>
    Public Class SqlQuery
        Friend SelectColumns As New List(Of Object)
        Friend FromTables As New List(Of TableSchema.Table)
        Friend Joins As New List(Of Tuple(Of String, TableSchema.TableColumn, TableSchema.TableColumn))
        Friend Constraints As New List(Of Constraint)
        Friend Orders As New List(Of String)
        Friend Kind As String = "SELECT"
        Friend TopCount As Integer
        Friend PageIndex, PageSize As Integer

        Public Function From(ParamArray tables As TableSchema.Table()) As SqlQuery
            FromTables.AddRange(tables)
            Return Me
        End Function

        ''' <summary>
        ''' Only inner and left outer joins exist in this stub. SubSonic 2's SqlQuery also has right
        ''' outer, cross and other join kinds.
        ''' </summary>
        Public Function InnerJoin(fromColumn As TableSchema.TableColumn, toColumn As TableSchema.TableColumn) As SqlQuery
            Joins.Add(Tuple.Create("INNER JOIN", fromColumn, toColumn))
            Return Me
        End Function

        Public Function LeftOuterJoin(fromColumn As TableSchema.TableColumn, toColumn As TableSchema.TableColumn) As SqlQuery
            Joins.Add(Tuple.Create("LEFT OUTER JOIN", fromColumn, toColumn))
            Return Me
        End Function

        Public Function Where(column As Object) As Constraint
            Return New Constraint(Me, "WHERE", column)
        End Function

        Public Function [And](column As Object) As Constraint
            Return New Constraint(Me, "AND", column)
        End Function

        Public Function [Or](column As Object) As Constraint
            Return New Constraint(Me, "OR", column)
        End Function

        ''' <summary>AND ( … : the conditions up to CloseExpression are one group.</summary>
        Public Function AndExpression(column As Object) As Constraint
            ' There is no OrExpression beside this here, while SubSonic 2's SqlQuery offers one,
            ' so a group can only open with AND.
            Return New Constraint(Me, "AND (", column)
        End Function

        Public Function CloseExpression() As SqlQuery
            Constraints.Last().Closing &= ")"
            Return Me
        End Function

        Public Function OrderAsc(ParamArray columns As Object()) As SqlQuery
            Orders.AddRange(columns.Select(Function(c) ColumnSql(c) & " ASC"))
            Return Me
        End Function

        Public Function OrderDesc(ParamArray columns As Object()) As SqlQuery
            Orders.AddRange(columns.Select(Function(c) ColumnSql(c) & " DESC"))
            Return Me
        End Function

        ''' <summary>One page of the rows (pages count from 1).</summary>
        Public Function Paged(currentPage As Integer, pageSize As Integer) As SqlQuery
            PageIndex = currentPage : Me.PageSize = pageSize
            Return Me
        End Function

        Friend Function Top(count As Integer) As SqlQuery
            TopCount = count
            Return Me
        End Function

        Public ReadOnly Property Provider As DataProvider
            Get
                Return FromTables(0).Provider
            End Get
        End Property

        ' ---- SQL text ----

        Friend Shared Function Flatten(values As Object()) As List(Of Object)
            Dim l As New List(Of Object)
            For Each v In values
                If TypeOf v Is IEnumerable AndAlso Not TypeOf v Is String Then
                    For Each x In CType(v, IEnumerable) : l.Add(x) : Next
                Else
                    l.Add(v)
                End If
            Next
            Return l
        End Function

        ''' <summary>A value as a parameter: Nothing and an unset date (Date.MinValue) are NULL, enums their number.</summary>
        Friend Shared Function DbValue(v As Object) As Object
            If v Is Nothing OrElse (TypeOf v Is Date AndAlso CDate(v) = Date.MinValue) Then Return DBNull.Value
            If TypeOf v Is [Enum] Then Return Convert.ToInt32(v)
            Return v
        End Function

        Friend Shared Function OperatorOf(c As Comparison) As String
            Select Case c
                Case Comparison.NotEquals : Return "<>"
                Case Comparison.Like : Return "LIKE"
                Case Comparison.NotLike : Return "NOT LIKE"
                Case Comparison.GreaterThan : Return ">"
                Case Comparison.GreaterOrEquals : Return ">="
                Case Comparison.LessThan : Return "<"
                Case Comparison.LessOrEquals : Return "<="
                Case Else : Return "="
            End Select
        End Function

        Private Iterator Function AllTables() As IEnumerable(Of TableSchema.Table)
            For Each t In FromTables : Yield t : Next
            For Each j In Joins : Yield j.Item2.Table : Yield j.Item3.Table : Next
        End Function

        ''' <summary>A column as SQL: a TableColumn or a plain name found in the From table or a joined one gets its table.</summary>
        Friend Function ColumnSql(column As Object) As String
            If TypeOf column Is TableSchema.TableColumn Then Return CType(column, TableSchema.TableColumn).QualifiedName
            If TypeOf column Is Aggregate Then Return CType(column, Aggregate).Expression(Me)
            Dim name = CStr(column)
            If name.IndexOfAny({"."c, "["c, "("c, " "c}) >= 0 OrElse name = "*" Then Return name
            Dim t = AllTables().FirstOrDefault(Function(x) x.Columns.Contains(name))
            Return If(t Is Nothing, "[" & name & "]", t.GetColumn(name).QualifiedName)
        End Function

        Private Function TableSql(t As TableSchema.Table) As String
            If FromTables.Count > 0 AndAlso t.ProviderName <> FromTables(0).ProviderName Then
                Return "[" & t.Provider.DatabaseName & "]." & t.QualifiedName
            End If
            Return t.QualifiedName
        End Function

        Private Function SelectList() As String
            If SelectColumns.Count = 0 Then
                Return String.Join(", ", FromTables(0).Columns.Select(Function(c) c.QualifiedName))
            End If
            Return String.Join(", ", SelectColumns.Select(Function(c)
                                                              Dim a = TryCast(c, Aggregate)
                                                              Return If(a Is Nothing, ColumnSql(c), a.Expression(Me) & " AS [" & a.Alias & "]")
                                                          End Function))
        End Function

        Friend Function BuildSql(params As List(Of Object)) As String
            Dim sb As New Text.StringBuilder()
            Dim fromPart = " FROM " & String.Join(", ", FromTables.Select(Function(t) TableSql(t)))
            ' The join brings in the first column's table (the second one's when the first is already there).
            Dim present = FromTables.ToList()
            For Each j In Joins
                Dim t = If(present.Contains(j.Item2.Table) AndAlso Not present.Contains(j.Item3.Table), j.Item3.Table, j.Item2.Table)
                present.Add(t)
                fromPart &= " " & j.Item1 & " " & TableSql(t) & " ON " & j.Item2.QualifiedName & " = " & j.Item3.QualifiedName
            Next
            Select Case Kind
                Case "DELETE" : sb.Append("DELETE " & If(Joins.Count > 0, FromTables(0).QualifiedName, "") & fromPart)
                Case Else
                    sb.Append("SELECT " & SelectList() & fromPart)
            End Select
            For Each c In Constraints
                sb.Append(" " & c.Conjunction & " " & c.ToSql(params) & c.Closing)
            Next
            Dim groups = SelectColumns.OfType(Of Aggregate)().Where(Function(a) a.AggregateType = AggregateFunction.GroupBy).ToList()
            If groups.Count > 0 Then sb.Append(" GROUP BY " & String.Join(", ", groups.Select(Function(a) a.Expression(Me))))
            If Orders.Count > 0 Then sb.Append(" ORDER BY " & String.Join(", ", Orders))
            If PageSize > 0 Then
                sb.Append(" LIMIT " & PageSize & " OFFSET " & (Math.Max(PageIndex, 1) - 1) * PageSize)
            ElseIf TopCount > 0 Then
                sb.Append(" LIMIT " & TopCount)
            End If
            Return sb.ToString()
        End Function

        ''' <summary>The statement's text with its values written in (for callers that extend it and run it themselves).</summary>
        Public Function BuildSqlStatement() As String
            Dim params As New List(Of Object)
            Dim sql = BuildSql(params)
            For i = params.Count - 1 To 0 Step -1
                sql = sql.Replace("@p" & i, Literal(params(i)))
            Next
            Return sql
        End Function

        Private Shared Function Literal(v As Object) As String
            If v Is Nothing OrElse v Is DBNull.Value Then Return "NULL"
            If TypeOf v Is String Then Return "'" & CStr(v).Replace("'", "''") & "'"
            If TypeOf v Is Date Then Return "'" & CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "'"
            If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End Function

        ' ---- execution ----

        Public Function ExecuteDataSet() As DataSet
            Dim params As New List(Of Object)
            Return DataService.GetDataSet(Provider, BuildSql(params), params)
        End Function

        Public Function ExecuteReader() As IDataReader
            Dim params As New List(Of Object)
            Return DataService.GetReader(Provider, BuildSql(params), params)
        End Function

        Private Function ExecuteScalar() As Object
            Dim params As New List(Of Object)
            Return DataService.ExecuteScalar(Provider, BuildSql(params), params)
        End Function

        Public Function ExecuteScalar(Of T)() As T
            Dim v = ExecuteScalar()
            Return If(v Is Nothing OrElse v Is DBNull.Value, Nothing, RecordMapper.ConvertTo(Of T)(v))
        End Function

        ''' <summary>Runs a DELETE/UPDATE (or any statement) and returns the rows affected.</summary>
        Public Function Execute() As Integer
            Dim params As New List(Of Object)
            Return DataService.ExecuteQuery(Provider, BuildSql(params), params)
        End Function

        Public Function ExecuteAsCollection(Of ListType As {IActiveList, New})() As ListType
            Dim l As New ListType()
            l.LoadAndCloseReader(ExecuteReader())
            Return l
        End Function

        Public Function ExecuteSingle(Of T As {New})() As T
            Return ExecuteTypedList(Of T)().FirstOrDefault()
        End Function

        ''' <summary>One T per row, each property filled from the column of its name (a plain type takes the first column).</summary>
        Public Function ExecuteTypedList(Of T As {New})() As List(Of T)
            Return RecordMapper.ToList(Of T)(ExecuteDataSet().Tables(0))
        End Function
    End Class

    Public Class [Select]
        Inherits SqlQuery

        Public Sub New(ParamArray columns As Object())
            SelectColumns.AddRange(Flatten(columns))
        End Sub

    End Class

    Public Class Delete
        Inherits SqlQuery

        Public Sub New()
            Kind = "DELETE"
        End Sub
    End Class

    ''' <summary>The generated DB classes' shared entry points (DB.Select, DB.Delete …).</summary>
    Public Class DBBase

        Public Shared Function [Select](ParamArray columns As Object()) As SqlQuery
            Return New [Select](columns)
        End Function

        Public Shared Function Delete() As SqlQuery
            Return New Delete()
        End Function

    End Class

    ''' <summary>A query of one table with Where(column, value) conditions (SubSonic's older Query form).</summary>
    Public Class ListQuery
        Inherits SqlQuery

        Public Sub New(table As TableSchema.Table)
            FromTables.Add(table)
        End Sub

        Public Overloads Function Where(columnName As String, value As Object) As ListQuery
            Constraints.Add(New Constraint(Me, If(Constraints.Count = 0, "WHERE", "AND"), columnName) With {.Comparison = Comparison.Equals, .Values = New List(Of Object) From {value}})
            Return Me
        End Function
    End Class

    ''' <summary>A SQL text and its provider, run by DataService.GetDataSet.</summary>
    Public Class QueryCommand
        Public Property CommandSql As String
        Public Property ProviderName As String

        Public Sub New(sql As String, providerName As String)
            CommandSql = sql : Me.ProviderName = providerName
        End Sub
    End Class

    ''' <summary>Plain SQL text run on a provider.</summary>
    Public Class InlineQuery
        Private ReadOnly _provider As DataProvider

        Public Sub New(providerName As String)
            _provider = DataService.GetInstance(providerName)
        End Sub

        ''' <summary>
        ''' The SQL runs with no parameter values. SubSonic 2's InlineQuery also has overloads that
        ''' bind given values to the statement's parameters.
        ''' </summary>
        Public Function ExecuteAsCollection(Of ListType As {IActiveList, New})(sql As String) As ListType
            Dim l As New ListType()
            l.LoadAndCloseReader(DataService.GetReader(_provider, sql, New List(Of Object)))
            Return l
        End Function
    End Class

End Namespace
