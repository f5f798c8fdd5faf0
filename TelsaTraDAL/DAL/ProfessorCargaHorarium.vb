' Table ProfessorCargaHoraria of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' The class is spelled ProfessorCargaHorarium, but the table is ProfessorCargaHoraria. The key
    ''' property and its Columns constant follow the table's spelling, Pk_ProfessorCargaHoraria.
    ''' </summary>
    Public Class ProfessorCargaHorarium
        Inherits ActiveRecord(Of ProfessorCargaHorarium)

        ''' <summary>
        ''' No shared TableColumn objects follow this field. Columns are named only by the Columns
        ''' strings, and the key string here must match Columns.Pk_ProfessorCargaHoraria.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ProfessorCargaHorarium), "ProfessorCargaHoraria", "SubSonicProviderTelsaTra", "Pk_ProfessorCargaHoraria")


        Public Class Columns
            Public Const Pk_ProfessorCargaHoraria As String = "Pk_ProfessorCargaHoraria"
            Public Const CargaHoraria As String = "CargaHoraria"
            Public Const Fk_Disciplina As String = "Fk_Disciplina"
            Public Const Fk_OfertaTurno As String = "Fk_OfertaTurno"
            Public Const Fk_Professor As String = "Fk_Professor"
            Public Const Fk_Turma As String = "Fk_Turma"
        End Class

        Public Property Pk_ProfessorCargaHoraria As Integer
        ''' <summary>
        ''' CargaHoraria is an Integer, so it holds whole numbers only and reads 0 until it is set.
        ''' </summary>
        Public Property CargaHoraria As Integer
        Public Property Fk_Disciplina As Integer
        Public Property Fk_OfertaTurno As Integer
        Public Property Fk_Professor As Integer
        Public Property Fk_Turma As Integer

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' The collection keeps the class's spelling, ProfessorCargaHorarium, and passes itself as
    ''' ActiveList's second type argument.
    ''' </summary>
    Public Class ProfessorCargaHorariumCollection
        Inherits ActiveList(Of ProfessorCargaHorarium, ProfessorCargaHorariumCollection)
    End Class

End Namespace
