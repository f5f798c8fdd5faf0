' Table TipoContratoMEMISI of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class TipoContratoMEMISI
        Inherits ActiveRecord(Of TipoContratoMEMISI)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(TipoContratoMEMISI), "TipoContratoMEMISI", "SubSonicProviderTelsaTra", "Pk_TipoContratoMEMISI")


        Public Class Columns
            Public Const Pk_TipoContratoMEMISI As String = "Pk_TipoContratoMEMISI"
            Public Const CodME As String = "CodME"
            Public Const Designacao As String = "Designacao"
        End Class

        Public Property Pk_TipoContratoMEMISI As Integer
        Public Property CodME As String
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

    Public Class TipoContratoMEMISICollection
        Inherits ActiveList(Of TipoContratoMEMISI, TipoContratoMEMISICollection)
    End Class

End Namespace
