' Table HorarioData of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class HorarioData
        Inherits ActiveRecord(Of HorarioData)

        ''' <summary>
        ''' The key column is Pk_HorarioDatas, in plural, while the table and class are HorarioData.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(HorarioData), "HorarioData", "SubSonicProviderTelsaTra", "Pk_HorarioDatas")

        ''' <summary>
        ''' Column objects exist for the four foreign keys and ModifiedOn only, not for Data,
        ''' TempoLectivo or the key.
        ''' </summary>
        Public Shared ReadOnly Property Fk_OfertaCurricularColumn As TableSchema.TableColumn = Col("Fk_OfertaCurricular")
        Public Shared ReadOnly Property Fk_OfertaTurnoColumn As TableSchema.TableColumn = Col("Fk_OfertaTurno")
        Public Shared ReadOnly Property Fk_SalaColumn As TableSchema.TableColumn = Col("Fk_Sala")
        Public Shared ReadOnly Property Fk_TurmaColumn As TableSchema.TableColumn = Col("Fk_Turma")
        Public Shared ReadOnly Property ModifiedOnColumn As TableSchema.TableColumn = Col("ModifiedOn")

        Public Class Columns
            Public Const Pk_HorarioDatas As String = "Pk_HorarioDatas"
            Public Const Data As String = "Data"
            Public Const Fk_OfertaCurricular As String = "Fk_OfertaCurricular"
            Public Const Fk_OfertaTurno As String = "Fk_OfertaTurno"
            Public Const Fk_Sala As String = "Fk_Sala"
            Public Const Fk_Turma As String = "Fk_Turma"
            Public Const ModifiedOn As String = "ModifiedOn"
            Public Const TempoLectivo As String = "TempoLectivo"
        End Class

        Public Property Pk_HorarioDatas As Integer
        ''' <summary>
        ''' Data and ModifiedOn are value-type Dates, so an unset one reads Date.MinValue (1 January
        ''' of year 1) rather than Nothing. This class has no flag to tell the two apart.
        ''' </summary>
        Public Property Data As Date
        Public Property Fk_OfertaCurricular As Integer
        Public Property Fk_OfertaTurno As Integer
        Public Property Fk_Sala As Integer
        Public Property Fk_Turma As Integer
        Public Property ModifiedOn As Date
        Public Property TempoLectivo As Integer

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Passes keyID to the base constructor without any check in this class.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' Typed list of HorarioData rows; all behaviour is inherited from ActiveList.
    ''' </summary>
    Public Class HorarioDataCollection
        Inherits ActiveList(Of HorarioData, HorarioDataCollection)
    End Class

End Namespace
