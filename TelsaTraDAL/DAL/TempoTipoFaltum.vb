' Table TempoTipoFalta of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class TempoTipoFaltum
        Inherits ActiveRecord(Of TempoTipoFaltum)

        ''' <summary>
        ''' The table, key and column names all read TempoTipoFalta or Pk_TempoTipoFalta, not the
        ''' class name, so any lookup by name must use the strings in Columns.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(TempoTipoFaltum), "TempoTipoFalta", "SubSonicProviderTelsaTra", "Pk_TempoTipoFalta")

        ''' <summary>
        ''' Only the two foreign keys get shared TableColumn properties. They are looked up by
        ''' literal names equal to Columns.Fk_LinhaMatriculaFalta and Columns.Fk_TipoFalta, and
        ''' those strings must stay equal.
        ''' </summary>
        Public Shared ReadOnly Property Fk_LinhaMatriculaFaltaColumn As TableSchema.TableColumn = Col("Fk_LinhaMatriculaFalta")
        Public Shared ReadOnly Property Fk_TipoFaltaColumn As TableSchema.TableColumn = Col("Fk_TipoFalta")

        Public Class Columns
            Public Const Pk_TempoTipoFalta As String = "Pk_TempoTipoFalta"
            Public Const Fk_LinhaMatriculaFalta As String = "Fk_LinhaMatriculaFalta"
            Public Const Fk_TipoFalta As String = "Fk_TipoFalta"
            Public Const Tempo As String = "Tempo"
        End Class

        Public Property Pk_TempoTipoFalta As Integer
        Public Property Fk_LinhaMatriculaFalta As Integer
        Public Property Fk_TipoFalta As Integer
        ''' <summary>
        ''' Tempo is a plain Integer with no range check here; a new record holds 0.
        ''' </summary>
        Public Property Tempo As Integer

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class TempoTipoFaltumCollection
        Inherits ActiveList(Of TempoTipoFaltum, TempoTipoFaltumCollection)
    End Class

End Namespace
