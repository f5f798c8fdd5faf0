' Table C_ModuloCurricular of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class ModuloCurricular
        Inherits ActiveRecord(Of ModuloCurricular)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ModuloCurricular), "C_ModuloCurricular", "SubSonicProviderTelsaTra", "Pk_ModuloCurricular")


        Public Class Columns
            Public Const Pk_ModuloCurricular As String = "Pk_ModuloCurricular"
            Public Const Codigo As String = "Codigo"
            Public Const Designacao As String = "Designacao"
            Public Const Numero As String = "Numero"
        End Class

        Public Property Pk_ModuloCurricular As Integer
        Public Property Codigo As String
        Public Property Designacao As String
        Public Property Numero As Integer

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class ModuloCurricularCollection
        Inherits ActiveList(Of ModuloCurricular, ModuloCurricularCollection)
    End Class

End Namespace
