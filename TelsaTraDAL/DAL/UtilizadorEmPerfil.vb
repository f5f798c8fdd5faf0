' Table UtilizadorEmPerfil of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class UtilizadorEmPerfil
        Inherits ActiveRecord(Of UtilizadorEmPerfil)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(UtilizadorEmPerfil), "UtilizadorEmPerfil", "SubSonicProviderTelsaTra", "Pk_UtilizadorEmPerfil")


        Public Class Columns
            Public Const Pk_UtilizadorEmPerfil As String = "Pk_UtilizadorEmPerfil"
            Public Const Fk_Perfil As String = "Fk_Perfil"
            Public Const Fk_Utilizador As String = "Fk_Utilizador"
        End Class

        Public Property Pk_UtilizadorEmPerfil As Integer
        Public Property Fk_Perfil As Integer
        Public Property Fk_Utilizador As Integer

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class UtilizadorEmPerfilCollection
        Inherits ActiveList(Of UtilizadorEmPerfil, UtilizadorEmPerfilCollection)
    End Class

End Namespace
