' Table EstatutoAlunoMedidasCorrectivas of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class EstatutoAlunoMedidasCorrectiva
        Inherits ActiveRecord(Of EstatutoAlunoMedidasCorrectiva)

        ''' <summary>
        ''' Maps to the plural table EstatutoAlunoMedidasCorrectivas, with its own key column. The
        ''' class is otherwise shaped like EstatutoAlunoProvasRecuperacao, so a change meant for
        ''' both must be made in each file.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(EstatutoAlunoMedidasCorrectiva), "EstatutoAlunoMedidasCorrectivas", "SubSonicProviderTelsaTra", "Pk_EstatutoAlunoMedidasCorrectivas")

        ''' <summary>
        ''' Shared read-only property filled from Col("Fk_MatrizCurricular") once, when the type's
        ''' shared members initialise. It is declared after TableInfo, so its initialiser runs after
        ''' TableInfo's. The string must equal Columns.Fk_MatrizCurricular.
        ''' </summary>
        Public Shared ReadOnly Property Fk_MatrizCurricularColumn As TableSchema.TableColumn = Col("Fk_MatrizCurricular")

        ''' <summary>
        ''' Literal column names matching the properties below.
        ''' </summary>
        Public Class Columns
            Public Const Pk_EstatutoAlunoMedidasCorrectivas As String = "Pk_EstatutoAlunoMedidasCorrectivas"
            Public Const Avaliacao As String = "Avaliacao"
            Public Const Data As String = "Data"
            ''' <summary>
            ''' Stored as String, not a number. Nothing here parses or totals these values.
            ''' </summary>
            Public Const FaltasInJustificadasRecupera As String = "FaltasInJustificadasRecupera"
            Public Const FaltasJustificadasRecupera As String = "FaltasJustificadasRecupera"
            Public Const Fk_Matricula As String = "Fk_Matricula"
            Public Const Fk_MatrizCurricular As String = "Fk_MatrizCurricular"
            Public Const Modalidade As String = "Modalidade"
        End Class

        Public Property Pk_EstatutoAlunoMedidasCorrectivas As Integer
        Public Property Avaliacao As String
        ''' <summary>
        ''' Date value type with no HasValue flag in this class, so an unset date reads
        ''' Date.MinValue.
        ''' </summary>
        Public Property Data As Date
        Public Property FaltasInJustificadasRecupera As String
        Public Property FaltasJustificadasRecupera As String
        ''' <summary>
        ''' Integer foreign-key values, 0 when unset.
        ''' </summary>
        Public Property Fk_Matricula As Integer
        Public Property Fk_MatrizCurricular As Integer
        Public Property Modalidade As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            ' Forwards the key to the base constructor.
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            ' Forwards a column name and value to the base constructor.
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' Self-referencing ActiveList collection for this record type.
    ''' </summary>
    Public Class EstatutoAlunoMedidasCorrectivaCollection
        Inherits ActiveList(Of EstatutoAlunoMedidasCorrectiva, EstatutoAlunoMedidasCorrectivaCollection)
    End Class

End Namespace
