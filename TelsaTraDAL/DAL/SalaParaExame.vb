' Table SalaParaExame of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class SalaParaExame
        Inherits ActiveRecord(Of SalaParaExame)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(SalaParaExame), "SalaParaExame", "SubSonicProviderTelsaTra", "Pk_SalaParaExame")


        Public Class Columns
            Public Const Pk_SalaParaExame As String = "Pk_SalaParaExame"
            Public Const Designacao As String = "Designacao"
            Public Const Disponivel As String = "Disponivel"
            Public Const Lutacao As String = "Lutacao"
        End Class

        Public Property Pk_SalaParaExame As Integer
        Public Property Designacao As String
        Public Property Disponivel As Boolean
        Public Property Lutacao As Integer

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class SalaParaExameCollection
        Inherits ActiveList(Of SalaParaExame, SalaParaExameCollection)
    End Class

End Namespace
