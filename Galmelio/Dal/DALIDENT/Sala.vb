' The rooms (table Sala of the Recorrente database, which HorariosService also writes as DAL.Sala), an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALIDENT

    Public Class Sala
        Inherits ActiveRecord(Of Sala)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Sala), "Sala", "SubSonicProviderTelsaTra", "Pk_Sala")

        Public Shared ReadOnly Property Pk_SalaColumn As TableSchema.TableColumn = Col("Pk_Sala")

        Public Class Columns
            Public Const Pk_Sala As String = "Pk_Sala"
            Public Const Abreviatura As String = "Abreviatura"
            Public Const SalaX As String = "Sala"
        End Class

        Public Property Pk_Sala As Integer
        Public Property Abreviatura As String
        Public Property SalaX As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class SalaCollection
        Inherits ActiveList(Of Sala, SalaCollection)
    End Class

End Namespace
