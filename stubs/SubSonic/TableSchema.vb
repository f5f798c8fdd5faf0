' Stand-in for SubSonic 2: TableSchema (a table's name, provider and columns). The columns of an
' ActiveRecord class are its public read/write properties, in declaration order.
Imports System.Reflection

Namespace SubSonic

    ''' <summary>
    ''' Builds a table's schema by reflection over a record class's public read/write properties,
    ''' and keeps one schema per class in a shared dictionary under a lock. ForType runs the record
    ''' class's constructor, so that any call to Of made there has stored the schema, then reads it
    ''' from that dictionary. DefaultValues queries information_schema on first use and caches the
    ''' result.
    ''' </summary>
    Public NotInheritable Class TableSchema

        Public Class Table
            Private Shared ReadOnly _byType As New Dictionary(Of Type, Table)

            Public Property Name As String
            Public Property TableName As String
            Public Property ProviderName As String
            Public Property Columns As New TableColumnCollection()
            Public Property RecordType As Type

            Public ReadOnly Property Provider As DataProvider
                Get
                    Return DataService.GetInstance(ProviderName)
                End Get
            End Property

            Public ReadOnly Property PrimaryKey As TableColumn
                Get
                    Return Columns.FirstOrDefault(Function(c) c.IsPrimaryKey)
                End Get
            End Property

            Public ReadOnly Property QualifiedName As String
                Get
                    Return "[" & TableName & "]"
                End Get
            End Property

            ''' <summary>The schema of an ActiveRecord class: one column per public property (the key column named).</summary>
            Public Shared Function [Of](recordType As Type, tableName As String, providerName As String, primaryKey As String) As Table
                Dim t As New Table With {.Name = tableName, .TableName = tableName, .ProviderName = providerName, .RecordType = recordType}
                For Each p In recordType.GetProperties(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
                    If p.CanRead AndAlso p.CanWrite AndAlso p.GetIndexParameters().Length = 0 AndAlso Not p.Name.EndsWith("HasValue") Then
                        Dim dt = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
                        ' A column named as its class or as a keyword has an X added to its property name.
                        Dim colName = If(p.Name = recordType.Name & "X" OrElse p.Name = "GlobalX", p.Name.Substring(0, p.Name.Length - 1), p.Name)
                        t.Columns.Add(New TableColumn With {.Table = t, .ColumnName = colName, .PropertyName = p.Name, .SystemType = dt,
                                      .IsPrimaryKey = String.Equals(p.Name, primaryKey, StringComparison.OrdinalIgnoreCase),
                                      .AutoIncrement = .IsPrimaryKey AndAlso dt Is GetType(Integer)})
                    End If
                Next
                SyncLock _byType
                    _byType(recordType) = t
                End SyncLock
                Return t
            End Function

            Public Shared Function ForType(recordType As Type) As Table
                ' The class constructor declares the schema (Of); it runs outside the lock, or two threads that load
                ' records at once can each wait for the other.
                Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(recordType.TypeHandle)
                SyncLock _byType
                    ' A class whose constructor never calls Of raises KeyNotFoundException here.
                    Return _byType(recordType)
                End SyncLock
            End Function

            Public Function GetColumn(columnName As String) As TableColumn
                Return Columns.GetColumn(columnName)
            End Function

            Private _defaults As Dictionary(Of String, Object)

            ''' <summary>The columns' default values in the database's schema (literal ones; NULL and expressions left out), read once.</summary>
            Public ReadOnly Property DefaultValues As Dictionary(Of String, Object)
                Get
                    If _defaults Is Nothing Then
                        Dim d As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                        Dim sql = "SELECT COLUMN_NAME, COLUMN_DEFAULT FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = @p0 AND TABLE_NAME = @p1 AND COLUMN_DEFAULT IS NOT NULL"
                        Using rd = DataService.GetReader(Provider, sql, New List(Of Object) From {Provider.DatabaseName, TableName})
                            While rd.Read()
                                Dim v = rd.GetString(1), n As Decimal
                                ' Only quoted strings and numbers parsed with the invariant
                                ' culture are kept; a default such as a function call is left out.
                                If v.Length >= 2 AndAlso v.StartsWith("'") AndAlso v.EndsWith("'") Then
                                    d(rd.GetString(0)) = v.Substring(1, v.Length - 2).Replace("''", "'")
                                ElseIf Decimal.TryParse(v, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, n) Then
                                    d(rd.GetString(0)) = n
                                End If
                            End While
                        End Using
                        _defaults = d
                    End If
                    Return _defaults
                End Get
            End Property
        End Class

        Public Class TableColumn
            Public Property Table As Table
            Public Property ColumnName As String
            Public Property PropertyName As String
            Public Property SystemType As Type
            Public Property IsPrimaryKey As Boolean
            Public Property AutoIncrement As Boolean

            ''' <summary>[Table].[Column]: a caller may put a database name in front.</summary>
            Public ReadOnly Property QualifiedName As String
                Get
                    Return Table.QualifiedName & ".[" & ColumnName & "]"
                End Get
            End Property

            Public Overrides Function ToString() As String
                Return ColumnName
            End Function
        End Class

        Public Class TableColumnCollection
            Inherits List(Of TableColumn)

            Public Function GetColumn(columnName As String) As TableColumn
                Return Me.FirstOrDefault(Function(c) String.Equals(c.ColumnName, columnName, StringComparison.OrdinalIgnoreCase) OrElse
                                             String.Equals(c.PropertyName, columnName, StringComparison.OrdinalIgnoreCase))
            End Function

            Public Function Contains(columnName As String) As Boolean
                Return GetColumn(columnName) IsNot Nothing
            End Function
        End Class
    End Class

End Namespace
