' Table ModuloDisciplina of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class ModuloDisciplina
        Inherits ActiveRecord(Of ModuloDisciplina)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ModuloDisciplina), "ModuloDisciplina", "SubSonicProviderTelsaTra", "Pk_ModuloDisciplina")


        Public Class Columns
            Public Const Pk_ModuloDisciplina As String = "Pk_ModuloDisciplina"
            Public Const Fk_MatrizCurricular As String = "Fk_MatrizCurricular"
            Public Const Fk_ModuloCurricular As String = "Fk_ModuloCurricular"
        End Class

        Public Property Pk_ModuloDisciplina As Integer
        Public Property Fk_MatrizCurricular As Integer
        Public Property Fk_ModuloCurricular As Integer

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class ModuloDisciplinaCollection
        Inherits ActiveList(Of ModuloDisciplina, ModuloDisciplinaCollection)
    End Class

End Namespace
