' Table ProfessorSumario of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' Five of the fifteen columns have a shared TableColumn, the key among them. The other ten
    ''' exist only as Columns strings.
    ''' </summary>
    Public Class ProfessorSumario
        Inherits ActiveRecord(Of ProfessorSumario)

        ''' <summary>
        ''' The key string must equal Columns.Pk_ProfessorSumario and the property of the same name.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ProfessorSumario), "ProfessorSumario", "SubSonicProviderTelsaTra", "Pk_ProfessorSumario")

        Public Shared ReadOnly Property Pk_ProfessorSumarioColumn As TableSchema.TableColumn = Col("Pk_ProfessorSumario")
        Public Shared ReadOnly Property Fk_DisciplinaColumn As TableSchema.TableColumn = Col("Fk_Disciplina")
        Public Shared ReadOnly Property Fk_OfertaTurnoColumn As TableSchema.TableColumn = Col("Fk_OfertaTurno")
        Public Shared ReadOnly Property Fk_TempoLectivoColumn As TableSchema.TableColumn = Col("Fk_TempoLectivo")
        Public Shared ReadOnly Property Fk_TurmaColumn As TableSchema.TableColumn = Col("Fk_Turma")

        Public Class Columns
            Public Const Pk_ProfessorSumario As String = "Pk_ProfessorSumario"
            ''' <summary>
            ''' DataGravacao, DataSumario and ModifiedOn are all Date properties. Each holds
            ''' Date.MinValue (0001-01-01) on a record created with New() until it is assigned.
            ''' </summary>
            Public Const DataGravacao As String = "DataGravacao"
            Public Const DataSumario As String = "DataSumario"
            Public Const DescricaoSumario As String = "DescricaoSumario"
            Public Const Fk_Disciplina As String = "Fk_Disciplina"
            ''' <summary>
            ''' Fk_DistribuicaoModulo and Fk_Professor have constants but no TableColumn. Only
            ''' Fk_Disciplina, Fk_OfertaTurno, Fk_TempoLectivo and Fk_Turma do.
            ''' </summary>
            Public Const Fk_DistribuicaoModulo As String = "Fk_DistribuicaoModulo"
            Public Const Fk_OfertaTurno As String = "Fk_OfertaTurno"
            Public Const Fk_Professor As String = "Fk_Professor"
            Public Const Fk_TempoLectivo As String = "Fk_TempoLectivo"
            Public Const Fk_Turma As String = "Fk_Turma"
            Public Const HoraFim As String = "HoraFim"
            Public Const HoraInicio As String = "HoraInicio"
            Public Const ModifiedOn As String = "ModifiedOn"
            Public Const NumeroSumario As String = "NumeroSumario"
            Public Const SumarioAulasConjuntas As String = "SumarioAulasConjuntas"
        End Class

        Public Property Pk_ProfessorSumario As Integer
        Public Property DataGravacao As Date
        Public Property DataSumario As Date
        Public Property DescricaoSumario As String
        Public Property Fk_Disciplina As Integer
        Public Property Fk_DistribuicaoModulo As Integer
        Public Property Fk_OfertaTurno As Integer
        Public Property Fk_Professor As Integer
        Public Property Fk_TempoLectivo As Integer
        Public Property Fk_Turma As Integer
        ''' <summary>
        ''' HoraFim and HoraInicio are Strings, so comparing them compares text. For example, "9:30"
        ''' is greater than "10:15" because the first characters are compared first. Time order
        ''' holds only for zero-padded values such as "09:30".
        ''' </summary>
        Public Property HoraFim As String
        Public Property HoraInicio As String
        Public Property ModifiedOn As Date
        ''' <summary>
        ''' NumeroSumario is an Integer and reads 0 until it is set.
        ''' </summary>
        Public Property NumeroSumario As Integer
        ''' <summary>
        ''' SumarioAulasConjuntas is a String, not a Boolean, so an unset value is Nothing.
        ''' </summary>
        Public Property SumarioAulasConjuntas As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            ' columnName is passed on unchanged. A Columns constant such as Columns.Fk_Turma keeps
            ' it matching the table's column names.
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' The collection passes itself as the second type argument of ActiveList, the same self-typed
    ''' form used by ProfessorSumario with ActiveRecord.
    ''' </summary>
    Public Class ProfessorSumarioCollection
        Inherits ActiveList(Of ProfessorSumario, ProfessorSumarioCollection)
    End Class

End Namespace
