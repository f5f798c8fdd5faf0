' Table Dre of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class Dre
        Inherits ActiveRecord(Of Dre)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Dre), "Dre", "SubSonicProviderTelsaTra", "Pk_Dre")


        Public Class Columns
            Public Const Pk_Dre As String = "Pk_Dre"
            Public Const Descricao As String = "Descricao"
        End Class

        Public Property Pk_Dre As Integer
        Public Property Descricao As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class DreCollection
        Inherits ActiveList(Of Dre, DreCollection)
    End Class

End Namespace
