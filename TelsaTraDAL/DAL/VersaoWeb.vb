' Table VersaoWeb of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class VersaoWeb
        Inherits ActiveRecord(Of VersaoWeb)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(VersaoWeb), "VersaoWeb", "SubSonicProviderTelsaTra", "Pk_VersaoWeb")


        Public Class Columns
            Public Const Pk_VersaoWeb As String = "Pk_VersaoWeb"
            Public Const DataActualizacao As String = "DataActualizacao"
            Public Const Fk_Escola As String = "Fk_Escola"
            Public Const Versao As String = "Versao"
        End Class

        Public Property Pk_VersaoWeb As Integer
        Public Property DataActualizacao As Date
        Public Property Fk_Escola As Integer
        Public Property Versao As Integer

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class VersaoWebCollection
        Inherits ActiveList(Of VersaoWeb, VersaoWebCollection)
    End Class

End Namespace
