' Table AnoLectivo of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class AnoLectivo
        Inherits ActiveRecord(Of AnoLectivo)

        ''' <summary>
        ''' The key name must stay equal to Columns.Pk_AnoLectivo, because both are plain strings.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(AnoLectivo), "AnoLectivo", "SubSonicProviderTelsaTra", "Pk_AnoLectivo")

        ''' <summary>
        ''' Each column object is built once, when the type is initialised. Only three of the twelve
        ''' columns get one: Pk_AnoLectivo, Ano and Fk_Escola. The literals passed to Col must match
        ''' the Columns constants.
        ''' </summary>
        Public Shared ReadOnly Property Pk_AnoLectivoColumn As TableSchema.TableColumn = Col("Pk_AnoLectivo")
        Public Shared ReadOnly Property AnoColumn As TableSchema.TableColumn = Col("Ano")
        Public Shared ReadOnly Property Fk_EscolaColumn As TableSchema.TableColumn = Col("Fk_Escola")

        Public Class Columns
            Public Const Pk_AnoLectivo As String = "Pk_AnoLectivo"
            Public Const Activo As String = "Activo"
            Public Const Ano As String = "Ano"
            ''' <summary>
            ''' This is the one constant whose value differs from its name: the property AnoLectivoX
            ''' maps to the column "AnoLectivo". Queries must use this constant, not the property's
            ''' name.
            ''' </summary>
            Public Const AnoLectivoX As String = "AnoLectivo"
            Public Const Fk_Escola As String = "Fk_Escola"
            Public Const P1DataFim As String = "P1DataFim"
            Public Const P1DataInicio As String = "P1DataInicio"
            Public Const P2DataFim As String = "P2DataFim"
            Public Const P2DataInicio As String = "P2DataInicio"
            Public Const P3DataFim As String = "P3DataFim"
            Public Const P3DataInicio As String = "P3DataInicio"
            Public Const PeriodoActivo As String = "PeriodoActivo"
        End Class

        Public Property Pk_AnoLectivo As Integer
        ''' <summary>
        ''' Activo is a Boolean. PeriodoActivo further down is a separate Integer column.
        ''' </summary>
        Public Property Activo As Boolean
        Public Property Ano As Integer
        Public Property AnoLectivoX As String
        Public Property Fk_Escola As Integer
        ''' <summary>
        ''' The six dates form three Inicio/Fim pairs, P1 to P3. A Date cannot hold Nothing, so each
        ''' one has a HasValue property below to say whether it is set.
        ''' </summary>
        Public Property P1DataFim As Date
        Public Property P1DataInicio As Date
        Public Property P2DataFim As Date
        Public Property P2DataInicio As Date
        Public Property P3DataFim As Date
        Public Property P3DataInicio As Date
        Public Property PeriodoActivo As Integer

        ''' <summary>
        ''' The flag is read and written under the literal "P1DataFim". That text must match
        ''' Columns.P1DataFim exactly, and the compiler will not catch a mismatch. The next five
        ''' properties repeat this pattern, each with its own column name.
        ''' </summary>
        Public Property P1DataFimHasValue As Boolean
            Get
                Return HasValue("P1DataFim")
            End Get
            Set(value As Boolean)
                SetHasValue("P1DataFim", value)
            End Set
        End Property

        Public Property P1DataInicioHasValue As Boolean
            Get
                Return HasValue("P1DataInicio")
            End Get
            Set(value As Boolean)
                SetHasValue("P1DataInicio", value)
            End Set
        End Property

        Public Property P2DataFimHasValue As Boolean
            Get
                Return HasValue("P2DataFim")
            End Get
            Set(value As Boolean)
                SetHasValue("P2DataFim", value)
            End Set
        End Property

        Public Property P2DataInicioHasValue As Boolean
            Get
                Return HasValue("P2DataInicio")
            End Get
            Set(value As Boolean)
                SetHasValue("P2DataInicio", value)
            End Set
        End Property

        Public Property P3DataFimHasValue As Boolean
            Get
                Return HasValue("P3DataFim")
            End Get
            Set(value As Boolean)
                SetHasValue("P3DataFim", value)
            End Set
        End Property

        Public Property P3DataInicioHasValue As Boolean
            Get
                Return HasValue("P3DataInicio")
            End Get
            Set(value As Boolean)
                SetHasValue("P3DataInicio", value)
            End Set
        End Property

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        ''' <summary>
        ''' For example, New AnoLectivo(AnoLectivo.Columns.Fk_Escola, idEscola) follows the same
        ''' pattern ActualizacaoService uses with VersaoWeb.
        ''' </summary>
        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class AnoLectivoCollection
        Inherits ActiveList(Of AnoLectivo, AnoLectivoCollection)
    End Class

End Namespace
