' Table ProfessorSumarioLog of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class ProfessorSumarioLog
        Inherits ActiveRecord(Of ProfessorSumarioLog)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ProfessorSumarioLog), "ProfessorSumarioLog", "SubSonicProviderTelsaTra", "Pk_ProfessorSumarioLog")


        ''' <summary>
        ''' Lists 27 names, one for each property declared below, and each constant's value equals
        ''' its name.
        ''' </summary>
        Public Class Columns
            Public Const Pk_ProfessorSumarioLog As String = "Pk_ProfessorSumarioLog"
            ''' <summary>
            ''' Most data columns come in pairs, a plain column and one ending in Inicial
            ''' (DataSumario and DataSumarioInicial, Descricao and DescricaoInicial, and so on),
            ''' eleven pairs in all. EnderecoIP, Fk_Sumario, Fk_Utilizador and TipoUtilizador have
            ''' no Inicial partner.
            ''' </summary>
            Public Const DataSumario As String = "DataSumario"
            Public Const DataSumarioInicial As String = "DataSumarioInicial"
            Public Const Descricao As String = "Descricao"
            Public Const DescricaoInicial As String = "DescricaoInicial"
            Public Const EnderecoIP As String = "EnderecoIP"
            Public Const Fk_Disciplina As String = "Fk_Disciplina"
            Public Const Fk_DisciplinaInicial As String = "Fk_DisciplinaInicial"
            Public Const Fk_DistribuicaoModulo As String = "Fk_DistribuicaoModulo"
            Public Const Fk_DistribuicaoModuloInicial As String = "Fk_DistribuicaoModuloInicial"
            Public Const Fk_OfertaTurno As String = "Fk_OfertaTurno"
            Public Const Fk_OfertaTurnoInicial As String = "Fk_OfertaTurnoInicial"
            Public Const Fk_Professor As String = "Fk_Professor"
            Public Const Fk_ProfessorInicial As String = "Fk_ProfessorInicial"
            Public Const Fk_Sumario As String = "Fk_Sumario"
            Public Const Fk_TempoLectivo As String = "Fk_TempoLectivo"
            Public Const Fk_TempoLectivoInicial As String = "Fk_TempoLectivoInicial"
            Public Const Fk_Turma As String = "Fk_Turma"
            Public Const Fk_TurmaInicial As String = "Fk_TurmaInicial"
            Public Const Fk_Utilizador As String = "Fk_Utilizador"
            Public Const HoraFim As String = "HoraFim"
            Public Const HoraFimInicial As String = "HoraFimInicial"
            Public Const HoraInicio As String = "HoraInicio"
            Public Const HoraInicioInicial As String = "HoraInicioInicial"
            Public Const NumeroSumario As String = "NumeroSumario"
            Public Const NumeroSumarioInicial As String = "NumeroSumarioInicial"
            Public Const TipoUtilizador As String = "TipoUtilizador"
        End Class

        Public Property Pk_ProfessorSumarioLog As Integer
        Public Property DataSumario As Date
        ''' <summary>
        ''' DataSumarioInicial is a Date, a value type that cannot be Nothing. Whether it holds a
        ''' real value is therefore tracked separately, through DataSumarioInicialHasValue.
        ''' </summary>
        Public Property DataSumarioInicial As Date
        Public Property Descricao As String
        Public Property DescricaoInicial As String
        Public Property EnderecoIP As String
        Public Property Fk_Disciplina As Integer
        Public Property Fk_DisciplinaInicial As Integer
        Public Property Fk_DistribuicaoModulo As Integer
        Public Property Fk_DistribuicaoModuloInicial As Integer
        Public Property Fk_OfertaTurno As Integer
        Public Property Fk_OfertaTurnoInicial As Integer
        Public Property Fk_Professor As Integer
        Public Property Fk_ProfessorInicial As Integer
        Public Property Fk_Sumario As Integer
        Public Property Fk_TempoLectivo As Integer
        Public Property Fk_TempoLectivoInicial As Integer
        Public Property Fk_Turma As Integer
        Public Property Fk_TurmaInicial As Integer
        Public Property Fk_Utilizador As Integer
        ''' <summary>
        ''' HoraFim, HoraInicio and their Inicial partners are Strings, so comparing them compares
        ''' text, not times.
        ''' </summary>
        Public Property HoraFim As String
        Public Property HoraFimInicial As String
        Public Property HoraInicio As String
        Public Property HoraInicioInicial As String
        Public Property NumeroSumario As Integer
        Public Property NumeroSumarioInicial As Integer
        Public Property TipoUtilizador As String

        ''' <summary>
        ''' Forwards to HasValue and SetHasValue under the literal "DataSumarioInicial", which must
        ''' stay equal to Columns.DataSumarioInicial. The getter and setter touch only that flag and
        ''' never the DataSumarioInicial property. DataSumario has no such flag, so for it an unset
        ''' value reads the same as Date.MinValue.
        ''' </summary>
        Public Property DataSumarioInicialHasValue As Boolean
            Get
                Return HasValue("DataSumarioInicial")
            End Get
            Set(value As Boolean)
                SetHasValue("DataSumarioInicial", value)
            End Set
        End Property

        Public Sub New()
        End Sub

        ''' <summary>
        ''' keyID goes to the base constructor unchanged; nothing here checks its type.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        ''' <summary>
        ''' columnName is a plain string, so passing a Columns constant such as Columns.Fk_Sumario
        ''' keeps the name in step with the table.
        ''' </summary>
        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class ProfessorSumarioLogCollection
        Inherits ActiveList(Of ProfessorSumarioLog, ProfessorSumarioLogCollection)
    End Class

End Namespace
