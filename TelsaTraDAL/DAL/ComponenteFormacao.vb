' Table ComponenteFormacao of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class ComponenteFormacao
        Inherits ActiveRecord(Of ComponenteFormacao)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ComponenteFormacao), "ComponenteFormacao", "SubSonicProviderTelsaTra", "Pk_ComponenteFormacao")


        Public Class Columns
            Public Const Pk_ComponenteFormacao As String = "Pk_ComponenteFormacao"
            Public Const Designacao As String = "Designacao"
        End Class

        Public Property Pk_ComponenteFormacao As Integer
        Public Property Designacao As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class ComponenteFormacaoCollection
        Inherits ActiveList(Of ComponenteFormacao, ComponenteFormacaoCollection)
    End Class

End Namespace
