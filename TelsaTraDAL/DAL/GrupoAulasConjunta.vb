' Table GrupoAulasConjuntas of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class GrupoAulasConjunta
        Inherits ActiveRecord(Of GrupoAulasConjunta)

        ''' <summary>
        ''' Maps to the plural table GrupoAulasConjuntas. The key string must equal
        ''' Columns.Pk_GrupoAulasConjuntas.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(GrupoAulasConjunta), "GrupoAulasConjuntas", "SubSonicProviderTelsaTra", "Pk_GrupoAulasConjuntas")

        ''' <summary>
        ''' Three shared column objects obtained from Col by name once, in declaration order after
        ''' TableInfo. Each string must match a Columns constant.
        ''' </summary>
        Public Shared ReadOnly Property Pk_GrupoAulasConjuntasColumn As TableSchema.TableColumn = Col("Pk_GrupoAulasConjuntas")
        Public Shared ReadOnly Property Fk_OfertaTurnoProfessorColumn As TableSchema.TableColumn = Col("Fk_OfertaTurnoProfessor")
        Public Shared ReadOnly Property GrupoColumn As TableSchema.TableColumn = Col("Grupo")

        ''' <summary>
        ''' Literal column names for the three properties below.
        ''' </summary>
        Public Class Columns
            Public Const Pk_GrupoAulasConjuntas As String = "Pk_GrupoAulasConjuntas"
            Public Const Fk_OfertaTurnoProfessor As String = "Fk_OfertaTurnoProfessor"
            Public Const Grupo As String = "Grupo"
        End Class

        Public Property Pk_GrupoAulasConjuntas As Integer
        Public Property Fk_OfertaTurnoProfessor As Integer
        ''' <summary>
        ''' Integer, so a row whose Grupo was never set reads 0.
        ''' </summary>
        Public Property Grupo As Integer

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
    ''' Self-referencing ActiveList collection.
    ''' </summary>
    Public Class GrupoAulasConjuntaCollection
        Inherits ActiveList(Of GrupoAulasConjunta, GrupoAulasConjuntaCollection)
    End Class

End Namespace
