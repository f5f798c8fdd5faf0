' Table Cae of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class Cae
        Inherits ActiveRecord(Of Cae)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Cae), "Cae", "SubSonicProviderTelsaTra", "Pk_Cae")


        Public Class Columns
            Public Const Pk_Cae As String = "Pk_Cae"
            Public Const Descricao As String = "Descricao"
            Public Const Fk_Dre As String = "Fk_Dre"
        End Class

        Public Property Pk_Cae As Integer
        Public Property Descricao As String
        Public Property Fk_Dre As Integer

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class CaeCollection
        Inherits ActiveList(Of Cae, CaeCollection)
    End Class

End Namespace
