' Table ProfessorSumarioApagado of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' The key column named in TableInfo is the same string as Columns.Pk_ProfessorSumarioApagado,
    ''' so a rename has to change both.
    ''' </summary>
    Public Class ProfessorSumarioApagado
        Inherits ActiveRecord(Of ProfessorSumarioApagado)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ProfessorSumarioApagado), "ProfessorSumarioApagado", "SubSonicProviderTelsaTra", "Pk_ProfessorSumarioApagado")


        ''' <summary>
        ''' Each constant's value equals its own name and the name of the matching property below,
        ''' so Columns.X can be passed wherever a column name is needed as a string.
        ''' </summary>
        Public Class Columns
            Public Const Pk_ProfessorSumarioApagado As String = "Pk_ProfessorSumarioApagado"
            Public Const DataSumario As String = "DataSumario"
            Public Const Descricao As String = "Descricao"
            Public Const EnderecoIP As String = "EnderecoIP"
            Public Const Fk_Disciplina As String = "Fk_Disciplina"
            Public Const Fk_DistribuicaoModulo As String = "Fk_DistribuicaoModulo"
            Public Const Fk_OfertaTurno As String = "Fk_OfertaTurno"
            Public Const Fk_Professor As String = "Fk_Professor"
            Public Const Fk_Sumario As String = "Fk_Sumario"
            Public Const Fk_TempoLectivo As String = "Fk_TempoLectivo"
            Public Const Fk_Turma As String = "Fk_Turma"
            Public Const Fk_Utilizador As String = "Fk_Utilizador"
            Public Const HoraFim As String = "HoraFim"
            Public Const HoraInicio As String = "HoraInicio"
            Public Const NumeroSumario As String = "NumeroSumario"
            Public Const TipoUtilizador As String = "TipoUtilizador"
        End Class

        Public Property Pk_ProfessorSumarioApagado As Integer
        ''' <summary>
        ''' A record made with New() and never loaded holds the language defaults until set: every
        ''' Integer 0, DataSumario Date.MinValue (midnight, 1 January of year 1), every String
        ''' Nothing.
        ''' </summary>
        Public Property DataSumario As Date
        Public Property Descricao As String
        Public Property EnderecoIP As String
        Public Property Fk_Disciplina As Integer
        Public Property Fk_DistribuicaoModulo As Integer
        Public Property Fk_OfertaTurno As Integer
        Public Property Fk_Professor As Integer
        Public Property Fk_Sumario As Integer
        Public Property Fk_TempoLectivo As Integer
        Public Property Fk_Turma As Integer
        Public Property Fk_Utilizador As Integer
        ''' <summary>
        ''' HoraFim and HoraInicio are kept as text rather than Date, so no time parsing or range
        ''' check happens in this class.
        ''' </summary>
        Public Property HoraFim As String
        Public Property HoraInicio As String
        Public Property NumeroSumario As Integer
        Public Property TipoUtilizador As String

        Public Sub New()
        End Sub

        ''' <summary>
        ''' keyID is typed Object and passed to the base constructor unchanged; nothing here checks
        ''' its type.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' Adds no members of its own; it passes this record type and its own type to ActiveList.
    ''' </summary>
    Public Class ProfessorSumarioApagadoCollection
        Inherits ActiveList(Of ProfessorSumarioApagado, ProfessorSumarioApagadoCollection)
    End Class

End Namespace
