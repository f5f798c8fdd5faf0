' Table MatriculaComportamentoAluno of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' Each instance stands for one row. The class passes itself as the type argument to
    ''' ActiveRecord. Its key property Pk_MatriculaComportamentoAluno has the same spelling as the
    ''' key name given to TableInfo and as the Columns constant.
    ''' </summary>
    Public Class MatriculaComportamentoAluno
        Inherits ActiveRecord(Of MatriculaComportamentoAluno)

        ''' <summary>
        ''' Shared initializers run in declaration order, so TableInfo is set before the column
        ''' properties below it. The key name string must match
        ''' Columns.Pk_MatriculaComportamentoAluno exactly.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(MatriculaComportamentoAluno), "MatriculaComportamentoAluno", "SubSonicProviderTelsaTra", "Pk_MatriculaComportamentoAluno")

        ''' <summary>
        ''' Five of the eight columns listed in Columns get a shared TableColumn here. The key,
        ''' Fk_Turma and Grau have only their name strings in Columns.
        ''' </summary>
        Public Shared ReadOnly Property ComportamentoColumn As TableSchema.TableColumn = Col("Comportamento")
        Public Shared ReadOnly Property DataColumn As TableSchema.TableColumn = Col("Data")
        Public Shared ReadOnly Property Fk_DisciplinaColumn As TableSchema.TableColumn = Col("Fk_Disciplina")
        Public Shared ReadOnly Property Fk_MatriculaColumn As TableSchema.TableColumn = Col("Fk_Matricula")
        Public Shared ReadOnly Property Fk_ProfessorColumn As TableSchema.TableColumn = Col("Fk_Professor")

        Public Class Columns
            Public Const Pk_MatriculaComportamentoAluno As String = "Pk_MatriculaComportamentoAluno"
            Public Const Comportamento As String = "Comportamento"
            Public Const Data As String = "Data"
            Public Const Fk_Disciplina As String = "Fk_Disciplina"
            Public Const Fk_Matricula As String = "Fk_Matricula"
            Public Const Fk_Professor As String = "Fk_Professor"
            Public Const Fk_Turma As String = "Fk_Turma"
            Public Const Grau As String = "Grau"
        End Class

        Public Property Pk_MatriculaComportamentoAluno As Integer
        Public Property Comportamento As String
        ''' <summary>
        ''' A Date property holds Date.MinValue (0001-01-01) until it is set. An unset Data
        ''' therefore reads as that date, not as an empty value.
        ''' </summary>
        Public Property Data As Date
        Public Property Fk_Disciplina As Integer
        Public Property Fk_Matricula As Integer
        Public Property Fk_Professor As Integer
        Public Property Fk_Turma As Integer
        Public Property Grau As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class MatriculaComportamentoAlunoCollection
        Inherits ActiveList(Of MatriculaComportamentoAluno, MatriculaComportamentoAlunoCollection)
    End Class

End Namespace
