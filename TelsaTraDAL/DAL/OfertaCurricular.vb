' Table M_OfertaCurricular of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' M_OfertaCurricular is the mapped table. Six of its eight columns, the key included, get a
    ''' TableColumn. NumMaxFaltInjustificadas and NumMaximoFaltas exist only as Columns strings.
    ''' </summary>
    Public Class OfertaCurricular
        Inherits ActiveRecord(Of OfertaCurricular)

        ''' <summary>
        ''' The key string must equal Columns.Pk_OfertaCurricular and the property name.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(OfertaCurricular), "M_OfertaCurricular", "SubSonicProviderTelsaTra", "Pk_OfertaCurricular")

        Public Shared ReadOnly Property Pk_OfertaCurricularColumn As TableSchema.TableColumn = Col("Pk_OfertaCurricular")
        Public Shared ReadOnly Property CargaHorariaColumn As TableSchema.TableColumn = Col("CargaHoraria")
        Public Shared ReadOnly Property Fk_EscolaColumn As TableSchema.TableColumn = Col("Fk_Escola")
        Public Shared ReadOnly Property Fk_MatrizCurricularColumn As TableSchema.TableColumn = Col("Fk_MatrizCurricular")
        Public Shared ReadOnly Property Fk_TurmaColumn As TableSchema.TableColumn = Col("Fk_Turma")
        Public Shared ReadOnly Property OrdemColumn As TableSchema.TableColumn = Col("Ordem")

        ''' <summary>
        ''' These constants repeat the text passed to Col above. If a column is renamed, both copies
        ''' must change with it, or the two ways of naming that column will disagree.
        ''' </summary>
        Public Class Columns
            Public Const Pk_OfertaCurricular As String = "Pk_OfertaCurricular"
            Public Const CargaHoraria As String = "CargaHoraria"
            Public Const Fk_Escola As String = "Fk_Escola"
            Public Const Fk_MatrizCurricular As String = "Fk_MatrizCurricular"
            Public Const Fk_Turma As String = "Fk_Turma"
            Public Const NumMaxFaltInjustificadas As String = "NumMaxFaltInjustificadas"
            Public Const NumMaximoFaltas As String = "NumMaximoFaltas"
            Public Const Ordem As String = "Ordem"
        End Class

        Public Property Pk_OfertaCurricular As Integer
        Public Property CargaHoraria As Integer
        Public Property Fk_Escola As Integer
        Public Property Fk_MatrizCurricular As Integer
        Public Property Fk_Turma As Integer
        ''' <summary>
        ''' NumMaxFaltInjustificadas and NumMaximoFaltas are Integers, so each reads 0 on a record
        ''' built with New() until set. A fresh record therefore carries a limit of 0, not an absent
        ''' one.
        ''' </summary>
        Public Property NumMaxFaltInjustificadas As Integer
        Public Property NumMaximoFaltas As Integer
        Public Property Ordem As Integer

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        ''' <summary>
        ''' columnName goes to the base constructor as given. Using a Columns constant such as
        ''' Columns.Fk_Turma avoids spelling mismatches.
        ''' </summary>
        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' The collection type passes itself as ActiveList's second type argument, matching the
    ''' self-typed form of the record class.
    ''' </summary>
    Public Class OfertaCurricularCollection
        Inherits ActiveList(Of OfertaCurricular, OfertaCurricularCollection)
    End Class

End Namespace
