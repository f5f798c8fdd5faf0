' Table EscolasMISI of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class EscolasMISI
        Inherits ActiveRecord(Of EscolasMISI)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(EscolasMISI), "EscolasMISI", "SubSonicProviderTelsaTra", "Pk_EscolaMISI")


        Public Class Columns
            Public Const Pk_EscolaMISI As String = "Pk_EscolaMISI"
            Public Const Cod_Escola As String = "Cod_Escola"
            Public Const Nome As String = "Nome"
        End Class

        Public Property Pk_EscolaMISI As Integer
        Public Property Cod_Escola As String
        Public Property Nome As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class EscolasMISICollection
        Inherits ActiveList(Of EscolasMISI, EscolasMISICollection)
    End Class

End Namespace
