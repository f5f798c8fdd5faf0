' Table D_TipoVacina of the Ident database (ActiveRecord over the SubSonic stand-in).
Imports SubSonic

Namespace GalmelioDal.DALIDENT

    Public Class TipoVacina
        Inherits ActiveRecord(Of TipoVacina)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(TipoVacina), "D_TipoVacina", "SubSonicProviderIdentificacao", "Pk_TipoVacina")

        Public Shared ReadOnly Property Pk_TipoVacinaColumn As TableSchema.TableColumn = Col("Pk_TipoVacina")
        Public Shared ReadOnly Property ObrigatoriaColumn As TableSchema.TableColumn = Col("Obrigatoria")
        Public Shared ReadOnly Property VacinaColumn As TableSchema.TableColumn = Col("Vacina")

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
