' Table OrgaoGestao of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class OrgaoGestao
        Inherits ActiveRecord(Of OrgaoGestao)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(OrgaoGestao), "OrgaoGestao", "SubSonicProviderTelsaTra", "Pk_OrgaoGestao")


        Public Class Columns
            Public Const Pk_OrgaoGestao As String = "Pk_OrgaoGestao"
            Public Const Descricao As String = "Descricao"
        End Class

        Public Property Pk_OrgaoGestao As Integer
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

    Public Class OrgaoGestaoCollection
        Inherits ActiveList(Of OrgaoGestao, OrgaoGestaoCollection)
    End Class

End Namespace
