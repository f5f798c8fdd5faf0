' Table TipoFalta of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class TipoFaltum
        Inherits ActiveRecord(Of TipoFaltum)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(TipoFaltum), "TipoFalta", "SubSonicProviderTelsaTra", "Pk_TipoFalta")

        Public Shared ReadOnly Property Pk_TipoFaltaColumn As TableSchema.TableColumn = Col("Pk_TipoFalta")

        Public Class Columns
            Public Const Pk_TipoFalta As String = "Pk_TipoFalta"
            Public Const Letra As String = "Letra"
            Public Const TipoFalta As String = "TipoFalta"
        End Class

        Public Property Pk_TipoFalta As Integer
        Public Property Letra As String
        Public Property TipoFalta As Integer

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class TipoFaltumCollection
        Inherits ActiveList(Of TipoFaltum, TipoFaltumCollection)
    End Class

End Namespace
