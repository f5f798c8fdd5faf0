' Table ExameRecuperacao of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class ExameRecuperacao
        Inherits ActiveRecord(Of ExameRecuperacao)

        ''' <summary>
        ''' Maps to the table ExameRecuperacao, keyed by Pk_ExameRecuperacao.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ExameRecuperacao), "ExameRecuperacao", "SubSonicProviderTelsaTra", "Pk_ExameRecuperacao")

        ''' <summary>
        ''' Both column objects come from Col by name string during shared initialisation, in
        ''' declaration order after TableInfo. Each string must match its constant in Columns.
        ''' </summary>
        Public Shared ReadOnly Property Pk_ExameRecuperacaoColumn As TableSchema.TableColumn = Col("Pk_ExameRecuperacao")
        Public Shared ReadOnly Property Fk_EpocaRecuperacaoColumn As TableSchema.TableColumn = Col("Fk_EpocaRecuperacao")

        ''' <summary>
        ''' Literal column names matching the properties below one to one.
        ''' </summary>
        Public Class Columns
            Public Const Pk_ExameRecuperacao As String = "Pk_ExameRecuperacao"
            Public Const DataExEscrito As String = "DataExEscrito"
            Public Const DataExOral As String = "DataExOral"
            Public Const Fk_Disciplina As String = "Fk_Disciplina"
            Public Const Fk_EpocaRecuperacao As String = "Fk_EpocaRecuperacao"
            Public Const Fk_GrupoOpcaoDisciplinar As String = "Fk_GrupoOpcaoDisciplinar"
            ''' <summary>
            ''' The exam hour is a String kept apart from the Date in DataExEscrito. Combining the
            ''' two into one moment requires parsing this text.
            ''' </summary>
            Public Const HoraExEscrito As String = "HoraExEscrito"
            Public Const HoraExOral As String = "HoraExOral"
            ''' <summary>
            ''' A single String. Nothing in this class splits or validates its contents.
            ''' </summary>
            Public Const IDsModulos As String = "IDsModulos"
            Public Const SalaExEscrito As String = "SalaExEscrito"
            Public Const SalaExOral As String = "SalaExOral"
            Public Const SujeitoExameOral As String = "SujeitoExameOral"
        End Class

        Public Property Pk_ExameRecuperacao As Integer
        ''' <summary>
        ''' Date value type. Its presence is tracked through DataExEscritoHasValue because an unset
        ''' Date reads Date.MinValue.
        ''' </summary>
        Public Property DataExEscrito As Date
        Public Property DataExOral As Date
        Public Property Fk_Disciplina As Integer
        Public Property Fk_EpocaRecuperacao As Integer
        Public Property Fk_GrupoOpcaoDisciplinar As Integer
        Public Property HoraExEscrito As String
        Public Property HoraExOral As String
        Public Property IDsModulos As String
        Public Property SalaExEscrito As String
        Public Property SalaExOral As String
        ''' <summary>
        ''' Boolean, with no presence flag, so unset and False read the same.
        ''' </summary>
        Public Property SujeitoExameOral As Boolean

        ''' <summary>
        ''' Delegates to HasValue and SetHasValue with the literal "DataExEscrito". The literal must
        ''' equal the Columns constant, or the flag refers to a different name.
        ''' </summary>
        Public Property DataExEscritoHasValue As Boolean
            Get
                Return HasValue("DataExEscrito")
            End Get
            Set(value As Boolean)
                SetHasValue("DataExEscrito", value)
            End Set
        End Property

        ''' <summary>
        ''' Same delegation for DataExOral. Clearing the flag leaves the stored Date value as it
        ''' was.
        ''' </summary>
        Public Property DataExOralHasValue As Boolean
            Get
                Return HasValue("DataExOral")
            End Get
            Set(value As Boolean)
                SetHasValue("DataExOral", value)
            End Set
        End Property

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            ' Forwards the key to the base constructor.
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            ' Forwards a column name and value to the base constructor.
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' Self-referencing ActiveList collection for exam records.
    ''' </summary>
    Public Class ExameRecuperacaoCollection
        Inherits ActiveList(Of ExameRecuperacao, ExameRecuperacaoCollection)
    End Class

End Namespace
