' Table ProfessorAgenda of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' Of the ten columns, only Fk_Disciplina has a shared TableColumn. The other nine, the key
    ''' among them, are named only through the Columns strings.
    ''' </summary>
    Public Class ProfessorAgenda
        Inherits ActiveRecord(Of ProfessorAgenda)

        ''' <summary>
        ''' The key string must match Columns.Pk_ProfessorAgenda and the property of the same name.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ProfessorAgenda), "ProfessorAgenda", "SubSonicProviderTelsaTra", "Pk_ProfessorAgenda")

        Public Shared ReadOnly Property Fk_DisciplinaColumn As TableSchema.TableColumn = Col("Fk_Disciplina")

        Public Class Columns
            Public Const Pk_ProfessorAgenda As String = "Pk_ProfessorAgenda"
            Public Const CreatedOn As String = "CreatedOn"
            Public Const Data As String = "Data"
            Public Const Descricao As String = "Descricao"
            Public Const Fk_AnoLectivoTempoLectivo As String = "Fk_AnoLectivoTempoLectivo"
            Public Const Fk_Disciplina As String = "Fk_Disciplina"
            Public Const Fk_Professor As String = "Fk_Professor"
            Public Const Fk_Turma As String = "Fk_Turma"
            Public Const HoraInicio As String = "HoraInicio"
            Public Const HoraTermo As String = "HoraTermo"
        End Class

        Public Property Pk_ProfessorAgenda As Integer
        ''' <summary>
        ''' CreatedOn and Data are Dates. Until set, each holds Date.MinValue (0001-01-01).
        ''' </summary>
        Public Property CreatedOn As Date
        Public Property Data As Date
        Public Property Descricao As String
        Public Property Fk_AnoLectivoTempoLectivo As Integer
        Public Property Fk_Disciplina As Integer
        Public Property Fk_Professor As Integer
        Public Property Fk_Turma As Integer
        ''' <summary>
        ''' HoraInicio and HoraTermo are Strings, so comparing them compares text. For example,
        ''' "9:00" sorts after "10:00" because '9' is greater than '1'. Ordering by these fields
        ''' follows clock order only when the text is zero-padded, as in "09:00".
        ''' </summary>
        Public Property HoraInicio As String
        Public Property HoraTermo As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class ProfessorAgendaCollection
        Inherits ActiveList(Of ProfessorAgenda, ProfessorAgendaCollection)
    End Class

End Namespace
