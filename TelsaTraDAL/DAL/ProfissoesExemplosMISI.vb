' Table ProfissoesExemplosMISI of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class ProfissoesExemplosMISI
        Inherits ActiveRecord(Of ProfissoesExemplosMISI)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ProfissoesExemplosMISI), "ProfissoesExemplosMISI", "SubSonicProviderTelsaTra", "Pk_ProfissoesExemplosMISI")


        Public Class Columns
            Public Const Pk_ProfissoesExemplosMISI As String = "Pk_ProfissoesExemplosMISI"
        End Class

        Public Property Pk_ProfissoesExemplosMISI As Integer

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class ProfissoesExemplosMISICollection
        Inherits ActiveList(Of ProfissoesExemplosMISI, ProfissoesExemplosMISICollection)
    End Class

End Namespace
