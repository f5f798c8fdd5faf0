' Stand-in for SubSonic 2: ActiveRecord (one row of a table: load by key or by column, Save = insert or
' update, Delete) and ActiveList (a record collection loaded with Where/OrderBy), over the SqlQuery builder.
Imports System.Globalization
Imports System.Reflection

Namespace SubSonic

    ''' <summary>Copies row values into objects' properties by column name.</summary>
    Public NotInheritable Class RecordMapper
        Public Shared Function ConvertTo(Of T)(value As Object) As T
            Return CType(ConvertValue(value, GetType(T)), T)
        End Function

        Public Shared Function ConvertValue(value As Object, target As Type) As Object
            Dim u = If(Nullable.GetUnderlyingType(target), target)
            If value Is Nothing OrElse value Is DBNull.Value Then
                Return If(u IsNot target OrElse Not target.IsValueType, Nothing, Activator.CreateInstance(target))
            End If
            If u.IsInstanceOfType(value) Then Return value
            If u.IsEnum Then Return [Enum].ToObject(u, Convert.ToInt32(value))
            If u Is GetType(Boolean) AndAlso Not TypeOf value Is String Then Return Convert.ToDecimal(value) <> 0
            If u Is GetType(Guid) Then Return New Guid(value.ToString())
            Return Convert.ChangeType(value, u, CultureInfo.InvariantCulture)
        End Function

        Public Shared Sub Fill(item As Object, names As IList(Of String), values As IList(Of Object))
            Dim t = item.GetType()
            For i = 0 To names.Count - 1
                Const flags = BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
                Dim p = If(t.GetProperty(names(i), flags), t.GetProperty(names(i) & "X", flags))
                If p IsNot Nothing AndAlso p.CanWrite AndAlso p.GetIndexParameters().Length = 0 Then p.SetValue(item, ConvertValue(values(i), p.PropertyType))
            Next
        End Sub

        Public Shared Function ToList(Of T As {New})(table As DataTable) As List(Of T)
            Dim l As New List(Of T)
            Dim plain = GetType(T).IsPrimitive OrElse GetType(T) Is GetType(String) OrElse GetType(T) Is GetType(Decimal) OrElse GetType(T) Is GetType(Date)
            Dim names = table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToList()
            For Each r As DataRow In table.Rows
                If plain Then
                    l.Add(ConvertTo(Of T)(r(0)))
                Else
                    Dim item As New T()
                    Fill(item, names, r.ItemArray)
                    If TypeOf item Is IActiveRecord Then CType(item, IActiveRecord).MarkOld()
                    l.Add(item)
                End If
            Next
            Return l
        End Function
    End Class

    Public Interface IActiveRecord
        Sub MarkOld()
        Sub Load(rd As IDataReader)
    End Interface

    Public Interface IActiveList
        Sub LoadAndCloseReader(rd As IDataReader)
    End Interface

    ''' <summary>A row of table T (its columns are T's properties, declared by the generated class with its Schema).</summary>
    <Serializable>
    Public MustInherit Class ActiveRecord(Of T As {ActiveRecord(Of T), New})
        Implements IActiveRecord

        Public Property IsNew As Boolean = True
        Private _loaded As Boolean
        ' Columns that may hold NULL (those with an XHasValue property) and are NULL now.
        Private ReadOnly _nulls As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Private _nullsSet As Boolean

        Private ReadOnly Property Nulls As HashSet(Of String)
            Get
                If Not _nullsSet Then
                    _nullsSet = True
                    For Each p In GetType(T).GetProperties()
                        If p.Name.EndsWith("HasValue") Then _nulls.Add(p.Name.Substring(0, p.Name.Length - 8))
                    Next
                End If
                Return _nulls
            End Get
        End Property

        ''' <summary>Whether a nullable column holds a value (set when the row is read, or when a value is given).</summary>
        Protected Function HasValue(columnName As String) As Boolean
            Return Not Nulls.Contains(columnName) OrElse Not IsDefaultValue(columnName)
        End Function

        Protected Sub SetHasValue(columnName As String, value As Boolean)
            If value Then
                Nulls.Remove(columnName)
            Else
                Nulls.Add(columnName)
                Dim p = GetType(T).GetProperty(columnName)
                p.SetValue(Me, RecordMapper.ConvertValue(Nothing, p.PropertyType))
            End If
        End Sub

        Private Function IsDefaultValue(columnName As String) As Boolean
            Dim p = GetType(T).GetProperty(columnName)
            Return Equals(p.GetValue(Me), RecordMapper.ConvertValue(Nothing, p.PropertyType))
        End Function

        Public Shared ReadOnly Property Schema As TableSchema.Table
            Get
                Return SubSonic.TableSchema.Table.ForType(GetType(T))
            End Get
        End Property

        Protected Shared Function Col(name As String) As TableSchema.TableColumn
            Return Schema.GetColumn(name)
        End Function

        ''' <summary>A new record: its columns start with the schema's default values.</summary>
        Protected Sub New()
            SetDefaults()
        End Sub

        ''' <summary>Loads the row of that key (left new, with the default values, when there is none).</summary>
        Protected Sub New(keyID As Object)
            SetDefaults()
            LoadByParam(Schema.PrimaryKey.ColumnName, keyID)
        End Sub

        ''' <summary>Loads the first row whose column has that value.</summary>
        Protected Sub New(columnName As String, columnValue As Object)
            SetDefaults()
            LoadByParam(columnName, columnValue)
        End Sub

        Private Sub SetDefaults()
            For Each d In Schema.DefaultValues
                If Schema.Columns.Contains(d.Key) Then SetColumnValue(d.Key, d.Value)
            Next
        End Sub

        Private Sub LoadByParam(columnName As String, value As Object)
            Using rd = New [Select]().From(Schema).Where(columnName).IsEqualTo(value).Top(1).ExecuteReader()
                If rd.Read() Then Load(rd)
            End Using
        End Sub

        Public Sub Load(rd As IDataReader) Implements IActiveRecord.Load
            Dim names = Enumerable.Range(0, rd.FieldCount).Select(Function(i) rd.GetName(i)).ToList()
            Dim values(rd.FieldCount - 1) As Object
            rd.GetValues(values)
            RecordMapper.Fill(Me, names, values)
            For i = 0 To names.Count - 1
                If Nulls.Contains(names(i)) AndAlso Not values(i) Is DBNull.Value Then Nulls.Remove(names(i))
            Next
            MarkOld()
        End Sub

        Public Sub MarkOld() Implements IActiveRecord.MarkOld
            IsNew = False : _loaded = True
        End Sub

        Public Function IsLoaded() As Boolean
            Return _loaded
        End Function

        Private Sub SetColumnValue(columnName As String, value As Object)
            Dim p = GetType(T).GetProperty(Schema.GetColumn(columnName).PropertyName)
            p.SetValue(Me, RecordMapper.ConvertValue(value, p.PropertyType))
        End Sub

        Private Function GetPrimaryKeyValue() As Object
            Return GetType(T).GetProperty(Schema.PrimaryKey.PropertyName).GetValue(Me)
        End Function

        Private Sub SetIfPresent(name As String, value As Object)
            If Schema.Columns.Contains(name) Then SetColumnValue(name, value)
        End Sub

        ''' <summary>Inserts a new row (the key it gets is set back) or updates the row of this key.</summary>
        Public Overridable Sub Save(Optional userName As String = Nothing)
            Dim s = Schema, pk = s.PrimaryKey
            Dim now = Date.Now
            SetIfPresent("ModifiedOn", now)
            If userName IsNot Nothing Then SetIfPresent("ModifiedBy", userName)
            If IsNew Then
                SetIfPresent("CreatedOn", now)
                If userName IsNot Nothing Then SetIfPresent("CreatedBy", userName)
            End If
            ' Every column except the key of an existing row is written, whether it changed or
            ' not. SubSonic 2 tracks dirty columns and writes only those in an update.
            Dim cols = s.Columns.Where(Function(c) Not (IsNew AndAlso c.AutoIncrement AndAlso Convert.ToInt64(If(GetPrimaryKeyValue(), 0)) = 0) AndAlso Not (Not IsNew AndAlso c.IsPrimaryKey)).ToList()
            Dim params = cols.Select(Function(c) If(HasValue(c.ColumnName), SqlQuery.DbValue(GetType(T).GetProperty(c.PropertyName).GetValue(Me)), DBNull.Value)).ToList()
            Dim sql As String
            If IsNew Then
                sql = "INSERT INTO " & s.QualifiedName & " (" & String.Join(", ", cols.Select(Function(c) "[" & c.ColumnName & "]")) &
                      ") VALUES (" & String.Join(", ", cols.Select(Function(c, i) "@p" & i)) & ")"
            Else
                sql = "UPDATE " & s.QualifiedName & " SET " & String.Join(", ", cols.Select(Function(c, i) "[" & c.ColumnName & "] = @p" & i)) &
                      " WHERE [" & pk.ColumnName & "] = @p" & cols.Count
                params.Add(GetPrimaryKeyValue())
            End If
            Using cn = s.Provider.CreateConnection(), cmd = DataService.CreateCommand(cn, sql, params)
                cmd.ExecuteNonQuery()
                If IsNew AndAlso pk IsNot Nothing AndAlso pk.AutoIncrement AndAlso Not cols.Contains(pk) Then SetColumnValue(pk.ColumnName, cmd.LastInsertedId)
            End Using
            MarkOld()
        End Sub

        Public Shared Function Delete(keyID As Object) As Integer
            Return Delete(Schema.PrimaryKey.ColumnName, keyID)
        End Function

        Public Shared Function Delete(columnName As String, value As Object) As Integer
            ' This is always a physical DELETE here. SubSonic 2's Delete instead marks the row in
            ' a Deleted or IsDeleted column when the table has one, and its Destroy removes the
            ' row.
            Return New Delete().From(Schema).Where(columnName).IsEqualTo(value).Execute()
        End Function

        ''' <summary>The table's query (Query.Where(column, value) … ExecuteAsCollection).</summary>
        Public Shared Function Query() As ListQuery
            Return New ListQuery(Schema)
        End Function

        ''' <summary>Every row of the table.</summary>
        Public Shared Function All() As List(Of T)
            Return New [Select]().From(Schema).ExecuteTypedList(Of T)()
        End Function

        ''' <summary>The value of the record's descriptor column: its first text column that is not the key (else its
        ''' first other column).</summary>
        Public Overrides Function ToString() As String
            Dim c = If(Schema.Columns.FirstOrDefault(Function(x) x.SystemType Is GetType(String) AndAlso Not x.IsPrimaryKey),
                       Schema.Columns.FirstOrDefault(Function(x) Not x.IsPrimaryKey))
            If c Is Nothing Then Return MyBase.ToString()
            Return Convert.ToString(GetType(T).GetProperty(c.PropertyName).GetValue(Me))
        End Function

        ''' <summary>The record's columns as an XML element (the class name, one child per column).</summary>
        Public Function ToXML() As String
            Return New XElement(GetType(T).Name, Schema.Columns.Select(Function(c) New XElement(c.ColumnName, GetType(T).GetProperty(c.PropertyName).GetValue(Me)))).ToString()
        End Function

    End Class

    ''' <summary>A list of records loaded with the conditions and order given before Load.</summary>
    <Serializable>
    Public Class ActiveList(Of ItemType As {ActiveRecord(Of ItemType), New}, ListType As {ActiveList(Of ItemType, ListType), New})
        Inherits List(Of ItemType)
        Implements IActiveList

        Private ReadOnly _query As SqlQuery = New [Select]().From(ActiveRecord(Of ItemType).Schema)
        Private _hasWhere As Boolean

        Private Function Cond(columnName As String) As Constraint
            Dim c = If(_hasWhere, _query.And(columnName), _query.Where(columnName))
            _hasWhere = True
            Return c
        End Function

        Public Function Where(columnName As String, value As Object) As ListType
            Cond(columnName).IsEqualTo(value)
            Return CType(Me, ListType)
        End Function

        Public Function Where(columnName As String, comparison As Comparison, value As Object) As ListType
            Dim c = Cond(columnName)
            Select Case comparison
                Case Comparison.In : c.In(value)
                Case Comparison.NotIn : c.NotIn(value)
                Case Comparison.Is : c.IsNull()
                Case Else : c.Values.Add(value) : c.Comparison = comparison : _query.Constraints.Add(c)
            End Select
            Return CType(Me, ListType)
        End Function

        Public Function OrderByDesc(columnName As String) As ListType
            _query.OrderDesc(columnName)
            Return CType(Me, ListType)
        End Function

        Public Function Load() As ListType
            LoadAndCloseReader(_query.ExecuteReader())
            Return CType(Me, ListType)
        End Function

        Public Sub LoadAndCloseReader(rd As IDataReader) Implements IActiveList.LoadAndCloseReader
            Using rd
                While rd.Read()
                    Dim x As New ItemType()
                    x.Load(rd)
                    Add(x)
                End While
            End Using
        End Sub

        Public Function GetList() As List(Of ItemType)
            Return New List(Of ItemType)(Me)
        End Function

        Public Sub BatchSave(Optional userName As String = Nothing)
            ' Each record is saved on its own connection, one after another, with no transaction.
            ' SubSonic 2's BatchSave gathers the save commands and runs them in one transaction.
            For Each x In Me : x.Save(userName) : Next
        End Sub

    End Class

End Namespace
