' Table EscolasPrivadoMISI of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class EscolasPrivadoMISI
        Inherits ActiveRecord(Of EscolasPrivadoMISI)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(EscolasPrivadoMISI), "EscolasPrivadoMISI", "SubSonicProviderTelsaTra", "Pk_EscolasPrivadoMISI")


        Public Class Columns
            Public Const Pk_EscolasPrivadoMISI As String = "Pk_EscolasPrivadoMISI"
            Public Const Codigo As String = "Codigo"
            Public Const Designacao As String = "Designacao"
            Public Const Dre As String = "Dre"
        End Class

        Public Property Pk_EscolasPrivadoMISI As Integer
        Public Property Codigo As String
        Public Property Designacao As String
        Public Property Dre As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class EscolasPrivadoMISICollection
        Inherits ActiveList(Of EscolasPrivadoMISI, EscolasPrivadoMISICollection)
    End Class

End Namespace
