' Table MotivoDisciplinar of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class MotivoDisciplinar
        Inherits ActiveRecord(Of MotivoDisciplinar)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(MotivoDisciplinar), "MotivoDisciplinar", "SubSonicProviderTelsaTra", "Pk_MotivoDisciplinar")


        Public Class Columns
            Public Const Pk_MotivoDisciplinar As String = "Pk_MotivoDisciplinar"
            Public Const Codigo As String = "Codigo"
            Public Const Descricao As String = "Descricao"
            Public Const Fk_Escola As String = "Fk_Escola"
        End Class

        Public Property Pk_MotivoDisciplinar As Integer
        Public Property Codigo As String
        Public Property Descricao As String
        Public Property Fk_Escola As Integer

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class MotivoDisciplinarCollection
        Inherits ActiveList(Of MotivoDisciplinar, MotivoDisciplinarCollection)
    End Class

End Namespace
