' Table ProfessorTurno of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class ProfessorTurno
        Inherits ActiveRecord(Of ProfessorTurno)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ProfessorTurno), "ProfessorTurno", "SubSonicProviderTelsaTra", "Pk_ProfessorTurno")

        ''' <summary>
        ''' Shared initializers run in declaration order, so these six Col lookups run after
        ''' TableInfo is set. There are six for seven columns: Fk_ProfessorSubstitui has only its
        ''' Columns constant and property.
        ''' </summary>
        Public Shared ReadOnly Property Pk_ProfessorTurnoColumn As TableSchema.TableColumn = Col("Pk_ProfessorTurno")
        Public Shared ReadOnly Property ActivoColumn As TableSchema.TableColumn = Col("Activo")
        Public Shared ReadOnly Property FimColumn As TableSchema.TableColumn = Col("Fim")
        Public Shared ReadOnly Property Fk_OfertaTurnoColumn As TableSchema.TableColumn = Col("Fk_OfertaTurno")
        Public Shared ReadOnly Property Fk_ProfessorColumn As TableSchema.TableColumn = Col("Fk_Professor")
        Public Shared ReadOnly Property InicioColumn As TableSchema.TableColumn = Col("Inicio")

        Public Class Columns
            Public Const Pk_ProfessorTurno As String = "Pk_ProfessorTurno"
            Public Const Activo As String = "Activo"
            Public Const Fim As String = "Fim"
            Public Const Fk_OfertaTurno As String = "Fk_OfertaTurno"
            Public Const Fk_Professor As String = "Fk_Professor"
            Public Const Fk_ProfessorSubstitui As String = "Fk_ProfessorSubstitui"
            Public Const Inicio As String = "Inicio"
        End Class

        Public Property Pk_ProfessorTurno As Integer
        ''' <summary>
        ''' Activo is False on a record made with New() until it is set.
        ''' </summary>
        Public Property Activo As Boolean
        ''' <summary>
        ''' Inicio and Fim are plain Dates with no HasValue flag, so an unset one reads as
        ''' Date.MinValue. This class does not compare Inicio with Fim.
        ''' </summary>
        Public Property Fim As Date
        Public Property Fk_OfertaTurno As Integer
        Public Property Fk_Professor As Integer
        Public Property Fk_ProfessorSubstitui As Integer
        Public Property Inicio As Date

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class ProfessorTurnoCollection
        Inherits ActiveList(Of ProfessorTurno, ProfessorTurnoCollection)
    End Class

End Namespace
