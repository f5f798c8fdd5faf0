' Table Perfil of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class Perfil
        Inherits ActiveRecord(Of Perfil)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Perfil), "Perfil", "SubSonicProviderTelsaTra", "Pk_Perfil")


        Public Class Columns
            Public Const Pk_Perfil As String = "Pk_Perfil"
            Public Const Designacao As String = "Designacao"
        End Class

        Public Property Pk_Perfil As Integer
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

    Public Class PerfilCollection
        Inherits ActiveList(Of Perfil, PerfilCollection)
    End Class

End Namespace
