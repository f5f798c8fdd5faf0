' Table SalaNoExame of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class SalaNoExame
        Inherits ActiveRecord(Of SalaNoExame)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(SalaNoExame), "SalaNoExame", "SubSonicProviderTelsaTra", "Pk_SalaNoExame")


        Public Class Columns
            Public Const Pk_SalaNoExame As String = "Pk_SalaNoExame"
            Public Const Fk_ExameRecuperacao As String = "Fk_ExameRecuperacao"
            Public Const Fk_SalaParaExame As String = "Fk_SalaParaExame"
            Public Const Lutacao As String = "Lutacao"
            Public Const Ordem As String = "Ordem"
        End Class

        Public Property Pk_SalaNoExame As Integer
        Public Property Fk_ExameRecuperacao As Integer
        Public Property Fk_SalaParaExame As Integer
        Public Property Lutacao As Integer
        Public Property Ordem As Integer

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class SalaNoExameCollection
        Inherits ActiveList(Of SalaNoExame, SalaNoExameCollection)
    End Class

End Namespace
