' Table AnoLectivoTempoLectivo of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class AnoLectivoTempoLectivo
        Inherits ActiveRecord(Of AnoLectivoTempoLectivo)

        ''' <summary>
        ''' The key name must stay equal to Columns.Pk_AnoLectivoTempoLectivo, because the compiler
        ''' checks neither string.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(AnoLectivoTempoLectivo), "AnoLectivoTempoLectivo", "SubSonicProviderTelsaTra", "Pk_AnoLectivoTempoLectivo")

        ''' <summary>
        ''' Only two of the five columns get a shared column object, and each literal must match its
        ''' Columns constant.
        ''' </summary>
        Public Shared ReadOnly Property Pk_AnoLectivoTempoLectivoColumn As TableSchema.TableColumn = Col("Pk_AnoLectivoTempoLectivo")
        Public Shared ReadOnly Property Fk_AnoLectivoColumn As TableSchema.TableColumn = Col("Fk_AnoLectivo")

        Public Class Columns
            Public Const Pk_AnoLectivoTempoLectivo As String = "Pk_AnoLectivoTempoLectivo"
            ''' <summary>
            ''' Fk_AnoLectivo shares its name with AnoLectivo's key column Pk_AnoLectivo minus the
            ''' prefix, and it has a column object above for building queries.
            ''' </summary>
            Public Const Fk_AnoLectivo As String = "Fk_AnoLectivo"
            Public Const HoraInicio As String = "HoraInicio"
            Public Const HoraTermo As String = "HoraTermo"
            Public Const Tempo As String = "Tempo"
        End Class

        Public Property Pk_AnoLectivoTempoLectivo As Integer
        Public Property Fk_AnoLectivo As Integer
        Public Property Tempo As Integer
        ''' <summary>
        ''' HoraInicio and HoraTermo are Strings, so nothing in this class parses them or checks
        ''' that they are valid times.
        ''' </summary>
        Public Property HoraInicio As String
        Public Property HoraTermo As String

        ''' <summary>
        ''' Tempo is the only column here with a HasValue flag, kept under the literal "Tempo".
        ''' Because an Integer cannot be Nothing, this flag is the way to tell an unset Tempo from
        ''' 0.
        ''' </summary>
        Public Property TempoHasValue As Boolean
            Get
                Return HasValue("Tempo")
            End Get
            Set(value As Boolean)
                SetHasValue("Tempo", value)
            End Set
        End Property

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        ''' <summary>
        ''' For example, New AnoLectivoTempoLectivo(Columns.Fk_AnoLectivo, id) names the column
        ''' through the constant instead of a literal.
        ''' </summary>
        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class AnoLectivoTempoLectivoCollection
        Inherits ActiveList(Of AnoLectivoTempoLectivo, AnoLectivoTempoLectivoCollection)
    End Class

End Namespace
