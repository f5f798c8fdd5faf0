' Table D_NomeAnoEscolar of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class NomeAnoEscolar
        Inherits ActiveRecord(Of NomeAnoEscolar)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(NomeAnoEscolar), "D_NomeAnoEscolar", "SubSonicProviderTelsaTra", "Pk_NomeAnoEscolar")

        Public Shared ReadOnly Property Pk_NomeAnoEscolarColumn As TableSchema.TableColumn = Col("Pk_NomeAnoEscolar")
        Public Shared ReadOnly Property DesignacaoColumn As TableSchema.TableColumn = Col("Designacao")

        Public Class Columns
            Public Const Pk_NomeAnoEscolar As String = "Pk_NomeAnoEscolar"
            Public Const Designacao As String = "Designacao"
        End Class

        Public Property Pk_NomeAnoEscolar As Integer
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

    Public Class NomeAnoEscolarCollection
        Inherits ActiveList(Of NomeAnoEscolar, NomeAnoEscolarCollection)
    End Class

End Namespace
