Imports GalmelioMais.Core
Imports GalmelioMais.Core.Shared
Imports GalmelioMais.Core.Extensions.Data
Imports ServiceStack.Text
Imports GalmelioMais.Core.Extensions

Public Class NewModelPersistence
  Private Const OldDataStoreName As String = "_ModelPressistence"
  Private Const DataStoreName As String = "_NewModelPersistence"
  Private Const PkField As String = "Pk_NewModelPersistence"
  Private Const updateQuery As String = "update {0} set Model = '{1}', ModifiedOn = getdate() where {2} = '{3}'"
  ''' <summary>
  ''' The values are positional, so they rely on the column order Pk, Model, CreatedOn, ModifiedOn.
  ''' </summary>
  Private Const insertQuery As String = "insert into {0} values('{1}', '{2}', getdate(), getdate())"
  Private Const existsQuery As String = "select 1 from {0} where {1} = '{2}'"
  Private Const tooOldQuery As String = "select 1 from {0} where {1} = '{2}' and ModifiedOn > '{3}'"
  Private Const loadQuery As String = "select Model from {0} where {1} = '{2}'"

  Private Shared DataStoreCreated As Boolean = False

  Private Shared Sub CreateDataStore()

    ' The connection string is checked before the flag, so this part runs on every call.
    If SQL.GetConnectionString(BdItem.Recorrente) = "" Then
      SQL.SetConnectionString(BdItem.Recorrente, TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Ident)
    End If

    ' Table creation and the migration below run once per process, because the flag is shared.
    If DataStoreCreated Then Exit Sub

    ' The table is created only when it is missing. Keys are limited to 100 characters by the
    ' primary key column.
    SQL.X(BdItem.Recorrente, ("if not exists (select table_name from information_schema.tables where table_name = '{0}')" _
                            & "create table dbo.{0} (Pk_NewModelPersistence varchar(100) primary key, Model text, CreatedOn datetime, ModifiedOn datetime)") _
                            .FormatWith(DataStoreName))

    ' Old rows are copied only while the new table is empty, so data saved here is never
    ' overwritten by the old table.
    Dim nCount As Integer = SQL.Q(BdItem.Recorrente, "select count(*) from _NewModelPersistence").FirstCell(Of Integer)

    If nCount = 0 Then
      SQL.X(BdItem.Recorrente, ("if exists (select table_name from information_schema.tables where table_name = '{0}')" _
                             & "insert into {1} (Pk_NewModelPersistence, Model, CreatedOn, ModifiedOn) " _
                             & "select Pk_ModelPressistence, Model, getdate(), getdate() from {0}") _
                             .FormatWith(OldDataStoreName, DataStoreName))
    End If

    ' The flag is set last, so if any step above throws, the next call tries again.
    DataStoreCreated = True
  End Sub

  ''' <summary>
  ''' Replacement for Pressistence class method SerializeModel
  ''' </summary>
  ''' <typeparam name="T"> type of m </typeparam>
  ''' <param name="m"> object to be serialized </param>
  ''' <param name="key"> identifier of the object </param>
  Public Shared Sub SerializeModel(Of T)(ByVal m As T, ByVal key As String)
    CreateDataStore()
    Dim value As String = m.ToJson
    Save(key, value)
  End Sub

  ''' <summary>
  ''' Replacement for Pressistence class method DeSerializeModel
  ''' </summary>
  ''' <typeparam name="T"> type of the stored object </typeparam>
  ''' <param name="key"> identifier of the object </param>
  Public Shared Function DeSerializeModel(Of T)(ByVal key As String) As T
    CreateDataStore()
    ' A key that has never been saved gives Nothing, the default value of T.
    If Not Exists(key) Then Return Nothing
    Return Load(key).FromJson(Of T)()
  End Function

  ''' <summary>
  ''' Replacement for Pressistence class method DeSerializeModel
  ''' </summary>
  ''' <typeparam name="T"> type of the stored object </typeparam>
  ''' <param name="key"> identifier of the object </param>
  ''' <param name="fresherThan"> validity, the stored objects that are not freshier than this propery are ignored </param>
  Public Shared Function DeSerializeModel(Of T)(ByVal key As String, ByVal fresherThan As Date) As T
    CreateDataStore()
    ' Gives Nothing when the row is missing or its ModifiedOn is not later than fresherThan.
    If Not IsFresherThan(key, fresherThan) Then Return Nothing
    Return Load(key).FromJson(Of T)()
  End Function

  Private Shared Sub Save(ByVal key As String, ByVal value As String)
    CreateDataStore()
    ' Acts as an upsert: an existing key is updated, otherwise a new row is inserted.
    If Exists(key) Then
      Update(key, value)
    Else
      Insert(key, value)
    End If
  End Sub

  Private Shared Sub Update(ByVal key As String, ByVal value As String)
    SQL.X(BdItem.Recorrente, updateQuery.FormatWith(DataStoreName, value.EscapeToSql(), PkField, key.EscapeToSql()))
  End Sub

  Private Shared Sub Insert(ByVal key As String, ByVal value As String)
    SQL.X(BdItem.Recorrente, insertQuery.FormatWith(DataStoreName, key.EscapeToSql(), value.EscapeToSql()))
  End Sub

  Private Shared Function Exists(ByVal key As String) As Boolean
    Return SQL.Q(BdItem.Recorrente, existsQuery.FormatWith(DataStoreName, PkField, key.EscapeToSql())).FirstCell(Of Integer)() > 0
  End Function

  Private Shared Function IsFresherThan(ByVal key As String, ByVal validity As Date) As Boolean
    Return SQL.Q(BdItem.Recorrente, tooOldQuery.FormatWith(DataStoreName, PkField, key.EscapeToSql(), validity.ToString("yyyy-MM-dd'T'HH:mm:ss.fff", System.Globalization.CultureInfo.InvariantCulture))).FirstCell(Of Integer) > 0
  End Function

  Private Shared Function Load(ByVal key As String) As String
    ' Gives "" when no row is found.
    Return SQL.Q(BdItem.Recorrente, loadQuery.FormatWith(DataStoreName, PkField, key.EscapeToSql())).FirstCell(Of String)("")
  End Function

End Class
