' Table Log of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class Log
        Inherits ActiveRecord(Of Log)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Log), "Log", "SubSonicProviderTelsaTra", "Pk_Log")


        Public Class Columns
            Public Const Pk_Log As String = "Pk_Log"
            Public Const Assuntos As String = "Assuntos"
            Public Const CreatedBy As String = "CreatedBy"
            Public Const Data As String = "Data"
            Public Const Descricao As String = "Descricao"
            Public Const ProgressKey As String = "ProgressKey"
        End Class

        Public Property Pk_Log As Integer
        Public Property Assuntos As String
        Public Property CreatedBy As String
        Public Property Data As Date
        Public Property Descricao As String
        Public Property ProgressKey As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class LogCollection
        Inherits ActiveList(Of Log, LogCollection)
    End Class

End Namespace
