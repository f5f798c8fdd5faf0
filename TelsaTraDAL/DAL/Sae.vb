' Table Sae of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class Sae
        Inherits ActiveRecord(Of Sae)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Sae), "Sae", "SubSonicProviderTelsaTra", "Pk_Sae")


        Public Class Columns
            Public Const Pk_Sae As String = "Pk_Sae"
            Public Const Descricao As String = "Descricao"
        End Class

        Public Property Pk_Sae As Integer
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

    Public Class SaeCollection
        Inherits ActiveList(Of Sae, SaeCollection)
    End Class

End Namespace
