' Table D_TipoVacina of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below. Only the identification migration
' (MigradorIdentificacao) reads this older copy: the vaccine types live in Ident (GalmelioDal.DALIDENT.TipoVacina), and
' the schema (db/) holds them there only.
Imports SubSonic

Namespace DAL

    Public Class TipoVacina
        Inherits ActiveRecord(Of TipoVacina)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(TipoVacina), "D_TipoVacina", "SubSonicProviderTelsaTra", "Pk_TipoVacina")


        Public Class Columns
            Public Const Pk_TipoVacina As String = "Pk_TipoVacina"
            Public Const Obrigatoria As String = "Obrigatoria"
            Public Const Vacina As String = "Vacina"
        End Class

        Public Property Pk_TipoVacina As Integer
        Public Property Obrigatoria As Boolean
        Public Property Vacina As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class TipoVacinaCollection
        Inherits ActiveList(Of TipoVacina, TipoVacinaCollection)
    End Class

End Namespace
