' Table SumarioDTurmaDCurso of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' Each row ties a Sumario text to one Fk_Turma and one Fk_Professor on a DataSumario.
    ''' AnoLectivo is stored as its own Integer column, not derived from the date.
    ''' </summary>
    Public Class SumarioDTurmaDCurso
        Inherits ActiveRecord(Of SumarioDTurmaDCurso)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(SumarioDTurmaDCurso), "SumarioDTurmaDCurso", "SubSonicProviderTelsaTra", "Pk_SumarioDTurmaDCurso")


        Public Class Columns
            Public Const Pk_SumarioDTurmaDCurso As String = "Pk_SumarioDTurmaDCurso"
            Public Const AnoLectivo As String = "AnoLectivo"
            Public Const DataSumario As String = "DataSumario"
            Public Const Fk_Professor As String = "Fk_Professor"
            Public Const Fk_Turma As String = "Fk_Turma"
            Public Const Sumario As String = "Sumario"
            Public Const TipoSumario As String = "TipoSumario"
        End Class

        Public Property Pk_SumarioDTurmaDCurso As Integer
        Public Property AnoLectivo As Integer
        Public Property DataSumario As Date
        Public Property Fk_Professor As Integer
        Public Property Fk_Turma As Integer
        Public Property Sumario As String
        ''' <summary>
        ''' TipoSumario is free text; this class enforces no set of allowed values.
        ''' </summary>
        Public Property TipoSumario As String

        Public Sub New()
        End Sub

        ''' <summary>
        ''' keyID goes to the base constructor as is, for the key column Pk_SumarioDTurmaDCurso
        ''' named in TableInfo.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class SumarioDTurmaDCursoCollection
        Inherits ActiveList(Of SumarioDTurmaDCurso, SumarioDTurmaDCursoCollection)
    End Class

End Namespace
