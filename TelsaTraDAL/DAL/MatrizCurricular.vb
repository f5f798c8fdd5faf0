' Table C_MatrizCurricular of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' TableInfo pairs this type with the table C_MatrizCurricular, so the type name and the table
    ''' name differ here. Only the string passed to TableInfo carries the C_ prefix.
    ''' </summary>
    Public Class MatrizCurricular
        Inherits ActiveRecord(Of MatrizCurricular)

        ''' <summary>
        ''' The key string must equal the Pk_MatrizCurricular property name and the matching Columns
        ''' constant.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(MatrizCurricular), "C_MatrizCurricular", "SubSonicProviderTelsaTra", "Pk_MatrizCurricular")

        ''' <summary>
        ''' Six of the eleven columns have TableColumn objects, the key among them. Ativo,
        ''' CargaHorariaTotal, Fk_TipoAvaliacao, MatrizOficial and TemAvaliacaoExterna exist only as
        ''' Columns strings.
        ''' </summary>
        Public Shared ReadOnly Property Pk_MatrizCurricularColumn As TableSchema.TableColumn = Col("Pk_MatrizCurricular")
        Public Shared ReadOnly Property Fk_ComponenteFormacaoColumn As TableSchema.TableColumn = Col("Fk_ComponenteFormacao")
        Public Shared ReadOnly Property Fk_CursoColumn As TableSchema.TableColumn = Col("Fk_Curso")
        Public Shared ReadOnly Property Fk_DisciplinaColumn As TableSchema.TableColumn = Col("Fk_Disciplina")
        Public Shared ReadOnly Property Fk_GrupoOpcaoDisciplinarColumn As TableSchema.TableColumn = Col("Fk_GrupoOpcaoDisciplinar")
        Public Shared ReadOnly Property OrdemColumn As TableSchema.TableColumn = Col("Ordem")

        ''' <summary>
        ''' Each Const is a compile-time string equal to its column name. Renaming a column means
        ''' changing three places together: the constant, the property and any Col string. For
        ''' example, renaming Ordem touches Columns.Ordem, the Ordem property and the string in
        ''' OrdemColumn.
        ''' </summary>
        Public Class Columns
            Public Const Pk_MatrizCurricular As String = "Pk_MatrizCurricular"
            Public Const Ativo As String = "Ativo"
            Public Const CargaHorariaTotal As String = "CargaHorariaTotal"
            Public Const Fk_ComponenteFormacao As String = "Fk_ComponenteFormacao"
            Public Const Fk_Curso As String = "Fk_Curso"
            Public Const Fk_Disciplina As String = "Fk_Disciplina"
            Public Const Fk_GrupoOpcaoDisciplinar As String = "Fk_GrupoOpcaoDisciplinar"
            Public Const Fk_TipoAvaliacao As String = "Fk_TipoAvaliacao"
            Public Const MatrizOficial As String = "MatrizOficial"
            Public Const Ordem As String = "Ordem"
            Public Const TemAvaliacaoExterna As String = "TemAvaliacaoExterna"
        End Class

        Public Property Pk_MatrizCurricular As Integer
        ''' <summary>
        ''' Ativo, MatrizOficial and TemAvaliacaoExterna all start False on a record built with
        ''' New(). A new record is therefore not Ativo until that property is set.
        ''' </summary>
        Public Property Ativo As Boolean
        Public Property CargaHorariaTotal As Integer
        Public Property Fk_ComponenteFormacao As Integer
        Public Property Fk_Curso As Integer
        Public Property Fk_Disciplina As Integer
        Public Property Fk_GrupoOpcaoDisciplinar As Integer
        Public Property Fk_TipoAvaliacao As Integer
        Public Property MatrizOficial As Boolean
        Public Property Ordem As Integer
        Public Property TemAvaliacaoExterna As Boolean

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class MatrizCurricularCollection
        Inherits ActiveList(Of MatrizCurricular, MatrizCurricularCollection)
    End Class

End Namespace
