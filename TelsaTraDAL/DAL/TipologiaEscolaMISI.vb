' Table TipologiaEscolaMISI of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class TipologiaEscolaMISI
        Inherits ActiveRecord(Of TipologiaEscolaMISI)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(TipologiaEscolaMISI), "TipologiaEscolaMISI", "SubSonicProviderTelsaTra", "Pk_TipologiaEscolaMISI")


        Public Class Columns
            Public Const Pk_TipologiaEscolaMISI As String = "Pk_TipologiaEscolaMISI"
            Public Const CodigoMISI As String = "CodigoMISI"
            Public Const Designacao As String = "Designacao"
        End Class

        Public Property Pk_TipologiaEscolaMISI As Integer
        Public Property CodigoMISI As String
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

    Public Class TipologiaEscolaMISICollection
        Inherits ActiveList(Of TipologiaEscolaMISI, TipologiaEscolaMISICollection)
    End Class

End Namespace
